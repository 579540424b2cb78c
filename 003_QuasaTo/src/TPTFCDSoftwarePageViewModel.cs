/*
 * Backs a page with two checkboxes that write the Pro6 and OBVETRA flags on the shared
 * WizardModel, each raising its own change notification. The page is always valid.
 */
namespace QuasaTo
{
    public class TPTFCDSoftwarePageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;

        public TPTFCDSoftwarePageViewModel(WizardModel wizardModel)
              : base(wizardModel)
        {
            _wizardModel = wizardModel;
        }

        public override string DisplayName
        {
            get { return "Display Name"; }
        }

        internal override bool IsValid()
        {
            // Always true, so leaving both boxes clear does not stop the wizard here.
            return true;
        }

        public string InstallTitle
        {
            get { return _wizardModel.InstallTitle; }
        }

        /// <summary>
        /// Pro6 is the same flag behind ExerciseProIsChecked on the All and Chiro pages.
        /// </summary>
        public bool ExerciseProIsChecked
        {
            get { return _wizardModel.Pro6; }
            set
            {
                _wizardModel.Pro6 = value;
                this.OnPropertyChanged("ExerciseProIsChecked");
            }
        }

        public bool OBVETRAIsChecked
        {
            get { return _wizardModel.OBVETRA; }
            set
            {
                _wizardModel.OBVETRA = value;
                this.OnPropertyChanged("OBVETRAIsChecked");
            }
        }

    }
}
