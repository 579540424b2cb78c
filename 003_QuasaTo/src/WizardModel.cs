/*
 * Wraps the WiX Burn bootstrapper engine in a bindable model for an installer wizard, keeping most
 * wizard data in Burn's string and numeric variables instead of in fields. Bootstrapper must be
 * assigned before anything else is used, because Command, Engine and every variable-backed
 * property read through it on each access. Folder getters read a named string variable, return
 * null when it is absent, and replace a "[ProgramFilesFolder]" placeholder with the machine's
 * Program Files path plus a backslash. Flag getters read numeric variables, and only the value 1
 * counts as true. The wizard's own choices (Network, the software and edition flags,
 * LicenseAgreed) live in plain fields, and only State and Canceled raise PropertyChanged, through
 * OnPropertyChanged.
 */
using System;
using System.ComponentModel;
using GalaSoft.MvvmLight;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;

namespace QuasaTo
{
    /// <summary>
    /// Implements INotifyPropertyChanged itself. Notifications fire only where a setter calls
    /// OnPropertyChanged, so a view bound to any other property is not told when that property
    /// changes.
    /// </summary>
    public class WizardModel : INotifyPropertyChanged
    {
        #region Properties



        /// <summary>
        /// Every engine-backed member reads through this property and none of them caches a result.
        /// Replacing the instance therefore points all folder, text and flag properties at the new
        /// engine's variables from their next read onward.
        /// </summary>
        public BootstrapperApplication Bootstrapper { get; set; }

        /// <summary>
        /// Forwards to Bootstrapper on every read, so it throws NullReferenceException while
        /// Bootstrapper is still null.
        /// </summary>
        public Command Command
        {
            get { return Bootstrapper.Command; }
        }

