/*
 * Drives the progress page from Burn bootstrapper events. The constructor subscribes handlers for
 * planning, caching, executing and progress callbacks. During planning it records how many
 * progress phases to expect and the order of packages that will execute. During execution it sets
 * a per-package status message and the overall percentage, forwards progress to a parent engine
 * when embedded, and answers every callback with Cancel once the model's Canceled flag is set.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;

namespace QuasaTo
{
    public class ProgressPageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;
        /// <summary>
        /// Maps each package id planned for execution to its position in execution order; rebuilt
        /// on every plan.
        /// </summary>
        private Dictionary<string, int> executingPackageOrderIndex;
        /// <summary>
        /// Set to 1 for a Layout action and to 2 for any other action.
        /// </summary>
        private int progressPhases;

        public ProgressPageViewModel(WizardModel wizardModel)
            : base(wizardModel)
        {
            this._wizardModel = wizardModel;

            this.executingPackageOrderIndex = new Dictionary<string, int>();

            // The handlers are attached once here, so they react to every plan and apply the
            // engine runs while this page model exists.
            this._wizardModel.PropertyChanged += RootPropertyChanged;
            this._wizardModel.Bootstrapper.ExecuteMsiMessage += ExecuteMsiMessage;
            this._wizardModel.Bootstrapper.ExecuteProgress += this.ApplyExecuteProgress;
            this._wizardModel.Bootstrapper.ExecutePackageBegin += this.ExecutePackageBegin;
            this._wizardModel.Bootstrapper.PlanBegin += this.PlanBegin;          
            this._wizardModel.Bootstrapper.PlanPackageComplete += this.PlanPackageComplete;
            this._wizardModel.Bootstrapper.Progress += this.ApplyProgress;
            this._wizardModel.Bootstrapper.CacheAcquireProgress += this.CacheAcquireProgress;
            this._wizardModel.Bootstrapper.CacheComplete += this.CacheComplete;
        }

        int progress;
        public int Progress
        {
            get { return this.progress; }
            set
            {
                // Raises a notification only on a real change, so repeated identical percentages
                // don't make bound controls refresh.
                if (this.progress != value)
                {
                    this.progress = value;
                    this.OnPropertyChanged("Progress");
                }
            }
        }

        int cacheProgress;
        int executeProgress;
        string message;
        public string Message
        {
            get { return this.message; }
            set
            {
                if (this.message != value)
                {
                    this.message = value;
                    this.OnPropertyChanged("Message");
                }
            }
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

        void RootPropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            // A change of the model's State raises ProgressEnabled so anything bound to that name
            // reads it again.
            if ("State" == e.PropertyName)
            {
                this.OnPropertyChanged("ProgressEnabled");
            }
        }


        void PlanBegin(object sender, PlanBeginEventArgs e)
        {
            // The handlers lock on this instance so the engine's callbacks don't interleave their
            // updates to the shared fields.
            lock (this)
            {
                this.progressPhases = (LaunchAction.Layout == this._wizardModel.PlannedAction) ? 1 : 2;

                // Clearing here stops package ids from an earlier plan from carrying their order
                // indexes into a new one.
                this.executingPackageOrderIndex.Clear();
            }
        }

        void PlanPackageComplete(object sender, PlanPackageCompleteEventArgs e)
        {
            // Packages with no execute action are left out, so the indexes count only packages
            // that will actually run.
            if (ActionState.None != e.Execute)
            {
                lock (this)
                {
                    // The current count becomes the next index: the first executing package gets
                    // 0, the second 1. Add throws if the same id is reported twice in one plan.
                    this.executingPackageOrderIndex.Add(e.PackageId, this.executingPackageOrderIndex.Count);
                }
            }
        }

        /// <summary>
        /// Picks the status text from the package id, so "MakerFM" shows "Installing Fitness Maker
        /// V3 ..."; any id not listed falls back to the generic text.
        /// </summary>
        void ExecutePackageBegin(object sender, ExecutePackageBeginEventArgs e)
        {
            // Displayed to the user
            switch (e.PackageId)
            {
                case "Expro":
                    this.Message = "Installing Exercise Pro V6 ...";
                    break;
                case "Expert":
                    this.Message = "Installing Exercise Expert V6 ...";
                    break;
                case "OBVETRAExercise":
                    this.Message = "Installing Total PT Fitness Exercise V6 ...";
                    break;
                case "MakerPlus":
                    this.Message = "Installing Nutrition Maker Plus V3 ...";
                    break;
                case "MakerFocus":
                    this.Message = "Installing Nutrition Maker Focus V3 ...";
                    break;
                case "MakerPro":
                    this.Message = "Installing Fitness Maker Professional V3 ...";
                    break;
                case "MakerNM":
                    this.Message = "Installing Nutrition Maker V3 ...";
                    break;
                case "MakerFM":
                    this.Message = "Installing Fitness Maker V3 ...";
                    break;
                case "MakerDesktop":
                    this.Message = "Installing Nutrition Maker Desktop V3 ...";
                    break;
                case "OBVETRAAssessment":
                    this.Message = "Installing Total PT Fitness Assessment V3 ...";
                    break;
                case "OBVETRANutrition":
                    this.Message = "Installing Total PT Fitness Nutrition V3 ...";
                    break;
                case "OBVETRABoth":
                    this.Message = "Installing Total PT Fitness Assessment/Nutrition V3 ...";
                    break;
                case "OBVETRAOffice":
                    this.Message = "Installing Total PT Fitness Office ...";
                    break;
                case "Manage":
                    this.Message = "Installing Management Maker ...";
                    break;
                case "ErgoPro":
                    this.Message = "Installing Ergo Pro ...";
                    break;
                default:
                    this.Message = "Installing ...";
                    break;
            }

            // Returning Cancel from the callback is how a cancel request set on the model reaches
            // the engine before the package starts.
            e.Result = (this._wizardModel.Canceled) ? Result.Cancel : Result.Ok;
        }

        void ExecuteMsiMessage(object sender, ExecuteMsiMessageEventArgs e)
        {
            lock (this)
            {
                // Answers MSI messages with Cancel once the user has canceled, so the running
                // package can stop.
                e.Result = (this._wizardModel.Canceled) ? Result.Cancel : Result.Ok;
            }
        }

        void ApplyProgress(object sender, ProgressEventArgs e)
        {
            lock (this)
            {
                e.Result = (this._wizardModel.Canceled) ? Result.Cancel : Result.Ok;
            }
        }

        void CacheAcquireProgress(object sender, CacheAcquireProgressEventArgs e)
        {
            lock (this)
            {
                e.Result = (this._wizardModel.Canceled) ? Result.Cancel : Result.Ok;
            }
        }

        void CacheComplete(object sender, CacheCompleteEventArgs e)
        {
            lock (this)
            {
            }
        }
        
        void ApplyExecuteProgress(object sender, ExecuteProgressEventArgs e)
        {
            lock (this)
            {
                // OverallPercentage covers the whole execute phase rather than the current
                // package; with 65 reported, Progress becomes 65.
                this.executeProgress = e.OverallPercentage;
                this.Progress = e.OverallPercentage;

                // When this bootstrapper runs embedded in another one, progress also goes to the
                // parent: package percentage 40 and overall 65 are sent as (40, 65).
                if (this._wizardModel.Bootstrapper.Command.Display == Display.Embedded)
                {
                    this._wizardModel.Bootstrapper.Engine.SendEmbeddedProgress(e.ProgressPercentage, this.Progress);
                }                    

                e.Result = (this._wizardModel.Canceled) ? Result.Cancel : Result.Ok;
            }
        }
    }
}
