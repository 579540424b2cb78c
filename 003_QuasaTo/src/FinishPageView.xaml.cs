using System;
using System.IO;
using System.Reflection;
using System.Windows.Controls;
using System.Windows.Media.Imaging;

namespace QuasaTo
{
	/// <summary>
	/// Interaction logic for FinishPageView.xaml
	/// </summary>
	public partial class FinishPageView : UserControl
	{
		public FinishPageView()
		{
			this.InitializeComponent();
			this.Loaded += new System.Windows.RoutedEventHandler(this.OnLoaded);
		}

		/// <summary>
		/// The side logo is a different resource from the top logo used on the other pages.
		/// </summary>
		private void OnLoaded(Object s, System.Windows.RoutedEventArgs e)
		{
		    // Load the logo
		    using (Stream stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("QuasaTo.Assets.LogoSide.png"))
		    {
		        var logo = new BitmapImage();
		        logo.BeginInit();
		        logo.StreamSource = stream;
		        // Set to OnLoad so that we can close the stream below
		        logo.CacheOption = BitmapCacheOption.OnLoad;
		        logo.EndInit();
		        this.LogoSide.Source = logo;
		    }
		}
	}
}
