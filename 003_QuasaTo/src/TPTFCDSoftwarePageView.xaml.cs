/*
 * When the control loads, it decodes the embedded logo resource into a BitmapImage and assigns it
 * to the Logo element.
 */
using System.Reflection;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media.Imaging;

namespace QuasaTo
{
    /// <summary>
    /// Interaction logic for TPTFCDSoftwarePageView.xaml
    /// </summary>
    public partial class TPTFCDSoftwarePageView : UserControl
    {
        public TPTFCDSoftwarePageView()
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
                // OnLoad makes EndInit read the whole stream, so the image stays usable after the
                // using block disposes the stream.
                source.CacheOption = BitmapCacheOption.OnLoad;
                source.EndInit();
                this.Logo.Source = source;
            }
        }
    }
}
