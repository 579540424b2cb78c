/*
 * Loads the side logo from an embedded resource once the control is loaded and shows it in the
 * LogoSide element.
 */
using System.Reflection;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media.Imaging;

namespace QuasaTo
{
    public partial class WelcomePageView : UserControl
    {
        public WelcomePageView()
        {
            this.InitializeComponent();
            this.Loaded += this.OnLoaded;
        }

        private void OnLoaded(object s, RoutedEventArgs e)
        {
            using (var stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("QuasaTo.Assets.LogoSide.png"))
            {
                BitmapImage logo = new BitmapImage();
                logo.BeginInit();
                logo.StreamSource = stream;
                // OnLoad decodes the whole stream during EndInit, so the bitmap still works after
                // the using block disposes the stream.
                logo.CacheOption = BitmapCacheOption.OnLoad;
                logo.EndInit();
                LogoSide.Source = logo;
            }
        }
    }
}
