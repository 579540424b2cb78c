/*
 * Code-behind for a page view that, when the control loads, decodes the embedded logo resource
 * into a BitmapImage and assigns it to the Logo element.
 */
using System.Reflection;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media.Imaging;

namespace QuasaTo
{
    /// <summary>
    /// Interaction logic for ElteToSoftwarePageView.xaml
    /// </summary>
    public partial class ElteToSoftwarePageView : UserControl
    {
        public ElteToSoftwarePageView()
        {
            InitializeComponent();

            base.Loaded += this.OnLoaded;
        }

        private void OnLoaded(object s, RoutedEventArgs e)
        {
            // GetManifestResourceStream needs the full namespace-qualified resource name; this
            // name must match how the logo is embedded in the assembly.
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
