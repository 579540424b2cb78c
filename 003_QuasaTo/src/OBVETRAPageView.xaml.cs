/*
 * When the control loads, it decodes the embedded logo into a BitmapImage and shows it in the Logo
 * element.
 */
using System.Reflection;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media.Imaging;

namespace QuasaTo
{
    /// <summary>
    /// Interaction logic for OBVETRAPageView.xaml
    /// </summary>
    public partial class OBVETRAPageView : UserControl
    {
        public OBVETRAPageView()
        {
            InitializeComponent();

            base.Loaded += this.OnLoaded;
        }

        private void OnLoaded(object s, RoutedEventArgs e)
        {
            // The stream stays open only for the decode; OnLoad caching lets it be disposed once
            // EndInit returns.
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
    }
}
