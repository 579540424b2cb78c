/*
 * Backs a software-category page with five checkboxes, one for each software flag on the shared
 * WizardModel. Each setter writes its flag and raises its own change notification. The page always
 * reports itself as valid, so no selection is required here.
 */
namespace QuasaTo
{
    public class ElteToSoftwarePageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;

        public ElteToSoftwarePageViewModel(WizardModel wizardModel)
              : base(wizardModel)
        {
            _wizardModel = wizardModel;
        }

        public override string DisplayName
        {
            get { return "Display Name"; }
        }

        /// <summary>
        /// Always true, so this page never blocks progress, even when every box is clear.
        /// </summary>
        internal override bool IsValid()
        {
            return true;
        }

        public string InstallTitle
        {
            get { return _wizardModel.InstallTitle; }
        }

        /// <summary>
        /// Maps to PTSoftware on the model.
        /// </summary>
        public bool PhysicalTherapyIsChecked
        {
            get { return _wizardModel.PTSoftware; }
            set
            {
                _wizardModel.PTSoftware = value;
                this.OnPropertyChanged("PhysicalTherapyIsChecked");
            }
        }

        public bool PersonalTrainerIsChecked
        {
            get { return _wizardModel.PersonalTrainerSoftware; }
            set
            {
                _wizardModel.PersonalTrainerSoftware = value;
                this.OnPropertyChanged("PersonalTrainerIsChecked");
            }
        }

        public bool ChiroIsChecked
        {
            get { return _wizardModel.ChiroSoftware; }
            set
            {
                _wizardModel.ChiroSoftware = value;
                this.OnPropertyChanged("ChiroIsChecked");
            }
        }

        public bool NutritionIsChecked
        {
            get { return _wizardModel.NutritionSoftware; }
            set
            {
                _wizardModel.NutritionSoftware = value;
                this.OnPropertyChanged("NutritionIsChecked");
            }
        }

        /// <summary>
        /// Setting this changes only AllSoftware. The four individual flags and their notifications
        /// are left as they are.
        /// </summary>
        public bool AllIsChecked
        {
            get { return _wizardModel.AllSoftware; }
            set
            {
                _wizardModel.AllSoftware = value;
                this.OnPropertyChanged("AllIsChecked");
            }
        }
    }
}
