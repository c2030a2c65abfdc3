using System;
using System.Configuration;
using System.Data.SqlClient;
using System.Linq;
using System.Web;
using System.Web.Configuration;
using System.Web.UI;
using System.Web.UI.HtmlControls;
using System.Web.UI.WebControls;
using System.Web.UI.WebControls.WebParts;

namespace ServeiWeb
{
public class Connexio
{
    private SqlConnection _connexio = new SqlConnection();
    #region Propietats

    /// <summary>
    /// Retorna la connexió
    /// </summary>
    public SqlConnection ConnexioAct { get { return _connexio; } }

    #endregion

    #region Mètodes

    /// <summary>
    /// Obre la connexió
    /// </summary>
    public void ObrirConnexio()
    {
        Configuration _rootWebConfig;
        _rootWebConfig = WebConfigurationManager.OpenWebConfiguration("/MyWebSiteRoot");

        //We check if connection string exists
        if (_rootWebConfig.ConnectionStrings.ConnectionStrings["IncidenciesEnllumenat.MySettings.GestioIncidentalConnectionString"] != null)
        {
            //Extract the connection string info
            ConnectionStringSettings _connString = _rootWebConfig.ConnectionStrings.ConnectionStrings["IncidenciesEnllumenat.MySettings.GestioIncidentalConnectionString"];
            //Assign conn String to SqlConnection string
            _connexio.ConnectionString = _connString.ToString();
            _connexio.Open();
        }
        else
        {
            throw new Exception("No existeix cadena de connexió.");
        }


    }

    /// <summary>
    /// Tanca la connexió
    /// </summary>
    public void Tancar()
    {
        _connexio.Close();
    }

    #endregion
}
}
