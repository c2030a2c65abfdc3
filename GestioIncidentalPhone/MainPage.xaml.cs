/*
 * A login page that remembers the last user name in isolated storage and checks the entered
 * credentials with a remote service asynchronously. On construction it hides the warning text and
 * fills the user box from the saved XML file. When both fields are filled, a button press saves
 * the user name, then starts the service call. The completion handler either shows a message in
 * the warning text block or opens the incidents page with the technician's code, full name and
 * login in the query string. Focusing either field clears the warning.
 */
using System;
using System.Windows;
using Microsoft.Phone.Controls;
using System.IO.IsolatedStorage;
using System.Xml.Serialization;

namespace GestioIncidentalPhone
{
    public partial class MainPage : PhoneApplicationPage
    {
        /// <summary>
        /// Holds the last saved user. It is replaced by the deserialized one when usuari.xml
        /// exists, and its Usuari is overwritten before each save.
        /// </summary>
        private Usuaris _usuari = new Usuaris();

        /// <summary>
        /// Constructor
        /// </summary>
        public MainPage()
        {
            InitializeComponent();
            OcultaMissatgeAvis();
            CarregaUltimAcces();
            
        }

        /// <summary>
        /// If usuari.xml is absent, the text box keeps its default and _usuari stays a new
        /// instance.
        /// </summary>
        private void CarregaUltimAcces()
        {
            using (var store = IsolatedStorageFile.GetUserStoreForApplication())
            {
                if (store.FileExists("usuari.xml"))
                {
                    using (var isoStreamReader = store.OpenFile("usuari.xml", System.IO.FileMode.Open))
                    {
                        
                        XmlSerializer serializer = new XmlSerializer(typeof(Usuaris));
                        _usuari = (Usuaris)serializer.Deserialize(isoStreamReader);
                        txtUsuari.Text = _usuari.Usuari;
                    }
                }                
            }
        }
        private void btnAccedir_Click(object sender, RoutedEventArgs e)
        {
            this.OcultaMissatgeAvis();
            // The waiting message is set before validation; when a field is empty it is replaced
            // by the error message.
            MostraMissatge("Validant usuari, esperi si us plau...");
            if(txtUsuari.Text != "" && txtPassword.Password != "")
            {
                // Saving runs before the check, so the name is remembered even when the
                // credentials are then rejected.
                this.GuardarUsuari();
                this.ComprovarUsuari();
            }
            else
                this.MostraMissatge("Ha d'introduir un usuari i una contrasenya");
        }

        private void GuardarUsuari()
        {
            _usuari.Usuari= txtUsuari.Text;
            using (var isoStore = System.IO.IsolatedStorage.IsolatedStorageFile.GetUserStoreForApplication())
            {
                // The old file is deleted first because FileMode.CreateNew fails when the file
                // already exists.
                if (isoStore.FileExists("usuari.xml"))
                    isoStore.DeleteFile("usuari.xml");
                using (var isoStream = isoStore.OpenFile("usuari.xml", System.IO.FileMode.CreateNew))
                {
                    XmlSerializer serializer = new XmlSerializer(typeof(Usuaris));
                    serializer.Serialize(isoStream, _usuari);
                }
            }
        }

        private void ComprovarUsuari()
        {
            
            GestioIncidentalPhone.incidenciesServei.OServiceClient client = new GestioIncidentalPhone.incidenciesServei.OServiceClient();
            // A new client is made per check, and the result arrives later in ComprovaAccesTecnic.
            client.GetTecnicCompleted += new EventHandler<GestioIncidentalPhone.incidenciesServei.GetTecnicCompletedEventArgs>(ComprovaAccesTecnic);
            client.GetTecnicAsync(this.txtUsuari.Text, this.txtPassword.Password);
        }

        private void ComprovaAccesTecnic(object sender, GestioIncidentalPhone.incidenciesServei.GetTecnicCompletedEventArgs tecnicAct)
        {
            try
            {
                // A failed call brings its error in the event args: it is thrown here so that the
                // catch blocks below show it. On cancellation nothing changes.
                if (tecnicAct.Error != null)
                    throw tecnicAct.Error;
                if (!tecnicAct.Cancelled)
                {
                    // A CodUsuari of 0 marks rejected credentials; any other code counts as a
                    // valid technician, e.g. code 12 with login jo gives
                    // codTecnic=12&NomComplet=...&Login=jo.
                    if (tecnicAct.Result.CodUsuari == 0)
                    {
                        MostraMissatge("Usuari o Password incorrecta");
                    }
                    else
                    {
                        this.OcultaMissatgeAvis();
                        // The values are escaped, so an & or = inside a name stays in its own key.
                        string cadena = string.Format("codTecnic={0}&NomComplet={1}&Login={2}", tecnicAct.Result.CodUsuari, Uri.EscapeDataString(tecnicAct.Result.NomComplet), Uri.EscapeDataString(tecnicAct.Result.Login));
                        base.NavigationService.Navigate(new Uri("/PagInci.xaml?" + cadena, UriKind.Relative));
                    }
                }
            }
            catch (TimeoutException timeout)
            {
                // Only timeout and communication errors are caught; any other error from the call
                // passes out of this handler.
                this.MostraMissatge("Temps excedit en la connexió." + timeout.Message);
            }
            catch (System.ServiceModel.CommunicationException ce)
            {
                this.MostraMissatge("Error en la comunicació." + ce.Message);
            }
        }

        /// <summary>
        /// Both focus handlers clear the warning, so a stale message goes away once the user starts
        /// editing.
        /// </summary>
        private void FocusEnUsuari(object sender, RoutedEventArgs e)
        {
            OcultaMissatgeAvis();
        }

        private void FocusEnPassword(object sender, RoutedEventArgs e)
        {
             OcultaMissatgeAvis();
        }

        private void OcultaMissatgeAvis()
        {
            txbAvis.Text = "";
            txbAvis.Visibility = Visibility.Collapsed;
        }

        private void MostraMissatge(string missatge)
        {
            txbAvis.Text = missatge;
            txbAvis.Visibility = Visibility.Visible;
        }
    }
}
