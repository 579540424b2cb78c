/*
 * Serves as the view model for a wizard page that shows license text from Assets.Strings and ties
 * the page's validity to the model's LicenseAgreed flag.
 */
namespace QuasaTo
{
    public class LicensePageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;
        
        public LicensePageViewModel(WizardModel wizardModel)
            : base(wizardModel)
        {
            _wizardModel = wizardModel;
        }

        public string LicenseView
        {
            get { return Assets.Strings.LicenseTxt; }
        }

        public override string DisplayName
        {
            get { return "Display Name"; }
        }

        /// <summary>
        /// Reads the same field that IsChecked writes, so clearing IsChecked makes the page invalid
        /// again.
        /// </summary>
        internal override bool IsValid()
        {
            return _wizardModel.LicenseAgreed;
        }

        public bool IsChecked
        {
            get
            {
                return _wizardModel.LicenseAgreed;
            }
            set
            {
                _wizardModel.LicenseAgreed = value;
                OnPropertyChanged("IsChecked");
            }
        }

    }
}
