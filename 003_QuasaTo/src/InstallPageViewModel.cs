/*
 * Serves as the view model for a wizard page that exposes only the model's InstallTitle; its
 * IsValid always returns true and it keeps no page state.
 */
namespace QuasaTo
{
    public class InstallPageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;
        public InstallPageViewModel(WizardModel wizardModel)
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
            return true;
        }
        
        public string InstallTitle
        {
            get { return _wizardModel.InstallTitle; }
        }
    }
}
