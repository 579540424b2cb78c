/*
 * Gives each wizard page model a reference to the shared WizardModel, a display name and a
 * validity check for subclasses to supply, and property-change notification. It also tracks
 * whether this page is the current one and notifies only when that actually changes.
 */
using System.ComponentModel;

namespace QuasaTo
{
    public abstract class WizardPageViewModelBase : INotifyPropertyChanged
    {
        private bool _isCurrentPage;

        private WizardModel _wizardModel;

        protected WizardPageViewModelBase(WizardModel wizardModel)
        {
            _wizardModel = wizardModel;
        }

        public abstract string DisplayName { get; }

        internal abstract bool IsValid();

        public WizardModel WizardModel
        {
            get
            {
                return _wizardModel;
            }
        }

        // Interface implementation: INotifyPropertyChanged
        public event PropertyChangedEventHandler PropertyChanged;

        /// <summary>
        /// Binding this property lets a view react when the page becomes current or stops being
        /// current.
        /// </summary>
        public bool IsCurrentPage
        {
            get { return this._isCurrentPage; }
            set
            {
                // The early return stops a change notification when the value is unchanged.
                if (value == this._isCurrentPage) return;

                this._isCurrentPage = value;
                this.OnPropertyChanged("IsCurrentPage");
            }
        }

        protected virtual void OnPropertyChanged(string propertyName)
        {
            // Copying the delegate to a local first means a handler removed between the null check
            // and the call cannot cause a NullReferenceException.
            var handler = this.PropertyChanged;
            if (handler != null)
            {
                handler(this, new PropertyChangedEventArgs(propertyName));
            }
        }
    }
}
