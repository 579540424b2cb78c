/*
 * Serves as the view model for a wizard page that only forwards the model's InstallTitle; it
 * reports itself valid unconditionally and holds no state of its own.
 */
namespace QuasaTo
{
    public class FinishPageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;
        public FinishPageViewModel(WizardModel wizardModel)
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
