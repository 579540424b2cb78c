/*
 * Drives a WiX bootstrapper install as a paged WPF wizard, reacting to the engine's detect, plan,
 * apply, error, source and shutdown events and moving through a fixed list of page view models. A
 * run goes from detection to DetectComplete, which reads the command line and may plan at once,
 * then PlanComplete applies, the two ApplyComplete handlers move the wizard on and may exit, and
 * Shutdown asks for a restart when one is needed. State, PreApplyState, Result, NeedsRestart and
 * Canceled live on the shared WizardModel, which each page also receives. Engine events arrive off
 * the UI thread, so UI work goes through BootstrapperDispatcher.
 */
using System;
using System.ComponentModel;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Windows.Input;
using System.Windows;
using System.IO;

using GalaSoft.MvvmLight.Command;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;


namespace QuasaTo
{
    public class WizardViewModel : INotifyPropertyChanged
    {
        #region Events

        #endregion //Events

        #region Fields

        RelayCommand _cancelCommand;
        WizardModel _wizardModel;
        WizardPageViewModelBase _currentPage;
        RelayCommand _moveNextCommand;
        RelayCommand _movePreviousCommand;
        /// <summary>
        /// Built once, on first read of Pages, and never replaced after that.
        /// </summary>
        ReadOnlyCollection<WizardPageViewModelBase> _pages;
        /// <summary>
        /// Set from outside through View; IsOnLastPage calls Activate on it, so it must be set
        /// before the wizard reaches the last page.
        /// </summary>
        WizardWindow _view;

        /// <summary>
        /// Set by DetectedRelatedBundle when a related bundle reports a downgrade, and read in
        /// DetectComplete to mark the state DetectedNewer.
        /// </summary>
        private bool downgrade;
        /// <summary>
        /// Counts ResolveSource calls per package or container id during one apply; a missing id
        /// counts as zero, and ApplyBegin empties the map.
        /// </summary>
        private Dictionary<string, int> downloadRetries = new Dictionary<string, int>();
        private string message;
        private DateTime cachePackageStart;
        /// <summary>
        /// DateTime.MinValue here means no package is executing at the moment.
        /// </summary>
        private DateTime executePackageStart;

        /// <summary>
        /// Changes pass through Canceled, which also sets the model's Canceled flag that
        /// ExecuteError checks.
        /// </summary>
        private bool _canceled;
        private RelayCommand installCommand;
        private RelayCommand uninstallCommand;
        private RelayCommand exitCommand;

        /// <summary>
        /// Both start false and stay so until OnDetectPackageComplete sees the marker package
        /// absent or present.
        /// </summary>
        private bool installEnabled = false;
        private bool uninstallEnabled = false;
        private bool isThinking;
        #endregion

        public WizardWindow View
        {
            get { return _view; }
            set { _view = value; }
        }

        /// <summary>
        /// PlannedAction is stored before planning because ApplyComplete later compares it with
        /// UpdateReplace to decide whether to close the window itself.
        /// </summary>
        public void Plan(LaunchAction action)
        {


            _wizardModel.PlannedAction = action;
            _wizardModel.Engine.Plan(_wizardModel.PlannedAction);
        }

        /// <summary>
        /// The layout directory from the command line is copied onto the model first, and planning
        /// goes through the model's own Plan rather than this class's Plan.
        /// </summary>
        public void PlanLayout()
        {
            _wizardModel.LayoutDirectory = _wizardModel.Command.LayoutDirectory;
            _wizardModel.Plan(_wizardModel.Command.Action);
        }

        public String Message
        {
            get { return this.message; }
            set
            {
                // Raises a change only when the text really differs, so setting the same error
                // twice does not refresh the binding.
                if (this.message != value)
                {
                    this.message = value;
                    this.OnPropertyChanged("Message");
                }
            }
        }

        public WizardViewModel(BootstrapperApplication bootstrapper)
        {
            // No view is bound yet, so this change notice reaches no listeners and only sets the
            // starting value.
            this.IsThinking = false;

            this.Bootstrapper = bootstrapper;
            this.Bootstrapper.ApplyComplete += new EventHandler<ApplyCompleteEventArgs>(OnApplyComplete);
            this.Bootstrapper.DetectPackageComplete += new EventHandler<DetectPackageCompleteEventArgs>(OnDetectPackageComplete);
            this.Bootstrapper.PlanComplete += new EventHandler<PlanCompleteEventArgs>(PlanComplete);
            this.Bootstrapper.ApplyComplete += new EventHandler<ApplyCompleteEventArgs>(ApplyComplete);
            this.Bootstrapper.DetectBegin += new EventHandler<DetectBeginEventArgs>(DetectBegin);
            this.Bootstrapper.DetectRelatedBundle += new EventHandler<DetectRelatedBundleEventArgs>(DetectedRelatedBundle);
            this.Bootstrapper.DetectComplete += new EventHandler<DetectCompleteEventArgs>(DetectComplete);
            this.Bootstrapper.PlanPackageBegin += new EventHandler<PlanPackageBeginEventArgs>(PlanPackageBegin);
            this.Bootstrapper.ApplyBegin += new EventHandler<ApplyBeginEventArgs>(ApplyBegin);
            this.Bootstrapper.CacheAcquireBegin += new EventHandler<CacheAcquireBeginEventArgs>(CacheAcquireBegin);
            this.Bootstrapper.CacheAcquireComplete += new EventHandler<CacheAcquireCompleteEventArgs>(CacheAcquireComplete);
            this.Bootstrapper.ExecutePackageBegin += new EventHandler<ExecutePackageBeginEventArgs>(ExecutePackageBegin);
            this.Bootstrapper.ExecutePackageComplete += new EventHandler<ExecutePackageCompleteEventArgs>(ExecutePackageComplete);
            this.Bootstrapper.Error += new EventHandler<Microsoft.Tools.WindowsInstallerXml.Bootstrapper.ErrorEventArgs>(ExecuteError);
            this.Bootstrapper.ResolveSource += new EventHandler<ResolveSourceEventArgs>(ResolveSource);
            this.Bootstrapper.Shutdown += new EventHandler<ShutdownEventArgs>(Shutdown);

            _wizardModel = new WizardModel();
            _wizardModel.Bootstrapper = Bootstrapper;
            // Reading Pages builds every page from WizardModel, so this must come after
            // _wizardModel is assigned; read earlier, each page would get a null model.
            this.CurrentPage = Pages[0];
        }

