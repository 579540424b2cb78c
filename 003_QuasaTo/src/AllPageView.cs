using System.Reflection;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media.Imaging;
using System.Windows.Threading;

namespace QuasaTo
{
    /// <summary>
    /// Interaction logic for AllPageView.xaml
    /// </summary>
    public partial class AllPageView : UserControl
    {
        public AllPageView()
        {
            InitializeComponent();

            // The logo is loaded on Loaded rather than in the constructor, so it is read again
            // each time the page is shown.
            base.Loaded += this.OnLoaded;
        }

        private void OnLoaded(object s, RoutedEventArgs e)
        {
            using (var stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("QuasaTo.Assets.Logo.png"))
            {
                // The stream is disposed when the using block ends, so OnLoad caching reads it
                // fully before then.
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
