/*
 * Welcome page view model that is always valid and exposes the shared model's install title for
 * binding. Unlike the other pages, it passes null to the base constructor and keeps the model only
 * in its own field.
 */
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;

namespace QuasaTo
{
    public class WelcomePageViewModel : WizardPageViewModelBase
    {
        WizardModel _wizardModel;

        public WelcomePageViewModel(WizardModel wizardModel) : base(null)
        {
            this._wizardModel = wizardModel;
        }
      
        public override string DisplayName { get { return "Display Name"; } }

        internal override bool IsValid()
        {
            return true;
        }

        public string InstallTitle
        {
            get
            {
                return this._wizardModel.InstallTitle;
            }
        }
    }
}