        private void Shutdown(object sender, ShutdownEventArgs e)
        {
            // NeedsRestart comes from the last apply and may be cleared by ExitExecute when the
            // user refuses to reboot, in which case the engine is not told to restart.
            if (_wizardModel.NeedsRestart == true)
            {
                e.Result = Microsoft.Tools.WindowsInstallerXml.Bootstrapper.Result.Restart;
            }
        }

        private void DetectBegin(object sender, DetectBeginEventArgs e)
        {
            // Every detection pass starts over: the state comes from whether the bundle is already
            // installed, and any earlier planned action is forgotten.
            _wizardModel.State = e.Installed ? InstallationState.DetectedPresent : InstallationState.DetectedAbsent;
            _wizardModel.PlannedAction = LaunchAction.Unknown;
        }

        private void DetectedRelatedBundle(object sender, DetectRelatedBundleEventArgs e)
        {
            // Only a downgrade sets the flag; other related operations leave it as it was.
            if (e.Operation == RelatedOperation.Downgrade)
            {
                this.Downgrade = true;
            }
        }

        private void DetectComplete(object sender, DetectCompleteEventArgs e)
        {
            // The InstallFolder argument is applied first, so any automatic plan below already
            // uses the folders it names.
            ParseCommandLine();
            // An uninstall from the command line is planned whatever the detection status was,
            // since this test comes before the status check.
            if (LaunchAction.Uninstall == _wizardModel.Command.Action)
            {
                _wizardModel.Engine.Log(LogLevel.Verbose, "Invoking automatic plan for uninstall");
                ShowProgress();
                _wizardModel.Plan(LaunchAction.Uninstall);
            }
            else if (Hresult.Succeeded(e.Status))
            {
                // A detected downgrade overrides the present or absent state that DetectBegin set.
                if (this.Downgrade)
                {
                    _wizardModel.State = InstallationState.DetectedNewer;
                }

                // Layout is checked before the display mode, so a layout run plans on its own even
                // when the full UI is shown.
                if (LaunchAction.Layout == _wizardModel.Command.Action)
                {
                    ShowProgress();
                    PlanLayout();
                }
                else if (Display.Full != _wizardModel.Command.Display)
                {
                    // Passive and silent runs plan the command line action at once; with the full
                    // UI nothing is planned here and the user drives the wizard from the first
                    // page.
                    _wizardModel.Engine.Log(LogLevel.Verbose, "Invoking automatic plan for non-interactive mode.");
                    ShowProgress();
                    Plan(_wizardModel.Command.Action);
                }
            }
            else
            {
                _wizardModel.State = InstallationState.Failed;
                // Nothing will be planned, so an unattended run ends here with this failure.
                if (Display.Full != _wizardModel.Command.Display)
                {
                    _wizardModel.Result = e.Status;
                    QuasaTo.BootstrapperDispatcher.InvokeShutdown();
                }
            }
        }

        private void PlanPackageBegin(object sender, PlanPackageBeginEventArgs e)
        {
            // The package whose id equals the engine string variable MbaNetfxPackageId is
            // requested with RequestState.None, so this plan leaves it alone; the Contains check
            // avoids reading a variable that is not defined.
            if (_wizardModel.Engine.StringVariables.Contains("MbaNetfxPackageId") && e.PackageId.Equals(_wizardModel.Engine.StringVariables["MbaNetfxPackageId"], StringComparison.Ordinal))
            {
                e.State = RequestState.None;
            }
            // Without a network install each network folder is set to the matching install folder;
            // this runs again for every package planned, so later changes to install folders are
            // picked up.
            if (!_wizardModel.Network)
            {
                _wizardModel.ProNetworkFolder = _wizardModel.ProInstallFolder;
                _wizardModel.ExpertNetworkFolder = _wizardModel.ExpertInstallFolder;
                _wizardModel.OBVETRAExerciseNetworkFolder = _wizardModel.OBVETRAExerciseInstallFolder;
                _wizardModel.MakerPlusNetworkFolder = _wizardModel.MakerPlusInstallFolder;
                _wizardModel.MakerFocusNetworkFolder = _wizardModel.MakerFocusInstallFolder;
                _wizardModel.MakerProNetworkFolder = _wizardModel.MakerProInstallFolder;
                _wizardModel.MakerNMNetworkFolder = _wizardModel.MakerNMInstallFolder;
                _wizardModel.MakerFMNetworkFolder = _wizardModel.MakerFMInstallFolder;
                _wizardModel.OBVETRAAssessmentNetworkFolder = _wizardModel.OBVETRAAssessmentInstallFolder;
                _wizardModel.OBVETRANutritionNetworkFolder = _wizardModel.OBVETRANutritionInstallFolder;
                _wizardModel.OBVETRABothNetworkFolder = _wizardModel.OBVETRABothInstallFolder;
                _wizardModel.MakerDesktopNetworkFolder = _wizardModel.MakerDesktopInstallFolder;
                _wizardModel.OBVETRAOfficeNetworkFolder = _wizardModel.OBVETRAOfficeInstallFolder;
                _wizardModel.ManageNetworkFolder = _wizardModel.ManageInstallFolder;
            }
        }

