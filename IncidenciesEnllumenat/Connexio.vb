Imports System.Configuration
Imports System.Data.SqlClient

Public Class Connexio

    ''' <summary>
    ''' One SqlConnection instance is reused across open and close cycles, and callers get it
    ''' through ConnexioActiva.
    ''' </summary>
    Private ReadOnly _connexio As SqlConnection

    Public Sub New()
        _connexio = New SqlConnection
    End Sub

    Public ReadOnly Property ConnexioActiva As SqlConnection
        Get
            Return _connexio
        End Get
    End Property

    Public Sub ObrirConnexio()

        Try
            ' The connection string is read from the application configuration just before each
            ' Open, so this should be called while the connection is closed.
            _connexio.ConnectionString =
                ConfigurationManager.ConnectionStrings(
                    "IncidenciesEnllumenat.MySettings.GestioIncidentalConnectionString").ConnectionString

            _connexio.Open()

        Catch ex As Exception
            ' Only the message text survives this rethrow; callers receive a plain Exception
            ' without the original type or stack.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub TancarConnexio()
        _connexio.Close()
    End Sub

End Class
