/*
 * These tests call the Incidencies class directly in the test process, with no SOAP in between.
 * Each test first creates its own technician, lighting system and incidents through Dades, then
 * checks both the service's return values and the database columns behind them. The state strings
 * are the ones the service compares against: "PENDENT", "TANCADA" and "CANCEL·LADA".
 */
using System.Globalization;

namespace ServeiWeb.Tests;

public class IncidenciesTests
{
    /// <summary>
    /// xUnit builds a new instance of the test class for each test, so each test also gets its own
    /// service object.
    /// </summary>
    private readonly Incidencies _servei = new Incidencies();

    [Fact]
    public void GetTecnic_torna_el_tecnic_amb_la_clau_correcta()
    {
        string login = Dades.Unic("tec");
        int cod = Dades.Usuari(login, "clau1", 3);

        Usuari tecnic = _servei.GetTecnic(login, "clau1");

        Assert.Equal(cod, tecnic.CodUsuari);
        Assert.Equal(login, tecnic.Login);
        // The full name is "Nom", the fixed first name from Dades.Usuari, followed by the login
        // stored as the surname.
        Assert.Equal("Nom " + login, tecnic.NomComplet);
    }

    [Fact]
    public void GetTecnic_refusa_una_clau_erronia_i_qui_no_es_tecnic()
    {
        string tecnic = Dades.Unic("tec"), oficinista = Dades.Unic("ofi");
        Dades.Usuari(tecnic, "clau1", 3);
        Dades.Usuari(oficinista, "clau1", 2);

        foreach (var usuari in new[] { _servei.GetTecnic(tecnic, "altra"), _servei.GetTecnic(oficinista, "clau1") })
        {
            // A refusal gives an empty Usuari, not null: a wrong password and a profile other than
            // 3 look the same to the caller.
            Assert.Equal(0, usuari.CodUsuari);
            Assert.Equal("", usuari.Login);
            Assert.Equal("", usuari.NomComplet);
        }
    }

    [Fact]
    public void GetIncPend_llista_nomes_les_pendents_del_tecnic()
    {
        int tecnic = Dades.Usuari(Dades.Unic("tec"), "c", 3), altre = Dades.Usuari(Dades.Unic("tec"), "c", 3);
        string nomSistema = Dades.Unic("Sistema ");
        int sistema = Dades.Sistema(nomSistema);
        int primera = Dades.Incidencia(tecnic, sistema, "Carrer Major 1");
        int segona = Dades.Incidencia(tecnic, sistema, "Plaça Nova 2");
        Dades.Incidencia(tecnic, sistema, "Carrer Tancat 3", "TANCADA");
        // A cancelled incident must be left out just as a closed one is.
        Dades.Incidencia(tecnic, sistema, "Carrer Cancel·lat 4", "CANCEL·LADA");
        Dades.Incidencia(altre, sistema, "Carrer d'un altre 5");

        // The list is sorted here because the service's order is not part of what is checked.
        var pendents = _servei.GetIncPend(tecnic).OrderBy(i => i.CodIncidencia).ToList();

        Assert.Equal(new[] { primera, segona }, pendents.Select(i => i.CodIncidencia));
        Assert.All(pendents, i => Assert.Equal(nomSistema, i.Sistema));
        Assert.Equal(new[] { "Carrer Major 1", "Plaça Nova 2" }, pendents.Select(i => i.Adreça));
    }

    [Fact]
    public void ActEstatInc_tanca_la_incidencia_amb_el_login_del_tecnic()
    {
        string login = Dades.Unic("tec");
        int inc = Dades.Incidencia(Dades.Usuari(login, "c", 3), Dades.Sistema(Dades.Unic("S")), "Carrer 1");

        // A server with a day-first culture stores the same day.
        var cultura = CultureInfo.CurrentCulture;
        // Under ca-ES a date is written day first. If the service wrote the day as text in the
        // current culture and it were read back month first, the stored day would differ from
        // today whenever day and month differ.
        CultureInfo.CurrentCulture = new CultureInfo("ca-ES");
        try
        {
            // The culture is restored in the finally because CurrentCulture is kept per thread and
            // would otherwise leak into later tests.
            Assert.True(_servei.ActEstatInc(inc, "TANCADA"));
        }
        finally { CultureInfo.CurrentCulture = cultura; }

        Assert.Equal("TANCADA", Dades.Camp(inc, "estat"));
        // The stored value must equal DateTime.Today, so it has no time of day.
        Assert.Equal(DateTime.Today, Dades.Camp(inc, "data_tancament"));
        Assert.Equal(login, Dades.Camp(inc, "usuari_tancament"));
        // Closing must not fill any cancel column.
        Assert.Equal(DBNull.Value, Dades.Camp(inc, "data_cancel"));
    }

    [Fact]
    public void ActEstatInc_cancella_la_incidencia_amb_el_motiu()
    {
        string login = Dades.Unic("tec");
        int inc = Dades.Incidencia(Dades.Usuari(login, "c", 3), Dades.Sistema(Dades.Unic("S")), "Carrer 1");

        Assert.True(_servei.ActEstatInc(inc, "CANCEL·LADA", "El fanal ja funciona"));

        Assert.Equal("CANCEL·LADA", Dades.Camp(inc, "estat"));
        Assert.Equal(DateTime.Today, Dades.Camp(inc, "data_cancel"));
        Assert.Equal("El fanal ja funciona", Dades.Camp(inc, "observacions_cancel"));
        Assert.Equal(login, Dades.Camp(inc, "usuari_cancel"));
        // The technician is read back from the row, and after the cancel they have nothing
        // pending.
        Assert.Empty(_servei.GetIncPend(Convert.ToInt32(Dades.Camp(inc, "codTecnic"))));
    }

    [Fact]
    public void ActEstatInc_refusa_un_estat_desconegut_sense_perdre_connexions()
    {
        string login = Dades.Unic("tec");
        int inc = Dades.Incidencia(Dades.Usuari(login, "c", 3), Dades.Sistema(Dades.Unic("S")), "Carrer 1");

        // Each refused update must give its connection back: the pool holds 100.
        for (int i = 0; i < 101; i++)
            Assert.False(_servei.ActEstatInc(inc, "PENDENT"));

        // The refusals changed nothing, and a valid update still gets a connection.
        Assert.True(_servei.ActEstatInc(inc, "TANCADA"));
        Assert.Equal("TANCADA", Dades.Camp(inc, "estat"));
    }

    [Fact]
    public void ExisteixConnexioServWeb_respon_que_si()
    {
        Assert.True(_servei.ExisteixConnexioServWeb());
    }
}