        private void PlanComplete(object sender, PlanCompleteEventArgs e)
        {
            if (Hresult.Succeeded(e.Status))
            {
                // The state before applying is kept so ExecuteError can go back to it when the
                // user cancels, and ApplyComplete can tell that happened.
                _wizardModel.PreApplyState = _wizardModel.State;
                _wizardModel.State = InstallationState.Applying;
                // The window handle lets the engine own any prompts it shows during apply.
                _wizardModel.Engine.Apply(_wizardModel.ViewWindowHandle);
            }
            else
            {
                _wizardModel.State = InstallationState.Failed;
                // Nothing will be applied, so this failure is the run's result: an unattended run
                // ends here, the wizard shows it and lets the user go on to Finish.
                _wizardModel.Result = e.Status;
                // X8 prints the status as eight hex digits, so a status of -2147467259 shows as
                // 0x80004005.
                this.Message = "Setup could not plan the install. Error: 0x" + e.Status.ToString("X8");
                this.IsThinking = false;
                if (Display.Full != _wizardModel.Command.Display)
                {
                    QuasaTo.BootstrapperDispatcher.InvokeShutdown();
                }
                else
                {
                    // With the full UI the wizard stays open; the commands are asked again so
                    // buttons reflect that thinking has stopped.
                    QuasaTo.BootstrapperDispatcher.BeginInvoke(new Action(CommandManager.InvalidateRequerySuggested));
                }
            }
        }

        /// <summary>
        /// A plan started without the Install page (command line uninstall, layout, unattended
        /// runs) shows the Progress page, so ApplyComplete moves on to Finish from there.
        /// </summary>
        private void ShowProgress()
        {
            // IsThinking makes CanMoveToNextPage false on the Progress page until OnApplyComplete
            // clears it and moves on.
            this.IsThinking = true;
            this.CurrentPage = Pages[(int)PageScreens.Progress];
            QuasaTo.BootstrapperDispatcher.BeginInvoke(new Action(CommandManager.InvalidateRequerySuggested));
        }

        private void ApplyBegin(object sender, ApplyBeginEventArgs e)
        {
            // Clearing the counts gives every package a fresh set of download attempts on each
            // apply.
            this.downloadRetries.Clear();
        }

        private void CacheAcquireBegin(object sender, CacheAcquireBeginEventArgs e)
        {
            // Records when a package started being acquired into the cache.
            this.cachePackageStart = DateTime.Now;
        }

        private void CacheAcquireComplete(object sender, CacheAcquireCompleteEventArgs e)
        {
        }

        private void ExecutePackageBegin(object sender, ExecutePackageBeginEventArgs e)
        {
            // A package that will not execute keeps MinValue, so the complete handler below skips
            // it.
            this.executePackageStart = e.ShouldExecute ? DateTime.Now : DateTime.MinValue;
        }

        private void ExecutePackageComplete(object sender, ExecutePackageCompleteEventArgs e)
        {
            // Resets the mark once a timed package ends, leaving MinValue for the next begin.
            if (DateTime.MinValue < this.executePackageStart)
            {
                this.executePackageStart = DateTime.MinValue;
            }
        }

        private void ExecuteError(object sender, Microsoft.Tools.WindowsInstallerXml.Bootstrapper.ErrorEventArgs e)
        {
            // Engine errors may be raised from more than one thread; the lock keeps one prompt and
            // one state change at a time.
            lock (this)
            {
                // Once the user has canceled, every later error is answered with Cancel and no
                // message is shown.
                if (!_wizardModel.Canceled)
                {
                    // A user cancel during apply restores PreApplyState, so ApplyComplete's final
                    // check sees no change and does not mark the run Failed.
                    if ((InstallationState.Applying == _wizardModel.State) && ((int)Error.UserCancelled == e.ErrorCode))
                    {
                        _wizardModel.State = _wizardModel.PreApplyState; // suppress the UAC window so that we seem to go back whence we came...
                    }
                    else
                    {
                        this.Message = e.ErrorMessage;

                        // Only the full UI shows anything; in passive or silent runs e.Result
                        // keeps the engine's default and only Message changes.
                        if (Display.Full == _wizardModel.Command.Display)
                        {
                            if ((ErrorType.HttpServerAuthentication == e.ErrorType) || (ErrorType.HttpProxyAuthentication == e.ErrorType))
                            {   // suppress authentication prompts
                                e.Result = Microsoft.Tools.WindowsInstallerXml.Bootstrapper.Result.TryAgain;
                            }
                            else
                            {   // show a message that something went wrong.
                                MessageBoxButton msgbox = MessageBoxButton.OK;
                                // The low four bits of the hint carry the button set: a hint of
                                // 0x14 gives 4, matching WPF's YesNo. Values with no case here,
                                // such as 2 or 5, keep OK.
                                switch (e.UIHint & 0xF)
                                {
                                    case (int)MessageBoxButton.OK:
                                        msgbox = MessageBoxButton.OK;
                                        break;
                                    case (int)MessageBoxButton.OKCancel:
                                        msgbox = MessageBoxButton.OKCancel;
                                        break;
                                    case (int)MessageBoxButton.YesNoCancel:
                                        msgbox = MessageBoxButton.YesNoCancel;
                                        break;
                                    case (int)MessageBoxButton.YesNo:
                                        msgbox = MessageBoxButton.YesNo;
                                        break;
                                }

                                MessageBoxResult result = MessageBoxResult.None;

                                // Invoke is synchronous, so the engine thread waits here until the
                                // user closes the box, and result is filled in before the next
                                // test.
                                QuasaTo.BootstrapperDispatcher.Invoke(new Action(() =>
                                {
                                    result = MessageBox.Show(null,
                                    "Error in Install, computer needs to be rebooted.  Please reboot and try again. Error: " + e.ErrorMessage,
                                    "ElteTo Install", msgbox, MessageBoxImage.Error);
                                }));

                                // The result is passed back only when the box showed the buttons
                                // the engine asked for; when a hint fell back to OK, e.Result is
                                // left unchanged. The cast keeps the WPF number, such as 6 for Yes
                                // or 7 for No.
                                if ((e.UIHint & 0xF) == (int)msgbox)
                                {
                                    e.Result = (Microsoft.Tools.WindowsInstallerXml.Bootstrapper.Result)result;
                                }
                            }
                        }
                    }
                }
                else
                {
                    // Answering Cancel makes the engine stop rather than retry after the user
                    // asked to cancel.
                    e.Result = Microsoft.Tools.WindowsInstallerXml.Bootstrapper.Result.Cancel;
                }
            }
        }

