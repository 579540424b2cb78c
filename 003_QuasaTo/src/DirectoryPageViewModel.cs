/*
 * Serves as the view model for a wizard page that maps one folder edit onto the many per-product
 * folder fields of the WizardModel passed to the constructor, and that also exposes the model's
 * Network flag. InstallFolder reads and writes through a fixed priority chain of flags. The folder
 * shown and the folder written are the one for the first selected product, or the shared root when
 * TPTFCDApps is set or no product is selected but AllApps or OBVETRAApps is. Writing the root also
 * rebuilds every product folder the getter can return as a subfolder of it. The class keeps no
 * state of its own; every property reads or writes the model.
 */
namespace QuasaTo
{
    /// <summary>
    /// Overrides DisplayName and IsValid from WizardPageViewModelBase; its other members forward to
    /// the model and raise change notices only for InstallFolder and IsChecked.
    /// </summary>
    public class DirectoryPageViewModel : WizardPageViewModelBase
    {
        /// <summary>
        /// The same model instance that is handed to the base constructor; all reads and writes in
        /// this class go through it.
        /// </summary>
        private WizardModel _wizardModel;

        /// <summary>
        /// Read-only pass-through of the model's title; this class raises no change notice for it.
        /// </summary>
        public string InstallTitle
        {
            get { return _wizardModel.InstallTitle; }
        }

