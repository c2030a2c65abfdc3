using System.Collections.Generic;
using System.Web;
using System.ServiceModel;

namespace ServeiWeb
{
[ServiceBehavior(Namespace = "ServeiWeb")]
public class Incidencies : IOService
{
    #region Mètodes
    /// <summary>
    /// Retorna usuari
    /// </summary>
    public Usuari GetTecnic(string sUsuari, string sClau)
    {
        Usuari _usu = new Usuari();
        _usu.Buscar(sUsuari, sClau);
        return _usu;
    }

    /// <summary>
    /// Actualitza l'estat de la incidència i retorna si s'ha pogut fer
    /// </summary>
    public bool ActEstatInc(int CodInc, string estat, string sMotiuCancel="")
    {
        Incidencia _inc = new Incidencia();
        return _inc.ActEstatInc(CodInc, estat, sMotiuCancel);
    }

    /// <summary>
    /// Retorna la llista d'incidencies que té pendents un tècnic
    /// </summary>
    public List<Incidencia> GetIncPend(int idTecnic)
    {
        Incidencia _inc = new Incidencia();
        return _inc.IncidenciesPendTec(idTecnic);
    }

    public bool ExisteixConnexioServWeb()
    {
        return true;
    }

    #endregion
}
}