        /// <summary>
        /// Every variable lookup and the Plan call go through this getter. Because it is not
        /// cached, it always reflects whichever Bootstrapper is currently assigned.
        /// </summary>
        public Engine Engine
        {
            get { return Bootstrapper.Engine; }
        }

        
        /// <summary>
        /// Names of Burn string variables that hold the install folder for each product. Each name
        /// must match a variable the bundle defines exactly, character for character. If it does
        /// not, Contains fails and the matching getter returns null instead of a path.
        /// </summary>
        private const string BurnBundleProInstallDirectoryVariable = "ProInstallFolder";
        private const string BurnBundleExpertInstallDirectoryVariable = "ExpertInstallFolder";
        private const string BurnBundleOBVETRAExerciseInstallDirectoryVariable = "OBVETRAExerciseInstallFolder";
        private const string BurnBundleMakerPlusInstallDirectoryVariable = "MakerPlusInstallFolder";
        private const string BurnBundleMakerFocusInstallDirectoryVariable = "MakerFocusInstallFolder";
        private const string BurnBundleMakerProInstallDirectoryVariable = "MakerProInstallFolder";
        private const string BurnBundleMakerNMInstallDirectoryVariable = "MakerNMInstallFolder";
        private const string BurnBundleMakerFMInstallDirectoryVariable = "MakerFMInstallFolder";
        private const string BurnBundleMakerDesktopInstallDirectoryVariable = "MakerDesktopInstallFolder";
        private const string BurnBundleOBVETRAAssessmentInstallDirectoryVariable = "OBVETRAAssessmentInstallFolder";
        private const string BurnBundleOBVETRANutritionInstallDirectoryVariable = "OBVETRANutritionInstallFolder";
        private const string BurnBundleOBVETRABothInstallDirectoryVariable = "OBVETRABothInstallFolder";
        private const string BurnBundleOBVETRAOfficeInstallDirectoryVariable = "OBVETRAOfficeInstallFolder";
        private const string BurnBundleManageInstallDirectoryVariable = "ManageInstallFolder";
        private const string BurnBundleErgoProInstallDirectoryVariable = "ErgoProInstallFolder";
        /// <summary>
        /// Names of the network folder variables, used by the properties in the network section.
        /// They are read and written by the same rules as the install folder names above.
        /// </summary>
        private const string BurnBundleProNetworkDirectoryVariable = "ProNetworkFolder";
        private const string BurnBundleExpertNetworkDirectoryVariable = "ExpertNetworkFolder";
        private const string BurnBundleOBVETRAExerciseNetworkDirectoryVariable = "OBVETRAExerciseNetworkFolder";
        private const string BurnBundleMakerPlusNetworkDirectoryVariable = "MakerPlusNetworkFolder";
        private const string BurnBundleMakerFocusNetworkDirectoryVariable = "MakerFocusNetworkFolder";
        private const string BurnBundleMakerProNetworkDirectoryVariable = "MakerProNetworkFolder";
        private const string BurnBundleMakerNMNetworkDirectoryVariable = "MakerNMNetworkFolder";
        private const string BurnBundleMakerFMNetworkDirectoryVariable = "MakerFMNetworkFolder";
        private const string BurnBundleMakerDesktopNetworkDirectoryVariable = "MakerDesktopNetworkFolder";
        private const string BurnBundleOBVETRAAssessmentNetworkDirectoryVariable = "OBVETRAAssessmentNetworkFolder";
        private const string BurnBundleOBVETRANutritionNetworkDirectoryVariable = "OBVETRANutritionNetworkFolder";
        private const string BurnBundleOBVETRABothNetworkDirectoryVariable = "OBVETRABothNetworkFolder";
        private const string BurnBundleOBVETRAOfficeNetworkDirectoryVariable = "OBVETRAOfficeNetworkFolder";
        private const string BurnBundleManageNetworkDirectoryVariable = "ManageNetworkFolder";
        /// <summary>
        /// Backs AllInstallFolder, a single folder kept alongside the per-product ones.
        /// </summary>
        private const string BurnBundleAllInstallDirectoryVariable = "AllInstallFolder";
        /// <summary>
        /// WixBundleLayoutDirectory is the Burn built-in variable for the target folder of a
        /// layout; LayoutDirectory reads and writes it.
        /// </summary>
        private const string BurnBundleLayoutDirectoryVariable = "WixBundleLayoutDirectory";
        /// <summary>
        /// Plain string variables that InstallTitle and the facility, address and contact
        /// properties copy in and out. No placeholder expansion is applied to them.
        /// </summary>
        private const string BurnBundleInstallTitleVariable = "InstallTitle";
        private const string BurnBundleFacilityVariable = "Facility";
        private const string BurnBundleFacilitySloganVariable = "FacilitySlogan";
        private const string BurnBundleAddress1Variable = "Address1";
        private const string BurnBundleAddress2Variable = "Address2";
        private const string BurnBundleAddress3Variable = "Address3";
        private const string BurnBundleCityVariable = "City";
        private const string BurnBundleStateVariable = "State";
        private const string BurnBundleZipVariable = "Zip";
        private const string BurnBundlePhoneVariable = "Phone";
        private const string BurnBundleFaxVariable = "Fax";
        private const string BurnBundleWebsiteVariable = "Website";
        private const string BurnBundleEmailVariable = "Email";
        /// <summary>
        /// Metric is stored in a string variable as bool.TrueString or bool.FalseString, not as a
        /// number like the flags that follow.
        /// </summary>
        private const string BurnBundleMetricVariable = "Metric";
        /// <summary>
        /// Numeric Burn variables used as on/off flags. The setters write 1 or 0, and the getters
        /// compare the stored value with 1.
        /// </summary>
        private const string BurnBundlePro6Variable = "Pro6";
        private const string BurnBundleExpert6Variable = "Expert6";
        private const string BurnBundleOBVETRAExercise6Variable = "OBVETRAExercise6";
        private const string BurnBundleMakerPlus3Variable = "MakerPlus3";
        private const string BurnBundleMakerFocus3Variable = "MakerFocus3";
        private const string BurnBundleMakerPro3Variable = "MakerPro3";
        private const string BurnBundleMakerNM3Variable = "MakerNM3";
        private const string BurnBundleMakerFM3Variable = "MakerFM3";
        private const string BurnBundleMakerDesktopVariable = "MakerDesktop";
        private const string BurnBundleOBVETRAAssessment3Variable = "OBVETRAAssessment3";
        private const string BurnBundleOBVETRANutrition3Variable = "OBVETRANutrition3";
        private const string BurnBundleOBVETRABoth3Variable = "OBVETRABoth3";
        private const string BurnBundleOBVETRAOffice1Variable = "OBVETRAOffice1";
        private const string BurnBundleManage1Variable = "Manage1";
        private const string BurnBundleErgoPro1Variable = "ErgoPro1";
        /// <summary>
        /// These three names back read-only properties; nothing in this class writes them.
        /// </summary>
        private const string BurnBundleAllAppsVariable = "AllApps";
        private const string BurnBundleOBVETRAAppsVariable = "OBVETRAApps";
        private const string BurnBundleTPTFCDAppsVariable = "TPTFCDApps";
        /// <summary>
        /// Backing field for Canceled. It starts false, and writing it directly instead of through
        /// the setter would skip the "Canceled" notification.
        /// </summary>
        private bool canceled;
        /// <summary>
        /// Backing field for State. It starts at the enum's default value, and the setter compares
        /// against it to suppress repeated notifications for an unchanged value.
        /// </summary>
        private InstallationState state;
        /// <summary>
        /// Holds the last action passed to Plan or assigned to PlannedAction. Before either
        /// happens, it holds the default LaunchAction value.
        /// </summary>
        private LaunchAction _plannedAction;
        /// <summary>
        /// The wizard choices below are kept only in memory. Nothing in this class copies them into
        /// engine variables, so the engine does not see them through this model.
        /// </summary>
        private bool _network;
        private bool _chiroSoftware;
        private bool _personalTrainerSoftware;
        private bool _allSoftware;
        private bool _nutritionSoftware;
        private bool _standard;
        private bool _elite;
        private bool _obvetra;
        /// <summary>
        /// Starts false and is exposed by LicenseAgreed, which raises no notification when it
        /// changes.
        /// </summary>
        private bool _licenseAgreed;