        /// <summary>
        /// Stands for whichever model folder field the current flags select. When any flag in the
        /// chain is set, a value written is read back as written, because getter and setter apply
        /// the same selection in the same order.
        /// </summary>
        public string InstallFolder
        {
            get
            {
                // TPTFCDApps is tested before any product flag, so with it set the root folder is
                // shown even if a product flag such as Pro6 is also true; the setter matches this
                // by adding !TPTFCDApps to each product test.
                if (_wizardModel.TPTFCDApps)
                {
                    return _wizardModel.AllInstallFolder;
                }
                else
                {
                    // From here the product flags are tried in a fixed order and the first true
                    // one decides. With Pro6 and Expert6 both true the page shows
                    // ProInstallFolder, and ExpertInstallFolder is never read. Reordering these
                    // tests changes which folder is shown, and the setter has to be reordered the
                    // same way, or an edit would land in a different field from the one displayed.
                    if (_wizardModel.Pro6)
                    {
                        return _wizardModel.ProInstallFolder;
                    }
                    else
                    {
                        if (_wizardModel.Expert6)
                        {
                            return _wizardModel.ExpertInstallFolder;
                        }
                        else
                        {
                            if (_wizardModel.OBVETRAExercise6)
                            {
                                return _wizardModel.OBVETRAExerciseInstallFolder;
                            }
                            else
                            {
                                // The chain goes on in the same order the setter uses: the Maker
                                // flags, then the OBVETRA flags, then Manage1 and ErgoPro1.
                                if (_wizardModel.MakerPlus3)
                                {
                                    return _wizardModel.MakerPlusInstallFolder;
                                }
                                else
                                {
                                    if (_wizardModel.MakerFocus3)
                                    {
                                        return _wizardModel.MakerFocusInstallFolder;
                                    }
                                    else
                                    {
                                        if (_wizardModel.MakerPro3)
                                        {
                                            return _wizardModel.MakerProInstallFolder;
                                        }
                                        else
                                        {
                                            if (_wizardModel.MakerNM3)
                                            {
                                                return _wizardModel.MakerNMInstallFolder;
                                            }
                                            else
                                            {
                                                if (_wizardModel.MakerFM3)
                                                {
                                                    return _wizardModel.MakerFMInstallFolder;
                                                }
                                                else
                                                {
                                                    if (_wizardModel.MakerDesktop)
                                                    {
                                                        return _wizardModel.MakerDesktopInstallFolder;
                                                    }
                                                    else
                                                    {
                                                        // The OBVETRA tests come after all the Maker ones,
                                                        // so with MakerDesktop and OBVETRAAssessment3 both
                                                        // true the Maker desktop folder is shown.
                                                        if (_wizardModel.OBVETRAAssessment3)
                                                        {
                                                            return _wizardModel.OBVETRAAssessmentInstallFolder;
                                                        }
                                                        else
                                                        {
                                                            if (_wizardModel.OBVETRANutrition3)
                                                            {
                                                                return _wizardModel.OBVETRANutritionInstallFolder;
                                                            }
                                                            else
                                                            {
                                                                if (_wizardModel.OBVETRABoth3)
                                                                {
                                                                    return _wizardModel.OBVETRABothInstallFolder;
                                                                }
                                                                else
                                                                {
                                                                    if (_wizardModel.OBVETRAOffice1)
                                                                    {
                                                                        return _wizardModel.OBVETRAOfficeInstallFolder;
                                                                    }
                                                                    else
                                                                    {
                                                                        if (_wizardModel.Manage1)
                                                                        {
                                                                            return _wizardModel.ManageInstallFolder;
                                                                        }
                                                                        else
                                                                        {
                                                                            if (_wizardModel.ErgoPro1)
                                                                            {
                                                                                return _wizardModel.ErgoProInstallFolder;
                                                                            }
                                                                            else
                                                                            {
                                                                                // Reached only when no product flag is set.
                                                                                // TPTFCDApps is already known to be false at this
                                                                                // point because it returned at the top, so in
                                                                                // practice AllApps or OBVETRAApps is what selects
                                                                                // the shared root here.
                                                                                if (_wizardModel.AllApps || _wizardModel.OBVETRAApps || _wizardModel.TPTFCDApps)
                                                                                {
                                                                                    return _wizardModel.AllInstallFolder;
                                                                                }
                                                                                else
                                                                                {
                                                                                    // With no product flag and none of the three group
                                                                                    // flags set, the page shows an empty folder. The
                                                                                    // setter has no matching branch in that case, so an
                                                                                    // edit stores nothing.
                                                                                    return "";
                                                                                }
                                                                            }
                                                                        }
                                                                    }
                                                                }
                                                            }
                                                        }
                                                    }
                                                }
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
            }
            // Each edit writes a single model field, except on the root branch. Folder fields of
            // products that are not selected keep whatever they held before.
            set
            {
                // The setter walks the same order as the getter. As the getter tests TPTFCDApps
                // first, each product test here is skipped for that bundle, so an edit always sets
                // the shown root and its subfolders, even when a product is already picked.
                if (_wizardModel.Pro6 && !_wizardModel.TPTFCDApps)
                {
                    // A selected product gets the edit exactly as typed, with no subfolder added.
                    // AllInstallFolder and every other product folder are left unchanged, so after
                    // this the root and this product's folder need not agree.
                    _wizardModel.ProInstallFolder = value;
                }
                else
                {
                    if (_wizardModel.Expert6 && !_wizardModel.TPTFCDApps)
                    {
                        _wizardModel.ExpertInstallFolder = value;
                    }
                    else
                    {
                        if (_wizardModel.OBVETRAExercise6 && !_wizardModel.TPTFCDApps)
                        {
                            _wizardModel.OBVETRAExerciseInstallFolder = value;
                        }
                        else
                        {
                            if (_wizardModel.MakerPlus3 && !_wizardModel.TPTFCDApps)
                            {
                                _wizardModel.MakerPlusInstallFolder = value;
                            }
                            else
                            {
                                if (_wizardModel.MakerFocus3 && !_wizardModel.TPTFCDApps)
                                {
                                    _wizardModel.MakerFocusInstallFolder = value;
                                }
                                else
                                {
                                    if (_wizardModel.MakerPro3 && !_wizardModel.TPTFCDApps)
                                    {
                                        _wizardModel.MakerProInstallFolder = value;
                                    }
                                    else
                                    {
                                        if (_wizardModel.MakerNM3 && !_wizardModel.TPTFCDApps)
                                        {
                                            _wizardModel.MakerNMInstallFolder = value;
                                        }
                                        else
                                        {
                                            if (_wizardModel.MakerFM3 && !_wizardModel.TPTFCDApps)
                                            {
                                                _wizardModel.MakerFMInstallFolder = value;
                                            }
                                            else
                                            {
                                                if (_wizardModel.MakerDesktop && !_wizardModel.TPTFCDApps)
                                                {
                                                    _wizardModel.MakerDesktopInstallFolder = value;
                                                }
                                                else
                                                {
                                                    // With MakerPlus3 and OBVETRAAssessment3 both true,
                                                    // the edit goes to MakerPlusInstallFolder, which
                                                    // matches what the getter shows for the same flags.
                                                    if (_wizardModel.OBVETRAAssessment3 && !_wizardModel.TPTFCDApps)
                                                    {
                                                        _wizardModel.OBVETRAAssessmentInstallFolder = value;
                                                    }
                                                    else
                                                    {
                                                        if (_wizardModel.OBVETRANutrition3 && !_wizardModel.TPTFCDApps)
                                                        {
                                                            _wizardModel.OBVETRANutritionInstallFolder = value;
                                                        }
                                                        else
                                                        {
                                                            if (_wizardModel.OBVETRABoth3 && !_wizardModel.TPTFCDApps)
                                                            {
                                                                _wizardModel.OBVETRABothInstallFolder = value;
                                                            }
                                                            else
                                                            {
                                                                if (_wizardModel.OBVETRAOffice1 && !_wizardModel.TPTFCDApps)
                                                                {
                                                                    _wizardModel.OBVETRAOfficeInstallFolder = value;
                                                                }
                                                                else
                                                                {
                                                                    if (_wizardModel.Manage1 && !_wizardModel.TPTFCDApps)
                                                                    {
                                                                        _wizardModel.ManageInstallFolder = value;
                                                                    }
                                                                    else
                                                                    {
                                                                        if (_wizardModel.ErgoPro1 && !_wizardModel.TPTFCDApps)
                                                                        {
                                                                            _wizardModel.ErgoProInstallFolder = value;
                                                                        }
                                                                        else
                                                                        {
                                                                            // Reached when TPTFCDApps is set or no product flag
                                                                            // is. The root is stored only if one of the three
                                                                            // group flags is true; otherwise the value is
                                                                            // dropped.
                                                                            if (_wizardModel.AllApps || _wizardModel.OBVETRAApps || _wizardModel.TPTFCDApps)
                                                                            {
                                                                                // The root is stored as given. Each product folder
                                                                                // is then rebuilt from it by appending a fixed
                                                                                // subfolder name, which overwrites any folder set
                                                                                // earlier for a single product.
                                                                                _wizardModel.AllInstallFolder = value;
                                                                                // Worked example: a value of D:\Suite gives
                                                                                // D:\Suite\Expro6 here and D:\Suite\Expert6 on the
                                                                                // next line. The subfolder names are fixed literals
                                                                                // and are not derived from the field names.
                                                                                _wizardModel.ProInstallFolder = value + @"\Expro6";
                                                                                _wizardModel.ExpertInstallFolder = value + @"\Expert6";
                                                                                _wizardModel.OBVETRAExerciseInstallFolder = value + @"\OBVETRAExercise6";
                                                                                _wizardModel.MakerPlusInstallFolder = value + @"\MakerPlus3";
                                                                                _wizardModel.MakerFocusInstallFolder = value + @"\MakerFocus3";
                                                                                _wizardModel.MakerProInstallFolder = value + @"\MakerPro3";
                                                                                _wizardModel.MakerNMInstallFolder = value + @"\MakerNM3";
                                                                                _wizardModel.MakerFMInstallFolder = value + @"\MakerFM3";
                                                                                _wizardModel.MakerDesktopInstallFolder = value + @"\MakerDesktop3";
                                                                                _wizardModel.OBVETRAAssessmentInstallFolder = value + @"\OBVETRAAssessment3";
                                                                                _wizardModel.OBVETRANutritionInstallFolder = value + @"\OBVETRANutrition3";
                                                                                _wizardModel.OBVETRABothInstallFolder = value + @"\OBVETRABoth3";
                                                                                // These last three subfolder names carry no trailing
                                                                                // number, unlike the ones above.
                                                                                _wizardModel.OBVETRAOfficeInstallFolder = value + @"\OBVETRAOffice";
                                                                                _wizardModel.ManageInstallFolder = value + @"\Manage";
                                                                                _wizardModel.ErgoProInstallFolder = value + @"\ErgoPro";
                                                                            }
                                                                        }
                                                                    }
                                                                }
                                                            }
                                                        }
                                                    }
                                                }
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
                // Raised after every edit, including one that matched no branch. Anything
                // listening for InstallFolder is then told to re-read the getter, which returns
                // the folder the model actually holds, or an empty string when nothing was stored.
                OnPropertyChanged("InstallFolder");
            }
        }

        /// <summary>
        /// Every property here dereferences this model, so a null argument leads to a
        /// NullReferenceException on the first property access.
        /// </summary>
        public DirectoryPageViewModel(WizardModel wizardModel)
            : base(wizardModel)
        {
            _wizardModel = wizardModel;
        }

        /// <summary>
        /// A fixed placeholder text; the other page view models in this code return the same
        /// string.
        /// </summary>
        public override string DisplayName
        {
            get { return "Display Name"; }
        }

        /// <summary>
        /// Reports the page as valid unconditionally, even when InstallFolder is empty.
        /// </summary>
        internal override bool IsValid()
        {
            return true;
        }

        /// <summary>
        /// Reads and writes the model's Network flag.
        /// </summary>
        public bool IsChecked
        {
            get
            {
                return _wizardModel.Network;
            }
            set
            {
                _wizardModel.Network = value;
                // The notice uses this property's own name, IsChecked, not the name of the model
                // field.
                OnPropertyChanged("IsChecked");
            }
        }
    }
}
