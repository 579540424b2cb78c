/*
 * Serves as the view model for a wizard page that exposes three model flags, Standard, Elite and
 * Professional, along with the install title; the page reports itself valid whichever flags are
 * set.
 */
namespace QuasaTo
{
    public class PersonalTrainerPageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;

        public PersonalTrainerPageViewModel(WizardModel wizardModel)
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
            // Returns true even when none of the three flags is set.
            return true;
        }
        
        public string InstallTitle
        {
            get { return _wizardModel.InstallTitle; }
        }
        
        /// <summary>
        /// Each setter writes only its own flag and raises a notice under its own name. Nothing in
        /// this class clears the other two flags, so several can be true at once.
        /// </summary>
        public bool StandardIsChecked
        {
            get
            {
                return _wizardModel.Standard;
            }
            set
            {
                _wizardModel.Standard = value;
                OnPropertyChanged("StandardIsChecked");
            }
        }

        public bool EliteIsChecked
        {
            get
            {
                return _wizardModel.Elite;
            }
            set
            {
                _wizardModel.Elite = value;
                OnPropertyChanged("EliteIsChecked");
            }
        }

        public bool ProfessionalIsChecked
        {
            get
            {
                return _wizardModel.Professional;
            }
            set
            {
                _wizardModel.Professional = value;
                OnPropertyChanged("ProfessionalIsChecked");
            }
        }
    }
}