        /// <summary>
        /// Assigning the value the property already has does nothing, so no events fire. A real
        /// change stores the value and then raises "State" and "CancelEnabled". For example, moving
        /// to a different state fires two events, and assigning that same state again fires none.
        /// </summary>
        public InstallationState State
        {
            get
            {
                return state;
            }

            set
            {
                if (state != value)
                {
                    state = value;
                    // Raised only after the field is updated, so handlers that read State inside
                    // the event already see the new value.
                    this.OnPropertyChanged("State");
                    // "CancelEnabled" is announced on every state change so that a view bound to
                    // that name re-queries it whenever State moves. Writing the state field
                    // directly would skip both events.
                    this.OnPropertyChanged("CancelEnabled");
                }
            }
        }

        /// <summary>
        /// Returns null when the engine has no layout variable. Otherwise it returns the stored
        /// value with every "[ProgramFilesFolder]" expanded. The setter stores the raw text, so a
        /// path written here reads back unchanged unless it contains the placeholder.
        /// </summary>
        public string LayoutDirectory
        {
            get
            {
                // Checking Contains first gives a defined null result for an undefined variable,
                // instead of depending on how the indexer treats a missing name. Callers can then
                // tell "not defined" (null) apart from an empty path ("").
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleLayoutDirectoryVariable))
                {
                    return null;
                }

                String layoutDir = this.Engine.StringVariables[WizardModel.BurnBundleLayoutDirectoryVariable];
                // String.Contains is an ordinal, case-sensitive test, so only the exact text
                // "[ProgramFilesFolder]" is expanded. A value holding "[programfilesfolder]" is
                // returned untouched.
                if (layoutDir.Contains("[ProgramFilesFolder]"))
                {
                    // On 64-bit Windows, ProgramFilesX86 gives the 32-bit Program Files folder.
                    // The length test falls back to ProgramFiles whenever that lookup yields an
                    // empty string.
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        // As in the product folder getters, a backslash is appended here. A
                        // value of "[ProgramFilesFolder]Layout" becomes the x86 folder path, then
                        // "\", then "Layout".
                        layoutDir = layoutDir.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        // Fallback branch, using the ProgramFiles folder. Replace rewrites every
                        // occurrence, so a value that holds the placeholder twice has both
                        // expanded.
                        layoutDir = layoutDir.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                    }


                }



