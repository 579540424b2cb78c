/*
 * Once the control has loaded, it decodes the embedded logo resource into a BitmapImage and shows
 * it in the Logo element.
 */
using System.Reflection;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media.Imaging;

namespace QuasaTo
{
    /// <summary>
    /// Interaction logic for ChiroPageView.xaml
    /// </summary>
    public partial class ChiroPageView : UserControl
    {
        public ChiroPageView()
        {
            InitializeComponent();

            // Because the image is set in the Loaded handler, it is rebuilt each time the control
            // is loaded into a visual tree.
            base.Loaded += this.OnLoaded;
        }

        private void OnLoaded(object s, RoutedEventArgs e)
        {
            using (var stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("QuasaTo.Assets.Logo.png"))
            {
                var source = new BitmapImage();
                source.BeginInit();
                source.StreamSource = stream;
                // With OnLoad caching, EndInit decodes the whole stream at once, so the using
                // block can dispose the stream right after.
                source.CacheOption = BitmapCacheOption.OnLoad;
                source.EndInit();
                this.Logo.Source = source;
            }
        }
    }
}
