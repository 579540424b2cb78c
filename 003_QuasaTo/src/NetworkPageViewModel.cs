/*
 * Serves as the view model for a wizard page that holds one network folder. Each edit is copied
 * into fourteen per-product network folder fields of the WizardModel, while a private copy is what
 * the page shows and validates.
 */
namespace QuasaTo
{
    public class NetworkPageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;
        /// <summary>
        /// Starts empty, so IsValid returns false until a folder has been set through
        /// NetworkFolder.
        /// </summary>
        private string _networkFolder = "";

        public NetworkPageViewModel(WizardModel wizardModel)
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
            return _networkFolder != "";
        }

        public string NetworkFolder
        {
            get { return _networkFolder; }
            // Every write overwrites all fourteen model fields with the same value, whichever
            // products are selected; the getter returns the private copy rather than any model
            // field.
            set
            {
                _wizardModel.ProNetworkFolder = value;
                _wizardModel.ExpertNetworkFolder = value;
                _wizardModel.MakerPlusNetworkFolder = value;
                _wizardModel.MakerFocusNetworkFolder = value;
                _wizardModel.MakerProNetworkFolder = value;
                _wizardModel.MakerFMNetworkFolder = value;
                _wizardModel.MakerNMNetworkFolder = value;
                _wizardModel.ManageNetworkFolder = value;
                _wizardModel.OBVETRAExerciseNetworkFolder = value;
                _wizardModel.MakerDesktopNetworkFolder = value;
                _wizardModel.OBVETRAAssessmentNetworkFolder = value;
                _wizardModel.OBVETRANutritionNetworkFolder = value;
                _wizardModel.OBVETRABothNetworkFolder = value;
                _wizardModel.OBVETRAOfficeNetworkFolder = value;
                //Default always assign to _networkFolder;  also to get last _networkFolder to show when going back and forth in wizard
                _networkFolder = value;
                // Raised after the private copy is updated, so a listener re-reading NetworkFolder
                // gets the new value.
                OnPropertyChanged("NetworkFolder");
            }
        }
    }
}
