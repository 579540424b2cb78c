/*
 * Loads the embedded logo when the control loads and lets the user choose an install folder. The
 * folder is read from and written back to the DirectoryPageViewModel set as this control's
 * DataContext, so the view holds no path of its own.
 */
using System;
using System.Reflection;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media.Imaging;

namespace QuasaTo
{
    /// <summary>
    /// Interaction logic for DirectoryPageView.xaml
    /// </summary>
    public partial class DirectoryPageView : UserControl
    {
        public DirectoryPageView()
        {
            InitializeComponent();

            base.Loaded += this.OnLoaded;
        }

        private void OnLoaded(object s, RoutedEventArgs e)
        {
            using (var stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("QuasaTo.Assets.Logo.png"))
            {
                var source = new BitmapImage();
                source.BeginInit();
                source.StreamSource = stream;
                source.CacheOption = BitmapCacheOption.OnLoad;
                source.EndInit();
                this.Logo.Source = source;
            }
        }

        /// <summary>
        /// This is a click handler; it assumes the DataContext has already been set to a
        /// DirectoryPageViewModel.
        /// </summary>
        private void BrowseDirectory_Click(Object o, EventArgs e)
        {
            System.Windows.Forms.FolderBrowserDialog browserDialog = new System.Windows.Forms.FolderBrowserDialog();

            // The hard cast throws InvalidCastException if the DataContext is any other type, and
            // a null DataContext leads to a NullReferenceException on the next line.
            DirectoryPageViewModel viewModel = (DirectoryPageViewModel)this.DataContext;

            browserDialog.SelectedPath = viewModel.InstallFolder;
            // The dialog result is not checked. On cancel, SelectedPath keeps the preset value
            // from the line above, so the folder written back is unchanged.
            browserDialog.ShowDialog();
            viewModel.InstallFolder = browserDialog.SelectedPath;
        }
    }
}