        private void ResolveSource(object sender, ResolveSourceEventArgs e)
        {
            int retries = 0;
            // TryGetValue leaves retries at zero for an id seen for the first time, and the stored
            // count is raised before deciding.
            this.downloadRetries.TryGetValue(e.PackageOrContainerId, out retries);
            this.downloadRetries[e.PackageOrContainerId] = retries + 1;

            // If we haven't tried this package more than 3 times and we
            // have a source to try, (re-)try the download.
            e.Result = (retries < 3 && !String.IsNullOrEmpty(e.DownloadSource)) ? Microsoft.Tools.WindowsInstallerXml.Bootstrapper.Result.Download : Microsoft.Tools.WindowsInstallerXml.Bootstrapper.Result.Ok;
        }

        /// <summary>
        /// Runs after OnApplyComplete: it ends unattended runs and records the final State.
        /// </summary>
        private void ApplyComplete(object sender, ApplyCompleteEventArgs e)
        {
            // Both ApplyComplete handlers write the same Result and NeedsRestart, so the values
            // are the same whichever ran last.
            _wizardModel.Result = e.Status;
            _wizardModel.NeedsRestart = e.Restart != ApplyRestart.None;

            if (Display.Full != _wizardModel.Command.Display)
            {
                // Passive closes through ExitExecute, which may first ask about a reboot; any
                // other non-full mode shuts down at once with no prompt.
                if (Display.Passive == _wizardModel.Command.Display)
                {
                    _wizardModel.Engine.Log(LogLevel.Verbose, "Automatically closing the window for non-interactive install");
                    QuasaTo.BootstrapperDispatcher.BeginInvoke(new Action(() => { this.ExitExecute(); }));
                }
                else
                {
                    QuasaTo.BootstrapperDispatcher.InvokeShutdown();
                }
            }
            else if (Hresult.Succeeded(e.Status) && LaunchAction.UpdateReplace == _wizardModel.PlannedAction)
            {
                // With the full UI the window closes by itself only after a successful
                // UpdateReplace; otherwise the user closes it from the Finish page.
                _wizardModel.Engine.Log(LogLevel.Verbose, "Automatically closing the window since update successful.");
                QuasaTo.BootstrapperDispatcher.BeginInvoke(new Action(() => { this.ExitExecute(); }));
            }

            // If ExecuteError put the state back to PreApplyState after a user cancel, it is left
            // there; otherwise the status decides Applied or Failed.
            if (_wizardModel.State != _wizardModel.PreApplyState)
            {
                _wizardModel.State = (Hresult.Succeeded(e.Status)) ? InstallationState.Applied : InstallationState.Failed;
            }
        }

        private void InstallExecute()
        {
            this.IsThinking = true;

            // For PersonalTrainerSoftware the product flags are fixed here by tier before
            // planning: Manage1 always, then Pro6 with MakerPlus3, Expert6 with MakerPlus3, or
            // Expert6 with MakerPro3.
            if (_wizardModel.PersonalTrainerSoftware)
            {
                _wizardModel.Manage1 = true;
                if (_wizardModel.Professional)
                {
                    _wizardModel.Pro6 = true;
                    _wizardModel.MakerPlus3 = true;
                }
                else if (_wizardModel.Elite)
                {
                    _wizardModel.Expert6 = true;
                    _wizardModel.MakerPlus3 = true;
                }
                else // Elite Care
                {
                    _wizardModel.Expert6 = true;
                    _wizardModel.MakerPro3 = true;
                }
            }

            // The state is forced to DetectedAbsent, so PlanComplete saves that as PreApplyState
            // before applying.
            _wizardModel.State = InstallationState.DetectedAbsent;
            // Planning is asynchronous; PlanComplete continues the install when the engine reports
            // back.
            Bootstrapper.Engine.Plan(LaunchAction.Install);
        }
        private void UninstallExecute()
        {
            this.IsThinking = true;
            // The engine is asked directly; PlannedAction on the model is not changed here.
            Bootstrapper.Engine.Plan(LaunchAction.Uninstall);
        }

        private void ExitExecute()
        {
            // A No clears NeedsRestart before shutdown, so the Shutdown handler does not ask the
            // engine to restart.
            if (_wizardModel.NeedsRestart)
            {
                MessageBoxResult result = MessageBox.Show(QuasaTo.View, "This installation requires a reboot.  Do you wish to reboot now?", "ElteTo Install", MessageBoxButton.YesNo, MessageBoxImage.Warning);
                if (result == MessageBoxResult.No)
                {
                    _wizardModel.NeedsRestart = false;
                }
            }

            // Ends the dispatcher loop, which leads the engine to raise Shutdown.
            QuasaTo.BootstrapperDispatcher.InvokeShutdown();
        }

