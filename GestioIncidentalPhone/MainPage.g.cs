namespace GestioIncidentalPhone {
    public partial class MainPage : Microsoft.Phone.Controls.PhoneApplicationPage {
        internal System.Windows.Controls.Grid LayoutRoot;
        internal System.Windows.Controls.StackPanel TitlePanel;
        internal System.Windows.Controls.TextBlock PageTitle;
        internal System.Windows.Controls.Grid ContentPanel;
        internal System.Windows.Controls.TextBox txtUsuari;
        internal System.Windows.Controls.PasswordBox txtPassword;
        internal System.Windows.Controls.Button btnAccedir;
        internal System.Windows.Controls.TextBlock txbAvis;
        private bool _contentLoaded;
        /// <summary>
        /// InitializeComponent
        /// </summary>
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public void InitializeComponent() {
            if (_contentLoaded) {
                return;
            }
            _contentLoaded = true;
            System.Windows.Application.LoadComponent(this, new System.Uri("/GestioIncidentalPhone;component/MainPage.xaml", System.UriKind.Relative));
            this.LayoutRoot = ((System.Windows.Controls.Grid)(this.FindName("LayoutRoot")));
            this.TitlePanel = ((System.Windows.Controls.StackPanel)(this.FindName("TitlePanel")));
            this.PageTitle = ((System.Windows.Controls.TextBlock)(this.FindName("PageTitle")));
            this.ContentPanel = ((System.Windows.Controls.Grid)(this.FindName("ContentPanel")));
            this.txtUsuari = ((System.Windows.Controls.TextBox)(this.FindName("txtUsuari")));
            this.txtPassword = ((System.Windows.Controls.PasswordBox)(this.FindName("txtPassword")));
            this.btnAccedir = ((System.Windows.Controls.Button)(this.FindName("btnAccedir")));
            this.txbAvis = ((System.Windows.Controls.TextBlock)(this.FindName("txbAvis")));
        }
    }
}
