/*
 * Declares the service contract whose four operations let a client log a technician in, list their
 * pending incidents and change an incident's state.
 */
namespace ServeiWeb {
using System;
using System.Collections.Generic;
using System.ServiceModel;
using System.Xml.Serialization;

/// <summary>
/// Contracte del servei
/// </summary>
[ServiceContract]
public interface IOService
{
    [OperationContract]
    Usuari GetTecnic(string usuari, string clau);
    [OperationContract]
    Boolean ActEstatInc(int codInc, string estat, string motiuCancel = "");
    [OperationContract]
    List<Incidencia> GetIncPend(int idTecnic);
    [OperationContract]
    bool ExisteixConnexioServWeb();
}
}
