using System.Windows.Controls;

namespace QuasaTo
{
    /// <summary>
    ///     Interaction logic for WizardView.xaml
    /// </summary>
    public partial class WizardView : UserControl
    {
        public WizardView()
        {
            // Loads the XAML markup; without this call the view stays empty.
            InitializeComponent();
        }
    }
}
