Imports System.Data.SqlClient
Public Class Informes

    Private ReadOnly _gestSql As GestorSql
    Private _dtInfor As DataTable
    Private _select As String

    Public Sub New()
        _gestSql = New GestorSql
        _dtInfor = New DataTable 'Declarem la data table, en cas contrari dóna un error al fer l'ExecutarSql 
    End Sub

    ''' <summary>
    ''' Lists every incident with its state, dates, technician login and lighting system, unfiltered
    ''' and unordered; Usuaris is joined on codTecnic, and the inner joins exclude incidents without
    ''' a matching system or technician.
    ''' </summary>
    Public Function ObtenirInfIncidencies() As DataTable
        _select = "SELECT Incidencies.codIncidencia, Incidencies.estat, Incidencies.data_obertura, Incidencies.data_tancament, Incidencies.data_Cancel, Usuaris.Login, SistemesEnllumenat.Sistema FROM Incidencies INNER JOIN SistemesEnllumenat ON Incidencies.codSistema = SistemesEnllumenat.codSistema INNER JOIN Usuaris ON Incidencies.codTecnic = Usuaris.codUsuari"
        _dtInfor = _gestSql.ExecutarSql(_select).Tables(0)
        Return _dtInfor
    End Function
End Class
