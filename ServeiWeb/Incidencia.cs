/*
 * Represents one incident as a code, system name and address, and reads and updates incidents
 * through its own GestorSql. IncidenciesPendTec joins incidents, systems and users and builds one
 * new object per pending row. ActEstatInc looks up the assigned technician's login, then writes
 * the new state, today's date and that login in one parameterized update.
 */
using System;
using System.Collections.Generic;
using System.Web;
using System.Data.SqlClient;

namespace ServeiWeb
{
public class Incidencia
{
    /// <summary>
    /// These are the values stored in the estat column, and ActEstatInc compares its argument
    /// against the closed and cancelled ones.
    /// </summary>
    public const string INC_ESTAT_PEND = "PENDENT";
    public const string INC_ESTAT_TANC = "TANCADA";
    public const string INC_ESTAT_CANC = "CANCEL·LADA";

    private SqlDataReader _sqlDtRIncPend;
    private System.Data.DataTable _dtUsu = new System.Data.DataTable();
    private GestorSql _gestSql = new GestorSql();
    private string _taula;
    private string _camps;
    private string _filtre;
    private string _select;

    #region Propietats

    private int _codIncidencia;

    public int CodIncidencia
    {
        get { return _codIncidencia; }
        set { _codIncidencia = value; }
    }

    private string _sistema;

    public string Sistema
    {
        get { return _sistema; }
        set { _sistema = value; }
    }

    private string _adreça;

    public string Adreça
    {
        get { return _adreça; }
        set { _adreça = value; }
    }
    #endregion

    #region Mètodes
    public bool ActEstatInc(int iCodInc, string sNouEst, string sMotiuCancel = "")
    {
        // The login of the incident's assigned technician is recorded as the user who closed or
        // cancelled it.
        _select = "SELECT Usuaris.login FROM Usuaris INNER JOIN Incidencies ON Usuaris.codUsuari = Incidencies.codTecnic WHERE  Incidencies.codIncidencia=" + iCodInc;
        _dtUsu = _gestSql.ExecutarSql(_select).Tables[0];

        // No row means there is no incident with that code or no matching technician, so nothing
        // is updated.
        if (_dtUsu.Rows.Count == 0) return false;
        System.Data.DataRow dr = _dtUsu.Rows[0];
        string sUsuari = (string)dr["login"];

        _taula = "Incidencies";
        _filtre = "codIncidencia=" + iCodInc;
        if (sNouEst == INC_ESTAT_TANC)
        {
            _camps = "estat=@estat,data_tancament=@data, usuari_tancament =@usuari ";
        }
        if (sNouEst == INC_ESTAT_CANC)
        {
            _camps = "estat=@estat,data_cancel=@data, observacions_cancel=@motiu, usuari_cancel =@usuari ";
        }
        try
        {
            // All four parameters are always sent, though the closing update does not use @motiu.
            // Only this update's failures become false, and the lookup above can still throw.
            _gestSql.Modificar(_taula, _camps, _filtre,
                               new SqlParameter("@estat", sNouEst ?? ""),
                               new SqlParameter("@motiu", sMotiuCancel ?? ""),
                               new SqlParameter("@usuari", sUsuari ?? ""),
                               new SqlParameter("@data", DateTime.Today));
            return true;
        }
        catch (Exception)
        {
            return false;
        }
    }
    public List<Incidencia> IncidenciesPendTec(int idTecnic)
    {
        List<Incidencia> _incidencies = new List<Incidencia>();

        _select = "SELECT Incidencies.codIncidencia, SistemesEnllumenat.sistema, Incidencies.adreça " +
                  "FROM SistemesEnllumenat INNER JOIN Incidencies ON Incidencies.codSistema = SistemesEnllumenat.codSistema INNER JOIN " +
                  "Usuaris ON Incidencies.codTecnic = Usuaris.codUsuari WHERE Incidencies.codTecnic =" + idTecnic + " AND Incidencies.estat = 'PENDENT' ";

        // The reader was opened with CloseConnection, so closing it in the finally block also
        // closes the database connection.
        _sqlDtRIncPend = _gestSql.ObtDataReader(_select);
        try
        {
            while (_sqlDtRIncPend.Read())
            {
                Incidencia _inc = new Incidencia();

                // Ordinals 0 to 2 follow the column order of the select above.
                _inc._codIncidencia = _sqlDtRIncPend.GetInt32(0);
                _inc._sistema = _sqlDtRIncPend.GetString(1);
                _inc._adreça = _sqlDtRIncPend.GetString(2);

                _incidencies.Add(_inc);
            }
        }
        finally
        {
            _sqlDtRIncPend.Close();
        }


        return _incidencies;
    }


    #endregion
}
}
