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
		        var temp = new BitmapImage();
		        temp.BeginInit();
		        temp.StreamSource = stream;
		        // Set to OnLoad so that we can close the stream below
		        temp.CacheOption = BitmapCacheOption.OnLoad;
		        temp.EndInit();
		        this.Logo.Source = temp;
		    }
		}
	}
}