        /// <summary>
        /// The first handler subscribed to ApplyComplete. It turns off both command buttons and
        /// moves the wizard from the progress page on to the next page.
        /// </summary>
        private void OnApplyComplete(object sender, ApplyCompleteEventArgs e)
        {
            // IsThinking must be cleared before MoveToNextPage, since CanMoveToNextPage refuses
            // while it is set and the wizard would stay on the Progress page.
            this.IsThinking = false;
            this.InstallEnabled = false;
            this.UninstallEnabled = false;

            _wizardModel.Result = e.Status;
            _wizardModel.NeedsRestart = e.Restart != ApplyRestart.None;

            this.MoveToNextPage();
            this.OnPropertyChanged("Canceled");
            // Engine callbacks run off the UI thread: have WPF re-ask the commands (Finish enabled).
            QuasaTo.BootstrapperDispatcher.BeginInvoke(new Action(CommandManager.InvalidateRequerySuggested));
        }

        private void OnDetectPackageComplete(object sender, Microsoft.Tools.WindowsInstallerXml.Bootstrapper.DetectPackageCompleteEventArgs e)
        {
            // Only the marker package decides which button is enabled: absent enables install,
            // present enables uninstall, any other state changes neither.
            if(e.PackageId == "DummyInstallationPackageId")
            {
                if(e.State == Microsoft.Tools.WindowsInstallerXml.Bootstrapper.PackageState.Absent)
                {
                    this.InstallEnabled = true;
                }
                else if(e.State == Microsoft.Tools.WindowsInstallerXml.Bootstrapper.PackageState.Present)
                {
                    this.UninstallEnabled = true;
                }
            }
        }

        /// <summary>
        /// Not subscribed: PlanComplete applies (with the window handle) and records the state.
        /// </summary>
        private void OnPlanComplete(object sender, PlanCompleteEventArgs e)
        {
            // A non-negative status counts as success here and leads straight to Apply with no
            // owner window.
            if (e.Status >= 0)
            {

                this.Bootstrapper.Engine.Apply(IntPtr.Zero);
            }
        }

        private void ParseCommandLine()
        {
            // Only arguments of the form InstallFolder=value are read; all others are ignored
            // here.
            string[] args = _wizardModel.Command.GetCommandLineArgs();
            
            //check for custom install folder
            for (int i = 0; i < args.Length; i++)
            {
                // The prefix test ignores case, so installfolder= also matches; if the argument
                // appears more than once, the last one wins.
                if (args[i].StartsWith("InstallFolder=", StringComparison.InvariantCultureIgnoreCase))
                {
                    // Splitting into at most two parts keeps any further equals signs inside the
                    // folder value.
                    string[] cmdLinePair = args[i].Split("=".ToCharArray(), 2);
                    // Path.Combine resolves a relative value against the current directory:
                    // C:\Temp with Apps gives C:\Temp\Apps, while a rooted value such as D:\X is
                    // used as is. An empty value gives the current directory itself.
                    _wizardModel.ProInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.ExpertInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.OBVETRAExerciseInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.MakerPlusInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.MakerFocusInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.MakerProInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.MakerNMInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.MakerFMInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.MakerDesktopInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.OBVETRAAssessmentInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.OBVETRANutritionInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.OBVETRABothInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.OBVETRAOfficeInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.ManageInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                    _wizardModel.ErgoProInstallFolder = Path.Combine(Environment.CurrentDirectory, cmdLinePair[1]);
                }
            }
        }

        public void MainWindow_Closing(object sender, CancelEventArgs e)
        {
            // Closing the window always asks first, whatever page is showing.
            var result = MessageBox.Show(QuasaTo.View, "Are you sure you want to cancel?", this.InstallTitle, MessageBoxButton.YesNo, MessageBoxImage.Error);

            var cancel = (MessageBoxResult.Yes == result);
            if (!cancel)
            {
                // Answering No keeps the window open and changes nothing.
                e.Cancel = true;
                return;
            }

            // The window is held open even on Yes; closing goes through Canceled, which runs
            // ExitExecute and stops the dispatcher.
            e.Cancel = true;
            Canceled = true;
        }

        #region 

        bool CanCancel
        {
            // Cancel is offered only on pages before Progress, so an install under way cannot be
            // canceled from this command.
            get { return CurrentPageIndex < (int)PageScreens.Progress; }
        }
        public ICommand CancelCommand
        {
            get
            {
                if (_cancelCommand == null)
                {
                    _cancelCommand = new RelayCommand(() =>
                        {
                            // A No writes false; while nothing was canceled before, the setter
                            // sees no change and does nothing.
                            Canceled = (MessageBoxResult.Yes == MessageBox.Show(QuasaTo.View, "Are you sure you want to cancel?", InstallTitle, MessageBoxButton.YesNo, MessageBoxImage.Error));
                        },
                        () => { return CanCancel; });
                }

                return _cancelCommand;
            }
        }
        public bool Canceled
        {
            get { return _canceled; }
            set
            {
                // Acting only on a change means a second Yes does not run the exit path again.
                if (_canceled != value)
                {
                    _canceled = value;
                    _wizardModel.Canceled = true;
                    this.OnPropertyChanged("Canceled");

                    // Canceling ends the wizard at once through ExitExecute, after the model flag
                    // is set so engine errors are answered with Cancel.
                    this.OnRequestClose();
                }
            }
        }

        public ICommand MovePreviousCommand
        {
            get
            {
                if (_movePreviousCommand == null)
                {
                    _movePreviousCommand = new RelayCommand(() =>
                        {
                            MoveToPreviousPage();
                        },
                        () => { return CanMoveToPreviousPage; });
                }

                return _movePreviousCommand;
            }
        }
        bool CanMoveToPreviousPage
        {
            // Back is refused on the first page and on the Progress and Finish pages, so an
            // install in progress or done cannot be stepped back into.
            get { return 0 < CurrentPageIndex && (int)PageScreens.Progress != CurrentPageIndex && (int)PageScreens.Finish != CurrentPageIndex; }
        }

