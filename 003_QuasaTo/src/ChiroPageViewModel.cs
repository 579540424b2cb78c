/*
 * Backs a product page that shows three of the product flags on the shared WizardModel. Each
 * property writes its flag straight through and raises its own change notification. The page is
 * valid when any of the three is set.
 */
namespace QuasaTo
{
    public class ChiroPageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;

        public ChiroPageViewModel(WizardModel wizardModel)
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
            // Pro6, MakerFocus3 and ErgoPro1 are the same flags that AllPageViewModel edits, so a
            // choice made on one page shows up on the other when both share a model.
            return _wizardModel.Pro6 | _wizardModel.MakerFocus3 | _wizardModel.ErgoPro1;
        }

        public string InstallTitle
        {
            get { return _wizardModel.InstallTitle; }
        }

        /// <summary>
        /// Maps to Pro6; the notification name must match this property name for the binding to
        /// update.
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

        public bool MakerFocusIsChecked
        {
            get { return _wizardModel.MakerFocus3; }
            set
            {
                _wizardModel.MakerFocus3 = value;
                this.OnPropertyChanged("MakerFocusIsChecked");
            }
        }

        public bool ErgoProIsChecked
        {
            get { return _wizardModel.ErgoPro1; }
            set
            {
                _wizardModel.ErgoPro1 = value;
                this.OnPropertyChanged("ErgoProIsChecked");
            }
        }

    }
}
