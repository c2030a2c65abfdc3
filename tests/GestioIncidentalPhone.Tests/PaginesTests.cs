/*
 * These tests drive the phone app's pages through Telefon, so every request reaches the real
 * service host, and they read the database back through Dades. Each test builds its own technician
 * with a login from Dades.Unic, so the lists and states it checks hold only its own rows. A
 * password of "c" or "clau1" is stored hashed by Dades.Usuari, and the page must send the same
 * plain text to get in. Setting SelectedIndex or calling PerformClick runs the page's own handlers
 * synchronously, so the asserts that follow already see their effect.
 */
using System.Windows.Controls;
using ServeiWeb.Tests;
using Incidencia = GestioIncidentalPhone.incidenciesServei.Incidencia;

namespace GestioIncidentalPhone.Tests;

public class PaginesTests
{
    [Fact]
    public void Acces_demana_usuari_i_contrasenya_i_refusa_una_clau_erronia()
    {
        string login = Dades.Unic("tec");
        Dades.Usuari(login, "clau1", 3);
        var app = Telefon.Engega();

        // Empty fields are refused before any service call, with their own message.
        app.Entra("", "");
        Assert.Equal("Ha d'introduir un usuari i una contrasenya", app.Control<TextBlock>("txbAvis").Text);

        app.Entra(login, "altra");
        Assert.Equal("Usuari o Password incorrecta", app.Control<TextBlock>("txbAvis").Text);
        // A refused login leaves the app on MainPage instead of navigating.
        Assert.IsType<MainPage>(app.Pagina());

        // With no service to answer, the failure is shown instead of the waiting message.
        string servei = Environment.GetEnvironmentVariable("SERVEIWEB_URL");
        // The address is swapped only around this one login, and the finally puts the real one
        // back. Otherwise every later test in the process, which runs one at a time, would lose
        // the host.
        Environment.SetEnvironmentVariable("SERVEIWEB_URL", "http://127.0.0.1:9/Incidencies.svc");
        try
        {
            app.Entra(login, "clau1");
        }
        finally { Environment.SetEnvironmentVariable("SERVEIWEB_URL", servei); }
        // The assert relies on the failed call having finished and written its message by the time
        // Entra returns.
        Assert.StartsWith("Error en la comunicació.", app.Control<TextBlock>("txbAvis").Text);
        Assert.IsType<MainPage>(app.Pagina());
    }

    [Fact]
    public void Acces_correcte_obre_les_incidencies_del_tecnic_i_recorda_l_usuari()
    {
        string login = Dades.Unic("tec");
        Dades.Usuari(login, "clau1", 3);
        var app = Telefon.Engega();

        app.Entra(login, "clau1");

        Assert.IsType<PagInci>(app.Pagina());
        // Dades.Usuari stores "Nom" as the first name and the login as the surname, so the full
        // name reads "Nom <login>", followed by the login in brackets.
        Assert.Equal("Nom " + login + " (" + login + ")", app.Control<TextBlock>("txtTecnic").Text);
        // A second, fresh App shows the last login already typed, so the login is kept between
        // launches.
        Assert.Equal(login, Telefon.Engega().Control<TextBox>("txtUsuari").Text);
    }

    [Fact]
    public void Incidencies_llista_les_pendents_del_tecnic_i_mostra_la_seleccionada()
    {
        string login = Dades.Unic("tec"), sistema = Dades.Unic("Sistema ");
        int tecnic = Dades.Usuari(login, "c", 3), codSistema = Dades.Sistema(sistema);
        int primera = Dades.Incidencia(tecnic, codSistema, "Carrer Major 1");
        int segona = Dades.Incidencia(tecnic, codSistema, "Plaça Nova 2");
        // The closed incident and another technician's pending one are both made only so that
        // their absence from the list can be checked.
        Dades.Incidencia(tecnic, codSistema, "Carrer Tancat 3", "TANCADA");
        Dades.Incidencia(Dades.Usuari(Dades.Unic("tec"), "c", 3), codSistema, "Carrer d'un altre 4");
        var app = Telefon.Engega();
        app.Entra(login, "c");

        var llista = app.Control<ListBox>("lstIncidencies");
        // The items are sorted first because the test does not rely on the order the service
        // returns.
        Assert.Equal(new[] { primera, segona }, llista.Items.Cast<Incidencia>().Select(i => i.CodIncidencia).Order());

        // The index is looked up because the list order is not fixed. Selecting it is what fills
        // the detail text blocks checked below.
        llista.SelectedIndex = llista.Items.Cast<Incidencia>().ToList().FindIndex(i => i.CodIncidencia == segona);
        Assert.Equal(segona.ToString(), app.Control<TextBlock>("txtcod_inci").Text);
        Assert.Equal(sistema, app.Control<TextBlock>("txttipus").Text);
        Assert.Equal("Plaça Nova 2", app.Control<TextBlock>("txtadreça").Text);
    }

    [Fact]
    public void Incidencies_es_tanquen_i_es_cancellen_amb_motiu()
    {
        string login = Dades.Unic("tec");
        int tecnic = Dades.Usuari(login, "c", 3), codSistema = Dades.Sistema(Dades.Unic("S"));
        int tancar = Dades.Incidencia(tecnic, codSistema, "Carrer 1");
        int cancellar = Dades.Incidencia(tecnic, codSistema, "Carrer 2");
        var app = Telefon.Engega();
        app.Entra(login, "c");
        var llista = app.Control<ListBox>("lstIncidencies");

        llista.SelectedIndex = llista.Items.Cast<Incidencia>().ToList().FindIndex(i => i.CodIncidencia == tancar);
        app.Control<Button>("btnTancar").PerformClick();
        Assert.Equal("TANCADA", Dades.Camp(tancar, "estat"));
        Assert.Equal(login, Dades.Camp(tancar, "usuari_tancament"));
        // The same ListBox object is read again, so closing refreshed its items in place to leave
        // only the other incident.
        Assert.Equal(new[] { cancellar }, llista.Items.Cast<Incidencia>().Select(i => i.CodIncidencia));

        // After the close, index 0 is the only incident left, the one to cancel.
        llista.SelectedIndex = 0;
        app.Control<TextBox>("txtcancel").Text = "El fanal ja funciona";
        app.Control<Button>("btnCancel").PerformClick();
        Assert.Equal("CANCEL·LADA", Dades.Camp(cancellar, "estat"));
        Assert.Equal("El fanal ja funciona", Dades.Camp(cancellar, "observacions_cancel"));
        Assert.Empty(llista.Items);
    }
}
