/*
 * Wizard page view model that binds three product checkboxes straight to flags on the shared
 * WizardModel, so other pages see the choices made here. Each setter writes its model flag and
 * then raises a change notification under its own property name. The page counts as valid only
 * while at least one of the three flags is set.
 */
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;

namespace QuasaTo
{
    public class PhysicalTherapyPageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;
        public PhysicalTherapyPageViewModel(WizardModel wizardModel)
            : base(wizardModel)
        {
            this._wizardModel = wizardModel;
        }


        public override string DisplayName { get { return "Display Name"; } }


        internal override bool IsValid()
        {
            // Validity is re-read from the model on each call, so unchecking the last box makes
            // the page invalid again.
            return this._wizardModel.Pro6 || this._wizardModel.MakerFM3 || this._wizardModel.ErgoPro1; // *Must* pick something
        }

        public string InstallTitle
        {
            get
            {
                return this._wizardModel.InstallTitle;
            }
        }

        public bool ExerciseProIsChecked 
        {
            get { return this._wizardModel.Pro6; }
            set
            {
               this._wizardModel.Pro6 = value;
               // The notification name has to match the property name exactly, or bound checkboxes
               // won't refresh.
               this.OnPropertyChanged("ExerciseProIsChecked");
            }    
        }

        public bool FitnessMakerIsChecked
        {
            get { return this._wizardModel.MakerFM3; }
            set
            {
                this._wizardModel.MakerFM3 = value;
                this.OnPropertyChanged("FitnessMakerIsChecked");
            }
        }

        public bool ErgoProIsChecked
        {
            get { return this._wizardModel.ErgoPro1; }
            set
            {
                this._wizardModel.ErgoPro1 = value;
                this.OnPropertyChanged("ErgoProIsChecked");
            }
        }
    }
}
