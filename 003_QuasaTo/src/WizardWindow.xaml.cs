/*
 * Wizard dialog whose Result comes from the WizardViewModel in DataContext; a close request sets
 * DialogResult true only when that result is non-null.
 */
namespace QuasaTo
{
    using System;
    using System.Windows;

    /// <summary>
    /// Interaction logic for WizardWindow.xaml
    /// </summary>
    public partial class WizardWindow : Window
    {
        public WizardWindow()
        {
            InitializeComponent();
        }

        public WizardModel Result
        {
            get
            {
                // The cast throws if DataContext holds another type.
                var model = (WizardViewModel)this.DataContext;
                return model.WizardModel;
            }
        }
        private void OnViewModelRequestClose(object sender, EventArgs e)
        {
            this.DialogResult = this.Result != null;
        }
    }
}