        // if you add more pages or remove from wizard you need to change this
        void MoveToPreviousPage()
        {
            if (CanMoveToPreviousPage)
            {
                // From Install, going back retraces the forward route by the model's flags; the
                // checks run in order, so OBVETRAApps is tested before TPTFCDApps.
                if (CurrentPageIndex == (int)PageScreens.Install && !_wizardModel.Network && !_wizardModel.AllApps && !_wizardModel.OBVETRAApps && !_wizardModel.TPTFCDApps)
                {
                    CurrentPage = Pages[(int)PageScreens.Directory];
                }
                else if (CurrentPageIndex == (int)PageScreens.Install && _wizardModel.Network && !_wizardModel.AllApps && !_wizardModel.OBVETRAApps && !_wizardModel.TPTFCDApps)
                {
                    CurrentPage = Pages[(int)PageScreens.Network];
                }
                else if (CurrentPageIndex == (int)PageScreens.Install && _wizardModel.AllApps)
                {
                    // The software flags are tested in this order; if AllApps is set but none of
                    // the five is, no branch runs and the page stays where it is.
                    if (_wizardModel.AllSoftware)
                    {
                        CurrentPage = Pages[(int)PageScreens.All];
                    }
                    else if (_wizardModel.NutritionSoftware)
                    {
                        CurrentPage = Pages[(int)PageScreens.Nutrition];
                    }
                    else if (_wizardModel.PersonalTrainerSoftware)
                    {
                        CurrentPage = Pages[(int)PageScreens.PersonalTrainer];
                    }
                    else if (_wizardModel.ChiroSoftware)
                    {
                        CurrentPage = Pages[(int)PageScreens.Chiro];
                    }
                    else if (_wizardModel.PTSoftware)
                    {
                        CurrentPage = Pages[(int)PageScreens.PhysicalTherapy];
                    }
                }
                else if (CurrentPageIndex == (int)PageScreens.Install && _wizardModel.OBVETRAApps)
                {
                    CurrentPage = Pages[(int)PageScreens.OBVETRA];
                }
                else if (CurrentPageIndex == (int)PageScreens.Install && _wizardModel.TPTFCDApps)
                {
                    // With Pro6 set the forward route went from TPTFCD straight to Install, so
                    // Back returns there; otherwise it passed through OBVETRA.
                    if (_wizardModel.Pro6)
                    {
                        CurrentPage = Pages[(int)PageScreens.TPTFCD];
                    }
                    else
                    {
                        CurrentPage = Pages[(int)PageScreens.OBVETRA];
                    }
                }
                else if (CurrentPageIndex == (int)PageScreens.OBVETRA && _wizardModel.TPTFCDApps)
                {
                    CurrentPage = Pages[(int)PageScreens.TPTFCD];
                    // Flags picked on the OBVETRA page are cleared on the way back, so they do not
                    // stay set when the user picks again.
                    _wizardModel.OBVETRAAssessment3 = false;
                    _wizardModel.OBVETRANutrition3 = false;
                    _wizardModel.OBVETRABoth3 = false;
                    _wizardModel.OBVETRAOffice1 = false;
                }
                else if (CurrentPageIndex == (int)PageScreens.TPTFCD && !_wizardModel.Network)
                {
                    // These two branches cover the TPTFCD page whatever Network is, going back to
                    // Directory or Network to match how it was reached.
                    CurrentPage = Pages[(int)PageScreens.Directory];
                }
                else if (CurrentPageIndex == (int)PageScreens.TPTFCD && _wizardModel.Network)
                {
                    CurrentPage = Pages[(int)PageScreens.Network];
                }
                else if (CurrentPageIndex == (int)PageScreens.OBVETRA && !_wizardModel.Network)
                {
                    // Leaving the OBVETRA page clears its choices, as in the branch above, before
                    // returning to Directory or Network.
                    _wizardModel.OBVETRAAssessment3 = false;
                    _wizardModel.OBVETRANutrition3 = false;
                    _wizardModel.OBVETRABoth3 = false;
                    _wizardModel.OBVETRAOffice1 = false;
                    CurrentPage = Pages[(int)PageScreens.Directory];
                }
                else if (CurrentPageIndex == (int)PageScreens.OBVETRA && _wizardModel.Network)
                {
                    _wizardModel.OBVETRAAssessment3 = false;
                    _wizardModel.OBVETRANutrition3 = false;
                    _wizardModel.OBVETRABoth3 = false;
                    _wizardModel.OBVETRAOffice1 = false;
                    CurrentPage = Pages[(int)PageScreens.Network];
                }
                else if ((CurrentPageIndex > (int)PageScreens.ElteToSoftware) && (CurrentPageIndex < (int)PageScreens.Install))
                {
                    // The TPTFCD and OBVETRA pages never reach this branch, since earlier branches
                    // cover them; going back to the software choice clears every product flag so a
                    // new pick starts empty.
                    CurrentPage = Pages[(int)PageScreens.ElteToSoftware];
                    _wizardModel.Pro6 = false;
                    _wizardModel.Expert6 = false;
                    _wizardModel.OBVETRAExercise6 = false;
                    _wizardModel.MakerPlus3 = false;
                    _wizardModel.MakerFocus3 = false;
                    _wizardModel.MakerPro3 = false;
                    _wizardModel.MakerNM3 = false;
                    _wizardModel.MakerFM3 = false;
                    _wizardModel.MakerDesktop = false;
                    _wizardModel.OBVETRAAssessment3 = false;
                    _wizardModel.OBVETRANutrition3 = false;
                    _wizardModel.OBVETRABoth3 = false;
                    _wizardModel.OBVETRAOffice1 = false;
                    _wizardModel.Manage1 = false;
                    _wizardModel.ErgoPro1 = false;
                }
                else if (CurrentPageIndex == (int)PageScreens.ElteToSoftware && !_wizardModel.Network)
                {
                    // Without a network install the Network page is passed over on the way back
                    // too; with one, the final branch steps back a single page.
                    CurrentPage = Pages[(int)PageScreens.Directory];
                }
                else
                {
                    // Any page not routed above simply steps back one place in Pages.
                    CurrentPage = Pages[CurrentPageIndex - 1];
                }
            }
        }

