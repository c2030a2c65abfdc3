/*
 * Lists the pending incidents of the technician passed in by navigation, shows the selected one's
 * details, and lets the user close or cancel it. Each service call creates its own client and
 * finishes in a completion handler. A load binds the result to the list. A state change clears the
 * cancel reason and reloads the list.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Navigation;
using Microsoft.Phone.Controls;
using System.IO.IsolatedStorage;

namespace GestioIncidentalPhone
{
    public partial class PagInci : PhoneApplicationPage
    {
        private int _codTecnic;

        public PagInci()
        {
            // Named XAML controls stay null until this call returns.
            InitializeComponent();
        }

        /// <summary>
        /// MainPage sends the technician as codTecnic, NomComplet and Login in the query string.
        /// </summary>
        protected override void OnNavigatedTo(NavigationEventArgs e)
        {
            base.OnNavigatedTo(e);
            // The indexer throws if a key is missing, and int.Parse throws on non-numeric text;
            // "codTecnic=7" gives 7.
            _codTecnic = int.Parse(NavigationContext.QueryString["codTecnic"]);
            txtTecnic.Text = NavigationContext.QueryString["NomComplet"] + " (" + NavigationContext.QueryString["Login"] + ")";
            this.CarregaIncidencies();
        }

        private void CarregaIncidencies()
        {
            // The handler is attached before the async call so that its completion is not missed.
            GestioIncidentalPhone.incidenciesServei.OServiceClient client = new GestioIncidentalPhone.incidenciesServei.OServiceClient();
            client.GetIncPendCompleted += MostraIncidencies;
            client.GetIncPendAsync(_codTecnic);
        }

        private void MostraIncidencies(object sender, GestioIncidentalPhone.incidenciesServei.GetIncPendCompletedEventArgs incidencies)
        {
            // On error or cancellation the list keeps what it showed.
            if (!incidencies.Cancelled && incidencies.Error == null)
            {
                lstIncidencies.ItemsSource = incidencies.Result;
            }
        }

        private void lstIncidencies_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            GestioIncidentalPhone.incidenciesServei.Incidencia incidencia = lstIncidencies.SelectedItem as GestioIncidentalPhone.incidenciesServei.Incidencia;
            // When nothing is selected, the three detail boxes are emptied rather than left
            // showing the previous incident.
            txtcod_inci.Text = incidencia == null ? "" : incidencia.CodIncidencia.ToString();
            txttipus.Text = incidencia == null ? "" : incidencia.Sistema;
            txtadreça.Text = incidencia == null ? "" : incidencia.Adreça;
        }

        private void btnSincronitzar_Click(object sender, RoutedEventArgs e)
        {
            this.CarregaIncidencies();
        }

        private void btnTancar_Click(object sender, RoutedEventArgs e)
        {
            // Closing sends an empty cancel reason.
            this.ActualitzaEstat("TANCADA", "");
        }

        private void btnCancel_Click(object sender, RoutedEventArgs e)
        {
            // The typed reason is sent as it stands, even if blank.
            this.ActualitzaEstat("CANCEL·LADA", txtcancel.Text);
        }

        /// <summary>
        /// Changes the selected incident's state in the service, then reloads the list.
        /// </summary>
        private void ActualitzaEstat(string estat, string motiuCancel)
        {
            GestioIncidentalPhone.incidenciesServei.Incidencia incidencia = lstIncidencies.SelectedItem as GestioIncidentalPhone.incidenciesServei.Incidencia;
            // With no selection nothing is sent and no message is shown.
            if (incidencia != null)
            {
                GestioIncidentalPhone.incidenciesServei.OServiceClient client = new GestioIncidentalPhone.incidenciesServei.OServiceClient();
                client.ActEstatIncCompleted += EstatActualitzat;
                client.ActEstatIncAsync(incidencia.CodIncidencia, estat, motiuCancel);
            }
        }

        private void EstatActualitzat(object sender, GestioIncidentalPhone.incidenciesServei.ActEstatIncCompletedEventArgs e)
        {
            // The completion result is not checked, so the box is cleared and the list reloaded
            // even if the update failed.
            txtcancel.Text = "";
            this.CarregaIncidencies();
        }
    }
}
