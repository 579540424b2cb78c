using System;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Threading;
using System.Windows.Controls;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;

namespace QuasaTo
{
    public class QuasaTo : BootstrapperApplication
    {
        public static WizardWindow View;

        #region Protected Methods

        protected override void Run()
        {
            // The first log line from the custom UI, which marks in the Burn log where the UI took
            // over.
            Engine.Log(LogLevel.Verbose, "Launching custom ElteTo Bootstrapper UX");

            BootstrapperDispatcher = Dispatcher.CurrentDispatcher;
            WizardViewModel viewModel = new WizardViewModel(this);
            // Detect is only started here, before the window exists; its results arrive later
            // through engine callbacks.
            viewModel.Bootstrapper.Engine.Detect();

            View = new WizardWindow();
            viewModel.View = View;
            View.DataContext = viewModel;
            View.Closing += viewModel.MainWindow_Closing;

            // Closed event handler needed to close UI thread after it has been opened.
            EventHandler closeHandler = delegate { BootstrapperDispatcher.InvokeShutdown(); };
            View.Closed += closeHandler;
            // A silent or embedded run shows no window; ApplyComplete ends it.
            if (Command.Display == Display.Full || Command.Display == Display.Passive)
            {
                View.Show();
            }
            viewModel.WizardModel.ViewWindowHandle = new WindowInteropHelper(View).Handle;

            // This blocks until the dispatcher is shut down, then hands the engine the result:
            // the failure of the plan or apply, else a user cancel before anything was applied.
            Dispatcher.Run();
            WizardModel result = viewModel.WizardModel;
            if (!Hresult.Succeeded(result.Result))
            {
                Engine.Quit(result.Result);
            }
            else if (result.Canceled && result.State != InstallationState.Applied)
            {
                Engine.Quit((int)global::QuasaTo.Error.UserCancelled);
            }
            else
            {
                Engine.Quit(0);
            }

        }

        public static Dispatcher BootstrapperDispatcher { get; private set; }

        #endregion
    }
}
