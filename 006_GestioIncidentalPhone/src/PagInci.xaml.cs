using System.Windows;
using System.Windows.Controls;
using Microsoft.Phone.Controls;
using System.IO.IsolatedStorage;

namespace GestioIncidentalPhone
{
    public partial class PagInci : PhoneApplicationPage
    {
        public PagInci()
        {
            // Named XAML controls stay null until this call returns.
            InitializeComponent();
        }
    }
}
