namespace GestioIncidentalPhone {
    public partial class PagInci : Microsoft.Phone.Controls.PhoneApplicationPage {
        internal System.Windows.Controls.Grid LayoutRoot;
        internal System.Windows.Controls.TextBlock txtTecnic;
        internal System.Windows.Controls.TextBlock txttitol;
        internal System.Windows.Controls.ListBox lstIncidencies;
        internal System.Windows.Controls.TextBlock txtcod_inci;
        internal System.Windows.Controls.TextBlock txttipus;
        internal System.Windows.Controls.TextBlock txtadreça;
        internal System.Windows.Controls.Button btnSincronitzar;
        internal System.Windows.Controls.Button btnTancar;
        internal System.Windows.Controls.StackPanel stackCancel;
        internal System.Windows.Controls.TextBlock txttitolcancel;
        internal System.Windows.Controls.TextBox txtcancel;
        internal System.Windows.Controls.Button btnCancel;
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
            System.Windows.Application.LoadComponent(this, new System.Uri("/GestioIncidentalPhone;component/PagInci.xaml", System.UriKind.Relative));
            this.LayoutRoot = ((System.Windows.Controls.Grid)(this.FindName("LayoutRoot")));
            this.txtTecnic = ((System.Windows.Controls.TextBlock)(this.FindName("txtTecnic")));
            this.txttitol = ((System.Windows.Controls.TextBlock)(this.FindName("txttitol")));
            this.lstIncidencies = ((System.Windows.Controls.ListBox)(this.FindName("lstIncidencies")));
            this.txtcod_inci = ((System.Windows.Controls.TextBlock)(this.FindName("txtcod_inci")));
            this.txttipus = ((System.Windows.Controls.TextBlock)(this.FindName("txttipus")));
            this.txtadreça = ((System.Windows.Controls.TextBlock)(this.FindName("txtadreça")));
            this.btnSincronitzar = ((System.Windows.Controls.Button)(this.FindName("btnSincronitzar")));
            this.btnTancar = ((System.Windows.Controls.Button)(this.FindName("btnTancar")));
            this.stackCancel = ((System.Windows.Controls.StackPanel)(this.FindName("stackCancel")));
            this.txttitolcancel = ((System.Windows.Controls.TextBlock)(this.FindName("txttitolcancel")));
            this.txtcancel = ((System.Windows.Controls.TextBox)(this.FindName("txtcancel")));
            this.btnCancel = ((System.Windows.Controls.Button)(this.FindName("btnCancel")));
        }
    }
}