        public ICommand MoveNextCommand
        {
            get
            {
                if (_moveNextCommand == null)
                {
                    _moveNextCommand = new RelayCommand(() =>
                        {
                            MoveToNextPage();
                        },
                        () => { return CanMoveToNextPage; });
                }

                return _moveNextCommand;
            }
        }
        bool CanMoveToNextPage
        {
            // The Install page always allows Next, even while thinking or if its page is not
            // valid; every other page needs a valid page and no work in progress.
            get { return ((CurrentPage != null && CurrentPage.IsValid() && !IsThinking) || CurrentPageIndex == (int)PageScreens.Install); }
        }

        // if you add more pages or remove from wizard you need to change this
        void MoveToNextPage()
        {
            if (CanMoveToNextPage)
            {
                // On the last page Next runs ExitExecute instead of moving on.
                if (CurrentPageIndex < (Pages.Count - 1))
                {
                    // Directory with Network set falls through to the final branch and goes one
                    // page on; the Network page then routes by the same flags.
                    if (CurrentPageIndex == (int)PageScreens.Directory && !_wizardModel.Network)
                    {
                        if (!_wizardModel.AllApps && !_wizardModel.TPTFCDApps && !_wizardModel.OBVETRAApps)
                        {
                            CurrentPage = Pages[(int)PageScreens.Install];
                        }
                        else if (_wizardModel.TPTFCDApps)
                        {
                            CurrentPage = Pages[(int)PageScreens.TPTFCD];
                        }
                        else if (_wizardModel.OBVETRAApps)
                        {
                            CurrentPage = Pages[(int)PageScreens.OBVETRA];
                        }
                        else
                        {
                            // This case is AllApps; it moves two places on in Pages, which in the
                            // CreatePages order passes over NetworkPageViewModel.
                            CurrentPage = Pages[CurrentPageIndex + 2];
                        }
                    }
                    else if (CurrentPageIndex == (int)PageScreens.Network && !_wizardModel.AllApps && !_wizardModel.TPTFCDApps && !_wizardModel.OBVETRAApps)
                    {
                        CurrentPage = Pages[(int)PageScreens.Install];
                    }
                    else if (CurrentPageIndex == (int)PageScreens.Network && _wizardModel.TPTFCDApps)
                    {
                        CurrentPage = Pages[(int)PageScreens.TPTFCD];
                    }
                    else if (CurrentPageIndex == (int)PageScreens.Network && _wizardModel.OBVETRAApps)
                    {
                        CurrentPage = Pages[(int)PageScreens.OBVETRA];
                    }
                    else if (CurrentPageIndex == (int)PageScreens.ElteToSoftware && _wizardModel.PTSoftware)
                    {
                        // The software flags are tested in this order, and the first one set picks
                        // the page; with none set the final branch goes one page on.
                        CurrentPage = Pages[(int)PageScreens.PhysicalTherapy];
                    }
                    else if (CurrentPageIndex == (int)PageScreens.ElteToSoftware && _wizardModel.ChiroSoftware)
                    {
                        CurrentPage = Pages[(int)PageScreens.Chiro];
                    }
                    else if (CurrentPageIndex == (int)PageScreens.ElteToSoftware && _wizardModel.PersonalTrainerSoftware)
                    {
                        CurrentPage = Pages[(int)PageScreens.PersonalTrainer];
                    }
                    else if (CurrentPageIndex == (int)PageScreens.ElteToSoftware && _wizardModel.NutritionSoftware)
                    {
                        CurrentPage = Pages[(int)PageScreens.Nutrition];
                    }
                    else if (CurrentPageIndex == (int)PageScreens.ElteToSoftware && _wizardModel.AllSoftware)
                    {
                        CurrentPage = Pages[(int)PageScreens.All];
                    }
                    else if (CurrentPageIndex > (int)PageScreens.ElteToSoftware && CurrentPageIndex < (int)PageScreens.TPTFCD)
                    {
                        // Every page after the software choice and before TPTFCD leads straight to
                        // Install.
                        CurrentPage = Pages[(int)PageScreens.Install];
                    }
                    else if (CurrentPageIndex == (int)PageScreens.TPTFCD && _wizardModel.Pro6)
                    {
                        // From TPTFCD, Pro6 goes to Install; without it the final branch goes on
                        // to the next page.
                        CurrentPage = Pages[(int)PageScreens.Install];
                    }
                    else if (CurrentPageIndex == (int)PageScreens.Install)
                    {
                        // The page changes to the one after Install before the plan starts, so
                        // progress shows while the engine works.
                        CurrentPage = Pages[CurrentPageIndex + 1];
                        InstallExecute();
                    }
                    else
                    {
                        CurrentPage = Pages[CurrentPageIndex + 1];
                    }
                }
                else
                {
                    ExitExecute();
                }
            }
        }
        public RelayCommand InstallCommand
        {
            get
            {
                if (installCommand == null)
                {
                    // The button is usable only after detection has enabled it; OnApplyComplete
                    // turns it off again.
                    installCommand = new RelayCommand(() =>
                    {
                        InstallExecute();
                    },
                    () => { return InstallEnabled; });
                }
                return installCommand;
            }
        }
        public RelayCommand UninstallCommand
        {
            get
            {
                if (uninstallCommand == null)
                {
                    uninstallCommand = new RelayCommand(() =>
                    {
                        UninstallExecute();
                    },
                    () => { return UninstallEnabled; });
                }
                return uninstallCommand;
            }
        }
        public RelayCommand ExitCommand
        {
            get
            {
                if (exitCommand == null)
                {
                    exitCommand = new RelayCommand(() =>
                    {
                        ExitExecute();
                    });
                }
                return exitCommand;
            }
        }

