/*
 * Backs a product-selection wizard page with nine checkbox properties. Each property reads and
 * writes one boolean flag on the WizardModel passed to the constructor, then raises a change
 * notification under its own property name. No selection state is held here, so any page model
 * built with the same WizardModel instance sees the same flags. The page counts as valid once at
 * least one of the nine flags is set.
 */
namespace QuasaTo
{
    public class AllPageViewModel : WizardPageViewModelBase
    {
        /// <summary>
        /// This reference is also stored privately in the base class and exposed as WizardModel;
        /// both come from the same constructor argument.
        /// </summary>
        private WizardModel _wizardModel;

        public AllPageViewModel(WizardModel wizardModel)
              : base(wizardModel)
        {
            _wizardModel = wizardModel;
        }

        public override string DisplayName
        {
            get { return "Display Name"; }
        }

        /// <summary>
        /// The non-short-circuit | on bools gives the same result as ||, but all nine flags are
        /// read. For example, only Manage1 set gives true, and all flags clear gives false.
        /// </summary>
        internal override bool IsValid()
        {
            return _wizardModel.Pro6 | _wizardModel.Expert6 | _wizardModel.MakerPlus3 | _wizardModel.MakerFocus3 | _wizardModel.MakerPro3 | _wizardModel.MakerNM3 | _wizardModel.MakerFM3 | _wizardModel.Manage1 | _wizardModel.ErgoPro1;
        }

        public string InstallTitle
        {
            get { return _wizardModel.InstallTitle; }
        }

        /// <summary>
        /// The property names do not match the model field names; here ExerciseProIsChecked maps to
        /// Pro6. The string passed to OnPropertyChanged must equal the property name, or bound
        /// checkboxes will not refresh.
        /// </summary>
        public bool ExerciseProIsChecked
        {
            get { return _wizardModel.Pro6; }
            set
            {
                _wizardModel.Pro6 = value;
                // The notification is raised even when the value is unchanged, unlike
                // IsCurrentPage in the base class.
                this.OnPropertyChanged("ExerciseProIsChecked");
            }
        }

        public bool ExpertIsChecked
        {
            get { return _wizardModel.Expert6; }
            set
            {
                _wizardModel.Expert6 = value;
                this.OnPropertyChanged("ExpertIsChecked");
            }
        }

        public bool MakerPlusIsChecked
        {
            get { return _wizardModel.MakerPlus3; }
            set
            {
                _wizardModel.MakerPlus3 = value;
                this.OnPropertyChanged("MakerPlusIsChecked");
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

        public bool MakerProIsChecked
        {
            get { return _wizardModel.MakerPro3; }
            set
            {
                _wizardModel.MakerPro3 = value;
                this.OnPropertyChanged("MakerProIsChecked");
            }
        }

        public bool MakerNMIsChecked
        {
            get { return _wizardModel.MakerNM3; }
            set
            {
                _wizardModel.MakerNM3 = value;
                this.OnPropertyChanged("MakerNMIsChecked");
            }
        }

        public bool MakerFMIsChecked
        {
            get { return _wizardModel.MakerFM3; }
            set
            {
                _wizardModel.MakerFM3 = value;
                this.OnPropertyChanged("MakerFMIsChecked");
            }
        }

        public bool ManageIsChecked
        {
            get { return _wizardModel.Manage1; }
            set
            {
                _wizardModel.Manage1 = value;
                this.OnPropertyChanged("ManageIsChecked");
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
