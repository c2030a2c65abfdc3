using System.Web;
using System.Data.SqlClient;

namespace ServeiWeb
{
public class Usuari
{
    private const int ID_TEC = 3;
    private System.Data.DataTable _dtUsu = new System.Data.DataTable();
    private GestorSql _gestSql = new GestorSql();
    private int _idUsuari;
    private string _login;
    private string _nomComplet;
    private string _select;

    #region Propietats
    /// <summary>
    /// Codi del técnic
    /// </summary>
    public int CodUsuari
    {
        get { return _idUsuari; }
        set { _idUsuari = value; }
    }

    /// <summary>
    /// Login del tècnic
    /// </summary>
    public string Login
    {
        get { return _login; }
        set { _login = value; }
    }

    /// <summary>
    /// Nom complet del tècnic
    /// </summary>
    public string NomComplet
    {
        get { return _nomComplet; }
        set { _nomComplet = value; }
    }
    #endregion

    #region Mètodes
    /// <summary>
    /// Busca el tècnic per login i clau
    /// </summary>
    public void Buscar(string sUsuari, string sClau)
    {
        _select = "SELECT Usuaris.codUsuari As Codi, Usuaris.nom +' '+  Usuaris.cognoms as NomComp, Usuaris.login as Usuari FROM Usuaris INNER JOIN UsuariPerfil ON Usuaris.codUsuari = UsuariPerfil.codUsuari WHERE " +
                  " UsuariPerfil.codPerfil=" + ID_TEC + " and Usuaris.login=@login and Usuaris.password=@clau ";

        _dtUsu = _gestSql.ExecutarSql(_select,
                                      new SqlParameter("@login", (object)sUsuari ?? ""),
                                      new SqlParameter("@clau", (object)sClau ?? "")).Tables[0];
        if (_dtUsu.Rows.Count > 0)
        {
            System.Data.DataRow dr = _dtUsu.Rows[0];

            _idUsuari = (int)dr["Codi"];
            _login = (string)dr["Usuari"];
            _nomComplet = (string)dr["NomComp"];
        }
        else
        {
            _login = "";
            _idUsuari = 0;
            _nomComplet = "";
        }

    }
    #endregion
}
}
