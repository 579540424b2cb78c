/*
 * Code-behind for the network page. When the control loads it shows the embedded logo, and its
 * browse handler lets the user pick the server's expro4.mdb file in a Windows Forms file dialog,
 * then hands the folder containing that file to the NetworkPageViewModel in the DataContext. Both
 * System.Windows.Controls and System.Windows.Forms are imported, so UserControl has to be fully
 * qualified.
 */
using System;
using System.IO;
using System.Reflection;
using System.Windows.Controls;
using System.Windows.Media.Imaging;
using System.Windows.Forms;

namespace QuasaTo
{
	/// <summary>
	/// Interaction logic for NetworkPageView.xaml
	/// </summary>
	public partial class NetworkPageView : System.Windows.Controls.UserControl
	{
		public NetworkPageView()
		{
			this.InitializeComponent();
			this.Loaded += new System.Windows.RoutedEventHandler(this.OnLoaded);
		}

        private void BrowseDirectory_Click(Object o, EventArgs e)
        {
            OpenFileDialog openFileDialog = new OpenFileDialog();
            // The handler expects a NetworkPageViewModel as its DataContext; the cast throws for
            // any other type.
            NetworkPageViewModel viewModel = (NetworkPageViewModel)this.DataContext;

            openFileDialog.CheckFileExists = true;
            openFileDialog.CheckPathExists = true;
            openFileDialog.DefaultExt = ".mdb";
            // The dialog opens on the folder the view model already holds, which is empty until a
            // folder has been picked.
            openFileDialog.FileName = viewModel.NetworkFolder;
            openFileDialog.Filter = "Database File expro4.mdb|expro4.mdb";
            openFileDialog.Title = "Select the folder that contains the expro4.mdb file on the server.";
            // The filter lists only files named expro4.mdb. For such a path, dropping the last 11
            // characters removes the 10-character file name and the backslash before it, so
            // D:\Share\expro4.mdb becomes D:\Share. Cancelling the dialog leaves the folder
            // unchanged.
            if (openFileDialog.ShowDialog() == DialogResult.OK)
            {
                // Strip the expro4.mdb portion off the end of it
                viewModel.NetworkFolder = openFileDialog.FileName.Substring(0, openFileDialog.FileName.Length - 11);
            }
        }

		/// <summary>
		/// Runs on every Loaded event and rebuilds the image from the embedded resource each time.
		/// </summary>
		private void OnLoaded(Object s, System.Windows.RoutedEventArgs e)
		{
		    // Load the logo
		    using (Stream stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("QuasaTo.Assets.Logo.png"))
		    {
		        var logo = new BitmapImage();
		        logo.BeginInit();
		        logo.StreamSource = stream;
		        // Set to OnLoad so that we can close the stream below
		        logo.CacheOption = BitmapCacheOption.OnLoad;
		        logo.EndInit();
		        this.Logo.Source = logo;
		    }
		}
	}
}
