using System;
using System.IO;
using System.Reflection;
using System.Windows.Controls;
using System.Windows.Media.Imaging;

namespace QuasaTo
{
	/// <summary>
	/// Interaction logic for PhysicalTherapyPageView.xaml
	/// </summary>
	public partial class PhysicalTherapyPageView : UserControl
	{
		public PhysicalTherapyPageView()
		{
			this.InitializeComponent();
			this.Loaded += new System.Windows.RoutedEventHandler(this.OnLoaded);
		}

		/// <summary>
		/// Like the other pages, the logo resource is read fresh each time the page loads.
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
