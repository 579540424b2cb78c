/*
 * Serves as the view model for a wizard page where four product flags, MakerPlus3, MakerFocus3,
 * MakerNM3 and Manage1, can be turned on or off. Each check property writes its model flag and
 * raises a notice under its own name, and the page is valid once at least one flag is on.
 */
namespace QuasaTo
{
    public class NutritionPageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;

        public NutritionPageViewModel(WizardModel wizardModel)
            : base(wizardModel)
        {
            _wizardModel = wizardModel;
        }

        public override string DisplayName
        {
            get { return "Display Name"; }
        }

        /// <summary>
        /// Uses the non-short-circuit | on bools, which gives the same result as || but reads all
        /// four flags. With only Manage1 true it returns true; with all four false it returns
        /// false.
        /// </summary>
        internal override bool IsValid()
        {
            // If one of them is checked let them continue
            return _wizardModel.MakerPlus3 | _wizardModel.MakerFocus3 | _wizardModel.MakerNM3 | _wizardModel.Manage1;
        }

        public string InstallTitle
        {
            get { return _wizardModel.InstallTitle; }
        }
        
        /// <summary>
        /// Setting this flag also changes what DirectoryPageViewModel.InstallFolder shows, because
        /// that getter tests the same model flag.
        /// </summary>
        public bool MakerPlusIsChecked
        {
            get
            {
                return _wizardModel.MakerPlus3;
            }
            set
            {
                _wizardModel.MakerPlus3 = value;
                OnPropertyChanged("MakerPlusIsChecked");
            }
        }

        public bool MakerFocusIsChecked
        {
            get
            {
                return _wizardModel.MakerFocus3;
            }
            set
            {
                _wizardModel.MakerFocus3 = value;
                OnPropertyChanged("MakerFocusIsChecked");
            }
        }

        public bool MakerNMIsChecked
        {
            get
            {
                return _wizardModel.MakerNM3;
            }
            set
            {
                _wizardModel.MakerNM3 = value;
                OnPropertyChanged("MakerNMIsChecked");
            }
        }

        /// <summary>
        /// Manage1 comes late in the DirectoryPageViewModel chain, so with MakerPlus3 also on, that
        /// page shows the MakerPlus folder rather than the Manage folder.
        /// </summary>
        public bool ManageIsChecked
        {
            get
            {
                return _wizardModel.Manage1;
            }
            set
            {
                _wizardModel.Manage1 = value;
                OnPropertyChanged("ManageIsChecked");
            }
        }
    }
}