                // A value without the placeholder, including an empty string, is returned exactly
                // as the engine stored it.
                return layoutDir;
            }

            set
            {
                // Writes straight to the engine with no change notification. A view bound to
                // LayoutDirectory only shows the new value when it reads the property again.
                this.Engine.StringVariables[WizardModel.BurnBundleLayoutDirectoryVariable] = value;
            }
        }

        /// <summary>
        /// Follows the same pattern as State, but notifies only under its own name. Setting true
        /// twice in a row raises the event once.
        /// </summary>
        public bool Canceled
        {
            get
            {
                return canceled;
            }

            set
            {
                if (canceled != value)
                {
                    canceled = value;
                    this.OnPropertyChanged("Canceled");
                }
            }
        }

        /// <summary>
        /// Plain auto-properties with no notification and no engine backing, so their values exist
        /// only in this object.
        /// </summary>
        public int Result { get; set; }
        public bool NeedsRestart { get; set; }
        /// <summary>
        /// Holds IntPtr.Zero until something assigns a handle.
        /// </summary>
        public IntPtr ViewWindowHandle { get; set; }

        /// <summary>
        /// Kept separately from State, so it keeps its value when State later changes. Setting it
        /// raises no event.
        /// </summary>
        public InstallationState PreApplyState { get; set; }
        /// <summary>
        /// Assigning this only records the action; nothing is handed to the engine. Plan is the
        /// member that both records the action and starts planning.
        /// </summary>
        public LaunchAction PlannedAction
        {
            get { return _plannedAction; }
            set { _plannedAction = value; }
        }

        /// <summary>
        /// Stores the action before calling Engine.Plan, so PlannedAction already reports it by the
        /// time the engine call is made. If Engine.Plan throws, the stored action remains.
        /// </summary>
        public void Plan(LaunchAction action)
        {
            _plannedAction = action;
            Engine.Plan(_plannedAction);
        }


        /// <summary>
        /// Unlike the folder properties, returns the stored text unchanged. A title that contains
        /// "[ProgramFilesFolder]" keeps the placeholder literally, and a missing variable gives
        /// null.
        /// </summary>
        public string InstallTitle
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleInstallTitleVariable))
                {
                    return null;
                }

                return this.Engine.StringVariables[WizardModel.BurnBundleInstallTitleVariable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleInstallTitleVariable] = value;
            }
        }


        /// <summary>
        /// Field-backed wizard choices. Setting any of them raises no event and does not touch
        /// engine variables; the values are read back only by whoever holds this model.
        /// </summary>
        public bool Network
        {
            get { return _network; }
            set { _network = value; }
        }
        /// <summary>
        /// Its field is initialised to true, so PTSoftware reports true before any assignment,
        /// while Network, ChiroSoftware and the other choice flags start false.
        /// </summary>
        public bool PTSoftware
        {
            get { return _ptSoftware; }
            set { _ptSoftware = value; }
        }
        public bool ChiroSoftware
        {
            get { return _chiroSoftware; }
            set { _chiroSoftware = value; }
        }
        public bool PersonalTrainerSoftware
        {
            get { return _personalTrainerSoftware; }
            set { _personalTrainerSoftware = value; }
        }
        /// <summary>
        /// AllSoftware has no link to the AllApps engine flag further down; the two are read and
        /// written independently.
        /// </summary>
        public bool AllSoftware
        {
            get { return _allSoftware; }
            set { _allSoftware = value; }
        }
        public bool NutritionSoftware
        {
            get { return _nutritionSoftware; }
            set { _nutritionSoftware = value; }
        }
        public bool Standard
        {
            get { return _standard; }
            set { _standard = value; }
        }
        public bool Elite
        {
            get { return _elite; }
            set { _elite = value; }
        }
        /// <summary>
        /// Like PTSoftware, Professional starts true because of its field initialiser, whereas
        /// Standard and Elite start false.
        /// </summary>
        public bool Professional
        {
            get { return _professional; }
            set { _professional = value; }
        }
        public bool OBVETRA
        {
            get { return _obvetra; }
            set { _obvetra = value; }
        }

        //Network Properties---------------------

        public string ProNetworkFolder
        {
            // Follows the same lookup-and-expand steps as LayoutDirectory. Example: the stored
            // value "[ProgramFilesFolder]Net\Pro" on a machine whose x86 folder is C:\Program
            // Files (x86) reads back as C:\Program Files (x86)\Net\Pro. The appended backslash
            // joins the two parts.
            get
            {
                // A missing variable yields null, not an empty string. Code that combines the
                // result with other path parts must check for null first.
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleProNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleProNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }


                }

                return folder;
            }

            set
            {
                // Stores whatever is passed, placeholder or resolved path alike. A later read
                // expands the placeholder only if the stored text still contains it.
                this.Engine.StringVariables[WizardModel.BurnBundleProNetworkDirectoryVariable] = value;
            }
        }

        public string ExpertNetworkFolder
        {
            // Uses the same rules as the other folder getters: null when the variable is
            // undefined, placeholder expanded, everything else untouched. A value such as
            // D:\Shared\Data has no placeholder and is returned exactly.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleExpertNetworkDirectoryVariable))
                {
                    return null;
                }
                String folder = this.Engine.StringVariables[WizardModel.BurnBundleExpertNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }
            }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleExpertNetworkDirectoryVariable] = value;
            }
        }
        public string OBVETRAExerciseNetworkFolder
        {
            // The engine value is fetched again on every read. A change made through the setter,
            // or by the engine itself, appears at the next access, and no copy is held in a field.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleOBVETRAExerciseNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAExerciseNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }
            }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAExerciseNetworkDirectoryVariable] = value;
            }
        }
        public string MakerPlusNetworkFolder
        {
            // If the placeholder appears twice, as in
            // "[ProgramFilesFolder]A;[ProgramFilesFolder]B", Replace expands both. With an x86
            // folder of C:\Program Files (x86), the result is C:\Program Files (x86)\A;C:\Program
            // Files (x86)\B.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerPlusNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerPlusNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerPlusNetworkDirectoryVariable] = value;
            }
        }
        public string MakerFocusNetworkFolder
        {
            // An empty string stored in the engine still counts as present for Contains, so this
            // getter returns "" rather than null in that case.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerFocusNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerFocusNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerFocusNetworkDirectoryVariable] = value;
            }
        }
        public string MakerProNetworkFolder
        {
            // On the x86 path, Environment.GetFolderPath is called twice: once for the length test
            // and once to build the replacement text. Both calls ask for the same special folder.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerProNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerProNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerProNetworkDirectoryVariable] = value;
            }
        }
        public string MakerNMNetworkFolder
        {
            // Writing a resolved path through the setter replaces the stored placeholder form.
            // Later reads then no longer depend on the Program Files lookup of the machine running
            // the wizard.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerNMNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerNMNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerNMNetworkDirectoryVariable] = value;
            }
        }
        public string MakerFMNetworkFolder
        {
            // When the x86 lookup is empty, the fallback uses ProgramFiles.
            // "[ProgramFilesFolder]Data" then becomes the ProgramFiles path, followed by "\" and
            // then "Data".
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerFMNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerFMNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                    }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerFMNetworkDirectoryVariable] = value;
            }
        }
        public string MakerDesktopNetworkFolder
        {
            // Only the placeholder text is rewritten. Any other bracketed token in the stored
            // value, such as a different Burn variable reference, is returned as written.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerDesktopNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerDesktopNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerDesktopNetworkDirectoryVariable] = value;
            }
        }
        public string OBVETRAAssessmentNetworkFolder
        {
            // The result is a string built by Replace, not a reference to engine state. Editing it
            // has no effect until it is assigned back through the setter.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleOBVETRAAssessmentNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAAssessmentNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }


                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAAssessmentNetworkDirectoryVariable] = value;
            }
        }
        public string OBVETRANutritionNetworkFolder
        {
            // Reads its own variable name, so its value is independent of the matching install
            // folder property. Setting one of them leaves the other as it was.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleOBVETRANutritionNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleOBVETRANutritionNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }


                    }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleOBVETRANutritionNetworkDirectoryVariable] = value;
            }
        }
        public string OBVETRABothNetworkFolder
        {
            // Uses the same expansion as every folder getter in this class. A stored value that is
            // exactly "[ProgramFilesFolder]" expands to the Program Files path with a trailing
            // backslash, for example C:\Program Files (x86)\.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleOBVETRABothNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleOBVETRABothNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleOBVETRABothNetworkDirectoryVariable] = value;
            }
        }
        public string OBVETRAOfficeNetworkFolder
        {
            // Returns null when the bundle never declared this variable. A view binding to it then
            // receives null and shows nothing instead of failing.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleOBVETRAOfficeNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAOfficeNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                    }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAOfficeNetworkDirectoryVariable] = value;
            }
        }
        public string ManageNetworkFolder
        {
            // Last of the network folder getters, and it follows the same rules. Only a value that
            // literally contains the placeholder is altered before it is returned.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleManageNetworkDirectoryVariable))
                {
                    return null;
                }

                String folder = this.Engine.StringVariables[WizardModel.BurnBundleManageNetworkDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleManageNetworkDirectoryVariable] = value;
            }
        }
        //---------------------------------

        public string ProInstallFolder
        {
            get
            {
                // Install folders use the same lookup as network folders, but each reads its own
                // variable. A placeholder value such as "[ProgramFilesFolder]Suite\Pro" becomes
                // the x86 or plain Program Files path followed by "\Suite\Pro".
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleProInstallDirectoryVariable))
                {
                    return null;
                }

                string folder = this.Engine.StringVariables[WizardModel.BurnBundleProInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }
            

                }




                return folder;
            }

            set
            {
                // Writes the value unchanged. Assigning "[ProgramFilesFolder]X" keeps the
                // placeholder in the engine, and the getter expands it again on each read.
                this.Engine.StringVariables[WizardModel.BurnBundleProInstallDirectoryVariable] = value;
            }
        }

        public string ExpertInstallFolder
        {
            // A missing variable gives null. Present but placeholder-free text such as
            // E:\Apps\Expert comes back exactly as stored.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleExpertInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleExpertInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleExpertInstallDirectoryVariable] = value;
            }
        }
        public string OBVETRAExerciseInstallFolder
        {
            // Fetched fresh from the engine each time, so a folder changed by any code path
            // between two reads is reported by the second read.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleOBVETRAExerciseInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAExerciseInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAExerciseInstallDirectoryVariable] = value;
            }
        }
        public string MakerPlusInstallFolder
        {
            // Replace expands every occurrence, not only the first. Placeholder text in the middle
            // of the value is substituted just as it would be at the start.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerPlusInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerPlusInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerPlusInstallDirectoryVariable] = value;
            }
        }
        public string MakerFocusInstallFolder
        {
            // Returns "" for a variable that exists but holds empty text, and null for one that
            // does not exist; these two cases are kept distinct.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerFocusInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerFocusInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerFocusInstallDirectoryVariable] = value;
            }
        }
        public string MakerProInstallFolder
        {
            // Only the exact, case-sensitive placeholder text is recognised.
            // "[PROGRAMFILESFOLDER]Maker" would be returned with the brackets left in place.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerProInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerProInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerProInstallDirectoryVariable] = value;
            }
        }
        public string MakerNMInstallFolder
        {
            // The length test chooses ProgramFilesX86 whenever that lookup returns a non-empty
            // path. Otherwise the ProgramFiles path is used for the same substitution.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerNMInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerNMInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerNMInstallDirectoryVariable] = value;
            }
        }
        public string MakerFMInstallFolder
        {
            // The stored value and the returned value differ only where the placeholder occurred.
            // All other characters, including separators, pass through unchanged.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerFMInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerFMInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                    }
                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerFMInstallDirectoryVariable] = value;
            }
        }
        public string MakerDesktopInstallFolder
        {
            get
            {
                // Same steps as the other install folders, reading its own variable, so a change
                // to MakerDesktopNetworkFolder does not affect this result.
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMakerDesktopInstallDirectoryVariable))
                {
                    return null;
                }
                String folder = this.Engine.StringVariables[WizardModel.BurnBundleMakerDesktopInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleMakerDesktopInstallDirectoryVariable] = value;
            }
        }
        public string OBVETRAAssessmentInstallFolder
        {
            get
            {
                // Null on a missing variable lets the caller detect a bundle that does not define
                // this folder, rather than receiving a guessed default path.
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleOBVETRAAssessmentInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAAssessmentInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAAssessmentInstallDirectoryVariable] = value;
            }
        }
        public string OBVETRANutritionInstallFolder
        {
            get
            {
                // The expansion is done by plain string replacement in this class, so a maintainer
                // changing the placeholder text must change it in every folder getter.
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleOBVETRANutritionInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleOBVETRANutritionInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                    }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleOBVETRANutritionInstallDirectoryVariable] = value;
            }
        }
        public string OBVETRABothInstallFolder
        {
            get
            {
                // The returned string is newly built on each call. Two reads return equal text for
                // the same stored value, but they are not guaranteed to be the same instance.
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleOBVETRABothInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleOBVETRABothInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleOBVETRABothInstallDirectoryVariable] = value;
            }
        }
        public string OBVETRAOfficeInstallFolder
        {
            get
            {
                // A value set through the setter without the placeholder, for example F:\Office,
                // is later read back exactly as written.
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleOBVETRAOfficeInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAOfficeInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleOBVETRAOfficeInstallDirectoryVariable] = value;
            }
        }
        public string ManageInstallFolder
        {
            get
            {
                // Uses the same null and expansion rules as the rest. Writing through the setter
                // updates the engine variable immediately and raises no change event.
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleManageInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleManageInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleManageInstallDirectoryVariable] = value;
            }
        }
        public string ErgoProInstallFolder
        {
            // Install folder with no network counterpart in this class. It otherwise follows the
            // same lookup and placeholder steps.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleErgoProInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleErgoProInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleErgoProInstallDirectoryVariable] = value;
            }
        }
        public string AllInstallFolder
        {
            // Single folder shared under its own variable name. Its value is not derived from, and
            // does not update, any per-product folder.
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleAllInstallDirectoryVariable))
                {
                    return null;
                }
                string folder = this.Engine.StringVariables[WizardModel.BurnBundleAllInstallDirectoryVariable];
                if (folder.Contains("[ProgramFilesFolder]"))
                {
                    if (Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).Length > 0)
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + @"\");
                    }
                    else
                    {
                        folder = folder.Replace("[ProgramFilesFolder]", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\");
                }

                }



                return folder;
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleAllInstallDirectoryVariable] = value;
            }
        }

        /// <summary>
        /// Plain in-memory flag that starts false. Setting it raises no event, so a view that must
        /// react to it has to read it again.
        /// </summary>
        public bool LicenseAgreed
        {
            get { return _licenseAgreed; }
            set { _licenseAgreed = value; }
        }

        #endregion


        #region Install Properties



        /// <summary>
        /// Facility and contact properties copy text to and from engine variables as is: null when
        /// the variable is undefined, with no placeholder expansion and no trimming.
        /// </summary>
        public string FacilityName
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleFacilityVariable))
                {
                    return null;
                }

                return this.Engine.StringVariables[WizardModel.BurnBundleFacilityVariable];
            }

            set
            {
                // Stores the text in the engine at once, so the value lives in Burn's variables
                // rather than in this object.
                this.Engine.StringVariables[WizardModel.BurnBundleFacilityVariable] = value;
            }
        }

        public string FacilitySlogan
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleFacilitySloganVariable))
                {
                    return null;
                }

                return this.Engine.StringVariables[WizardModel.BurnBundleFacilitySloganVariable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleFacilitySloganVariable] = value;
            }
        }

        /// <summary>
        /// The three address lines are independent variables. Leaving Address2 unset makes it read
        /// as null even when Address1 and Address3 hold text.
        /// </summary>
        public string Address1
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleAddress1Variable))
                {
                    return null;
                }
                return this.Engine.StringVariables[WizardModel.BurnBundleAddress1Variable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleAddress1Variable] = value;
            }
        }

        public string Address2
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleAddress2Variable))
                {
                    return null;
                }
                return this.Engine.StringVariables[WizardModel.BurnBundleAddress2Variable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleAddress2Variable] = value;
            }
        }
        public string Address3
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleAddress3Variable))
                {
                    return null;
                }
                return this.Engine.StringVariables[WizardModel.BurnBundleAddress3Variable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleAddress3Variable] = value;
            }
        }

        public string City
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleCityVariable))
                {
                    return null;
                }
                return this.Engine.StringVariables[WizardModel.BurnBundleCityVariable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleCityVariable] = value;
            }
        }

        /// <summary>
        /// Named AddState so it does not clash with the State property above, which tracks
        /// installation progress. This one reads and writes the "State" engine variable.
        /// </summary>
        public string AddState
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleStateVariable))
                {
                    return null;
                }
                return this.Engine.StringVariables[WizardModel.BurnBundleStateVariable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleStateVariable] = value;
            }
        }

        /// <summary>
        /// Returned as text, so a value such as "01234" keeps its leading zero.
        /// </summary>
        public string Zip
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleZipVariable))
                {
                    return null;
                }

                return this.Engine.StringVariables[WizardModel.BurnBundleZipVariable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleZipVariable] = value;
            }
        }



        /// <summary>
        /// Phone and Fax are kept as free text. No format is checked on either read or write.
        /// </summary>
        public string Phone
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundlePhoneVariable))
                {
                    return null;
                }

                return this.Engine.StringVariables[WizardModel.BurnBundlePhoneVariable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundlePhoneVariable] = value;
            }
        }

        public string Fax
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleFaxVariable))
                {
                    return null;
                }

                return this.Engine.StringVariables[WizardModel.BurnBundleFaxVariable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleFaxVariable] = value;
            }
        }

        /// <summary>
        /// Stored unchanged, so any scheme prefix or trailing slash the user typed is kept.
        /// </summary>
        public string WebSite
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleWebsiteVariable))
                {
                    return null;
                }

                return this.Engine.StringVariables[WizardModel.BurnBundleWebsiteVariable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleWebsiteVariable] = value;
            }
        }

        public string Email
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleEmailVariable))
                {
                    return null;
                }

                return this.Engine.StringVariables[WizardModel.BurnBundleEmailVariable];
            }

            set
            {
                this.Engine.StringVariables[WizardModel.BurnBundleEmailVariable] = value;
            }
        }

        /// <summary>
        /// Reads a string variable, not a numeric one. Only text equal to bool.TrueString ("True")
        /// reads as true, because == is an ordinal, case-sensitive comparison. "true", "1" or a
        /// missing variable all read false.
        /// </summary>
        public bool Metric
        {
            get
            {
                if (!this.Engine.StringVariables.Contains(WizardModel.BurnBundleMetricVariable))
                {
                    return false;
                }

                return this.Engine.StringVariables[WizardModel.BurnBundleMetricVariable] == bool.TrueString;
            }

            set
            {
                // Writes "True" or "False", the exact strings the getter compares against, so a
                // value set here always reads back as the same bool.
                this.Engine.StringVariables[WizardModel.BurnBundleMetricVariable] = value ? bool.TrueString : bool.FalseString;
            }
        }

        /// <summary>
        /// NumericVariables values are 64-bit integers, and only exactly 1 maps to true. A stored
        /// 0, 2 or -1 reads false, as does a variable the bundle never defined.
        /// </summary>
        public bool Pro6
        {
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundlePro6Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundlePro6Variable] == 1;
            }

            set
            {
                // Writes 1 for true and 0 for false, which keeps every value written here inside
                // the range the getter recognises.
                this.Engine.NumericVariables[WizardModel.BurnBundlePro6Variable] = value ? 1 : 0;
            }
        }

        public bool Expert6
        {
            // Same flag mapping as Pro6. If some other writer stored 5 in the variable, this
            // getter reports false until 1 is written.
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleExpert6Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleExpert6Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleExpert6Variable] = value ? 1 : 0;
            }
        }
        public bool OBVETRAExercise6
        {
            // Reading never creates the variable. A missing name returns false, and the variable
            // is only added or changed when the setter runs.
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleOBVETRAExercise6Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleOBVETRAExercise6Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleOBVETRAExercise6Variable] = value ? 1 : 0;
            }
        }
        public bool MakerPlus3
        {
            // Each flag maps to its own engine variable, so switching one on does not clear any
            // other. Enforcing exclusive choices is left to callers.
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleMakerPlus3Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleMakerPlus3Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleMakerPlus3Variable] = value ? 1 : 0;
            }
        }
        public bool MakerFocus3
        {
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleMakerFocus3Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleMakerFocus3Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleMakerFocus3Variable] = value ? 1 : 0;
            }
        }
        public bool MakerPro3
        {
            // Returns false both for a missing variable and for a stored 0, so reading alone
            // cannot tell these two cases apart.
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleMakerPro3Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleMakerPro3Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleMakerPro3Variable] = value ? 1 : 0;
            }
        }
        public bool MakerNM3
        {
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleMakerNM3Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleMakerNM3Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleMakerNM3Variable] = value ? 1 : 0;
            }
        }
        public bool MakerFM3
        {
            // The setter always writes a number, so after the first assignment Contains succeeds
            // and the getter's result depends only on the stored value.
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleMakerFM3Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleMakerFM3Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleMakerFM3Variable] = value ? 1 : 0;
            }
        }
        public bool MakerDesktop
        {
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleMakerDesktopVariable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleMakerDesktopVariable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleMakerDesktopVariable] = value ? 1 : 0;
            }
        }
        public bool OBVETRAAssessment3
        {
            // Same one-means-true rule. Assigning true then false leaves the variable holding 0,
            // not removed.
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleOBVETRAAssessment3Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleOBVETRAAssessment3Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleOBVETRAAssessment3Variable] = value ? 1 : 0;
            }
        }
        public bool OBVETRANutrition3
        {
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleOBVETRANutrition3Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleOBVETRANutrition3Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleOBVETRANutrition3Variable] = value ? 1 : 0;
            }
        }
        public bool OBVETRABoth3
        {
            // Follows the same rule: only a stored 1 reads as true, and the setter writes 1 or 0.
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleOBVETRABoth3Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleOBVETRABoth3Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleOBVETRABoth3Variable] = value ? 1 : 0;
            }
        }
        public bool OBVETRAOffice1
        {
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleOBVETRAOffice1Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleOBVETRAOffice1Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleOBVETRAOffice1Variable] = value ? 1 : 0;
            }
        }
        public bool Manage1
        {
            // Uses the same mapping as the flags above. A value written directly into the engine
            // as 1 is read as true here without any call to this setter.
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleManage1Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleManage1Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleManage1Variable] = value ? 1 : 0;
            }
        }
        public bool ErgoPro1
        {
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleErgoPro1Variable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleErgoPro1Variable] == 1;
            }

            set
            {
                this.Engine.NumericVariables[WizardModel.BurnBundleErgoPro1Variable] = value ? 1 : 0;
            }
        }
        public bool AllApps
        {
            // Read-only in this class: it reports whether the engine variable holds exactly 1 and
            // offers no way to change it through the model.
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleAllAppsVariable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleAllAppsVariable] == 1;
            }           
        }
        public bool OBVETRAApps
        {
            // Also read-only. A missing variable or any value other than 1 reads false.
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleOBVETRAAppsVariable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleOBVETRAAppsVariable] == 1;
            }
        }
        public bool TPTFCDApps
        {
            // Read-only like AllApps and OBVETRAApps, and uses the same one-means-true comparison.
            get
            {
                if (!this.Engine.NumericVariables.Contains(WizardModel.BurnBundleTPTFCDAppsVariable))
                {
                    return false;
                }

                return this.Engine.NumericVariables[WizardModel.BurnBundleTPTFCDAppsVariable] == 1;
            }
        }





       

        #endregion
        #region Members
        /// <summary>
        /// Raised only through OnPropertyChanged, which only the State and Canceled setters call.
        /// </summary>
        public event PropertyChangedEventHandler PropertyChanged;
        #endregion

        #region Constructor
        /// <summary>
        /// Adds nothing beyond the field initialisers, which run before this body. Bootstrapper is
        /// still null afterwards, so it must be assigned before any engine-backed member is read or
        /// written.
        /// </summary>
        public WizardModel()
        {

        }
        /// <summary>
        /// These two initialisers make PTSoftware and Professional default to true, while every
        /// other choice flag defaults to false.
        /// </summary>
        private bool _ptSoftware = true;
        private bool _professional = true;
        #endregion

        #region Helper Methods
        /// <summary>
        ///     This is used to raise the <see cref="PropertyChanged" /> event.
        /// </summary>
        /// <param name="propertyName">The name of the property that changed.</param>
        private void OnPropertyChanged(string propertyName)
        {
            // Copying the delegate to a local first means that a handler removed on another thread
            // between the null check and the call cannot cause a NullReferenceException.
            PropertyChangedEventHandler eh = PropertyChanged;

            if (eh != null)
            {
                // The sender is this model, and the name is passed through unchecked. A misspelt
                // name reaches handlers exactly as given, and bindings to the real name are not
                // refreshed.
                eh(this, new PropertyChangedEventArgs(propertyName));
            }
        }
        #endregion
    }
}
