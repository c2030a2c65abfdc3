/*
 * These helpers insert and read rows straight in the database that the service uses. Each call to
 * Sql opens its own Connexio and closes it in the finally, even when the command throws. The SQL
 * is written with PostgreSQL's now() and returning, which the SqlClient stub's Translate leaves
 * untouched.
 */
using System.Data.SqlClient;
using System.Security.Cryptography;
using ServeiWeb;

namespace ServeiWeb.Tests;

/// <summary>Rows that each test makes for itself in the started database, with names no other test uses.</summary>
static class Dades
{
    /// <summary>
    /// Gives ExecuteScalar's result: the first column of the first row, such as the id a returning
    /// clause yields.
    /// </summary>
    public static object Sql(string sql, params SqlParameter[] parametres)
    {
        var connexio = new Connexio();
        connexio.ObrirConnexio();
        try
        {
            var cmd = new SqlCommand(sql, connexio.ConnexioAct);
            cmd.Parameters.AddRange(parametres);
            return cmd.ExecuteScalar();
        }
        finally { connexio.Tancar(); }
    }

    /// <summary>
    /// A prefix plus the first ten hex digits of a new Guid. For example, "tec" gives a
    /// 13-character login.
    /// </summary>
    public static string Unic(string prefix) => prefix + Guid.NewGuid().ToString("N")[..10];

    public static int Usuari(string login, string clau, int perfil)
    {
        // The login is stored as both surname and dni, so those columns stay unique across tests
        // too.
        int cod = Convert.ToInt32(Sql("insert into Usuaris (nom, cognoms, dni, data_alta, tlf, login, password) " +
                                      "values ('Nom', @login, @login, now(), '930000000', @login, @clau) returning codUsuari",
                                      new SqlParameter("@login", login), new SqlParameter("@clau", Xifra(clau))));
        // The profile number is given by the caller: the tests use 3 for a technician and 2 for an
        // office worker.
        Sql("insert into UsuariPerfil values (@cod, @perfil)", new SqlParameter("@cod", cod), new SqlParameter("@perfil", perfil));
        return cod;
    }

    /// <summary>The password as the desktop program stores it: "salt:hash", PBKDF2-SHA256, in Base64.</summary>
    public static string Xifra(string clau)
    {
        byte[] salt = RandomNumberGenerator.GetBytes(16);
        // A 16-byte salt is 24 Base64 characters and a 32-byte hash is 44, so the stored text is
        // 69 characters including the colon.
        return Convert.ToBase64String(salt) + ":" + Convert.ToBase64String(Rfc2898DeriveBytes.Pbkdf2(clau, salt, 100000, HashAlgorithmName.SHA256, 32));
    }

    public static int Sistema(string nom)
    {
        // The type and the system under it take the same name, so a test can't tell which of the
        // two a field shows.
        int tipus = Convert.ToInt32(Sql("insert into TipusSistema (tipus, detall, data_alta) values (@nom, 'detall', now()) returning codTipus",
                                        new SqlParameter("@nom", nom)));
        return Convert.ToInt32(Sql("insert into SistemesEnllumenat (sistema, codTipus, data_alta) values (@nom, @tipus, now()) returning codSistema",
                                   new SqlParameter("@nom", nom), new SqlParameter("@tipus", tipus)));
    }

    /// <summary>
    /// codGestor is fixed at 1, and the postcode is fixed as well.
    /// </summary>
    public static int Incidencia(int tecnic, int sistema, string adreca, string estat = "PENDENT") =>
        Convert.ToInt32(Sql("insert into Incidencies (codGestor, codTecnic, codSistema, adreça, cp, estat, data_obertura) " +
                            "values (1, @tecnic, @sistema, @adreca, '08001', @estat, now()) returning codIncidencia",
                            new SqlParameter("@tecnic", tecnic), new SqlParameter("@sistema", sistema),
                            new SqlParameter("@adreca", adreca), new SqlParameter("@estat", estat)));

    /// <summary>
    /// The column name is pasted into the SQL, so the tests pass only literal names. A SQL null
    /// comes back as DBNull.Value.
    /// </summary>
    public static object Camp(int codIncidencia, string camp) =>
        Sql("select " + camp + " from Incidencies where codIncidencia = @cod", new SqlParameter("@cod", codIncidencia));
}
