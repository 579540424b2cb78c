/*
 * Loads the logo image from an embedded resource once the control is loaded and shows it in the
 * Logo element.
 */
using System.Reflection;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media.Imaging;

namespace QuasaTo
{
	public partial class ProgressPageView : UserControl
	{
        public ProgressPageView()
        {
            this.InitializeComponent();
            this.Loaded += this.OnLoaded;
        }

        private void OnLoaded(object s, RoutedEventArgs e)
        {
            using (var stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("QuasaTo.Assets.Logo.png"))
            {
                var logo = new BitmapImage();
                logo.BeginInit();
                logo.StreamSource = stream;
                // OnLoad makes EndInit read the whole stream, so the image stays usable after the
                // using block disposes the stream.
                logo.CacheOption = BitmapCacheOption.OnLoad;
                logo.EndInit();
                Logo.Source = logo;
            }
        }
	}
}
