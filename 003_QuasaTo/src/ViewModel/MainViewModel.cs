/*
 * MVVM Light view model with no state, served through the view model locator.
 */
using GalaSoft.MvvmLight;

namespace QuasaTo.ViewModel
{
    public class MainViewModel : ViewModelBase
    {
        public MainViewModel()
        {
            
        }
    }
}
