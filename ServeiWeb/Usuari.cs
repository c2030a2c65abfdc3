using System;
using System.Security.Cryptography;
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
        _select = "SELECT Usuaris.codUsuari As Codi, Usuaris.nom +' '+  Usuaris.cognoms as NomComp, Usuaris.login as Usuari, Usuaris.password as Clau FROM Usuaris INNER JOIN UsuariPerfil ON Usuaris.codUsuari = UsuariPerfil.codUsuari WHERE " +
                  " UsuariPerfil.codPerfil=" + ID_TEC + " and Usuaris.login=@login ";

        _dtUsu = _gestSql.ExecutarSql(_select,
                                      new SqlParameter("@login", sUsuari ?? "")).Tables[0];
        if (_dtUsu.Rows.Count > 0 && ClauCorrecta(sClau ?? "", (string)_dtUsu.Rows[0]["Clau"]))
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

    /// <summary>
    /// La clau es desa com "sal:hash" en Base64 (PBKDF2-SHA256 amb una sal a l'atzar), tal com
    /// l'escriu el programa de gestió
    /// </summary>
    private static bool ClauCorrecta(string sClau, string sDesada)
    {
        string[] parts = sDesada.Split(':');
        if (parts.Length != 2) return false;
        byte[] hash = Rfc2898DeriveBytes.Pbkdf2(sClau, Convert.FromBase64String(parts[0]), 100000, HashAlgorithmName.SHA256, 32);
        return CryptographicOperations.FixedTimeEquals(hash, Convert.FromBase64String(parts[1]));
    }
    #endregion
}
}