        public string InstallTitle
        {
            get { return _wizardModel.InstallTitle; }
        }

        public bool InstallEnabled
        {
            get { return this.installEnabled; }
            set
            {
                // Raises a change on every set, even with the same value, so bindings always
                // re-read it.
                this.installEnabled = value;
                this.OnPropertyChanged("InstallEnabled");
            }
        }

        public bool UninstallEnabled
        {
            get { return this.uninstallEnabled; }
            set
            {
                this.uninstallEnabled = value;
                this.OnPropertyChanged("UninstallEnabled");
            }
        }


        public bool IsThinking
        {
            get { return this.isThinking; }
            set
            {
                // Also read by CanMoveToNextPage, so changing it affects whether Next is enabled
                // once WPF asks the commands again.
                this.isThinking = value;
                this.OnPropertyChanged("IsThinking");
            }
        }

        /// <summary>
        /// Set once in the constructor, where every engine event handler is subscribed on it.
        /// </summary>
        public BootstrapperApplication Bootstrapper
        {
            get;
            private set;
        }

        public WizardModel WizardModel
        {
            get { return _wizardModel; }
        }

        public WizardPageViewModelBase CurrentPage
        {
            get { return _currentPage; }
            private set
            {
                // Only a real change flips IsCurrentPage on the old and new page, so at most one
                // page is marked current.
                if (value != _currentPage)
                {
                    if (null != _currentPage)
                    {
                        _currentPage.IsCurrentPage = false;
                    }

                    _currentPage = value;

                    if (null != _currentPage)
                    {
                        _currentPage.IsCurrentPage = true;
                    }

                    // IsOnLastPage and IsOnInstallPage depend on the current page, so they are
                    // announced with it.
                    this.OnPropertyChanged("CurrentPage");
                    this.OnPropertyChanged("IsOnLastPage");
                    this.OnPropertyChanged("IsOnInstallPage");
                }
            }
        }

        public bool IsOnLastPage
        {
            get
            {
                if (CurrentPageIndex == Pages.Count - 1)
                {
                    // Reading this on the last page also brings the window to the front, so it
                    // needs View to be set.
                    _view.Activate();
                    return true;
                }

                return false;
            }
        }

        public bool IsOnInstallPage
        {
            get
            {
                return CurrentPageIndex == (int)PageScreens.Install;
            }
        }

        public ReadOnlyCollection<WizardPageViewModelBase> Pages
        {
            get
            {
                // Built on first access; the constructor's read of Pages[0] is what normally
                // triggers it.
                if (_pages == null)
                {
                    CreatePages();
                }

                return _pages;
            }
        }

        public Boolean Downgrade
        {
            get { return this.downgrade; }
            set
            {
                if (this.downgrade != value)
                {
                    this.downgrade = value;
                    this.OnPropertyChanged("Downgrade");
                }
            }
        }

        public event EventHandler RequestClose;

        #endregion //Public Interface

        #region Private Methods

        /// <summary>
        /// Create all the pages to show in this wizard.
        /// </summary>
        /// <remarks>
        /// If you want to add/remove steps from this wizard
        /// change this method.
        /// </remarks>
        void CreatePages()
        {
            // PageScreens values are cast and used as indexes into this list, so this order must
            // match them for the routing to land on the intended pages.
            List<WizardPageViewModelBase> pages = new List<WizardPageViewModelBase>();
            pages.Add(new WelcomePageViewModel(this.WizardModel));
            pages.Add(new LicensePageViewModel(this.WizardModel));
            pages.Add(new FacilityPageViewModel(this.WizardModel));
            pages.Add(new DirectoryPageViewModel(this.WizardModel));
            pages.Add(new NetworkPageViewModel(this.WizardModel));
            pages.Add(new ElteToSoftwarePageViewModel(this.WizardModel));
            pages.Add(new PhysicalTherapyPageViewModel(this.WizardModel));
            pages.Add(new ChiroPageViewModel(this.WizardModel));
            pages.Add(new PersonalTrainerPageViewModel(this.WizardModel));
            pages.Add(new NutritionPageViewModel(this.WizardModel));
            pages.Add(new AllPageViewModel(this.WizardModel));
            pages.Add(new TPTFCDSoftwarePageViewModel(this.WizardModel));
            pages.Add(new OBVETRAPageViewModel(this.WizardModel));
            pages.Add(new InstallPageViewModel(this.WizardModel));
            pages.Add(new ProgressPageViewModel(this.WizardModel));
            pages.Add(new FinishPageViewModel(this.WizardModel));

            _pages = new ReadOnlyCollection<WizardPageViewModelBase>(pages);
        }

        int CurrentPageIndex
        {
            get
            {
                // Minus one before any page is set; otherwise the position is looked up in Pages
                // each time it is read.
                if (null == CurrentPage)
                    return -1;

                return Pages.IndexOf(CurrentPage);
            }
        }

        void OnRequestClose()
        {
            // A close request always goes through ExitExecute, so a pending reboot is still
            // offered before shutdown.
            ExitExecute();
        }

        #endregion //Private Methods

        #region INotifyPropertyChanged Members

        public event PropertyChangedEventHandler PropertyChanged;

        void OnPropertyChanged(string propertyName)
        {
            // Copying the handler first means a listener removed between the null check and the
            // call cannot cause a null call.
            PropertyChangedEventHandler h = this.PropertyChanged;
            if (null != h)
            {
                h(this, new PropertyChangedEventArgs(propertyName));
            }
        }

        #endregion //INotifyPropertyChanged Members
    }
}
