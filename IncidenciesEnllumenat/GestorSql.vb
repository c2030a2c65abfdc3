Imports System.Data.SqlClient

Public Class GestorSql

    Private ReadOnly _connexio As Connexio
    Private _sqlAd As SqlDataAdapter
    Private _sqlCommand As SqlCommand
    ''' <summary>
    ''' Each query call replaces _sqlAd and _dtSet with new instances, so these fields only hold the
    ''' objects of the most recent call, and the DataSet a caller receives is the same instance kept
    ''' in _dtSet.
    ''' </summary>
    Private _dtSet As DataSet
    Private _select As String

    Public Sub New()
        _connexio = New Connexio
        _sqlAd = New SqlDataAdapter
    End Sub

    ''' <summary>
    ''' Builds a Select from its parts and returns the filled DataSet; for example ("Incidencies",
    ''' "*", "codIncidencia=5") becomes "Select * from Incidencies Where codIncidencia=5". Filter
    ''' and order are spliced in as raw SQL text, and an empty string leaves out that clause.
    ''' </summary>
    Public Function ExecutarSql(sTaula As String, sCamps As String, Optional sFiltre As String = "", Optional sOrdre As String = "") As DataSet
        Try
            _connexio.ObrirConnexio()
            _select = "Select " & sCamps & " from " & sTaula
            If sFiltre <> "" Then
                _select &= " Where " & sFiltre
            End If
            If sOrdre <> "" Then
                _select &= " Order by " & sOrdre
            End If
            _sqlAd = New SqlDataAdapter(_select, _connexio.ConnexioActiva)
            _dtSet = New DataSet
            _sqlAd.Fill(_dtSet)
            _connexio.TancarConnexio()
            Return _dtSet
        Catch ex As Exception
            _connexio.TancarConnexio()
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs a complete Select string exactly as given, so callers that need joins or other clauses
    ''' build the whole statement themselves.
    ''' </summary>
    Public Function ExecutarSql(sSelect As String) As DataSet
        Try
            _connexio.ObrirConnexio()
            _sqlAd = New SqlDataAdapter(sSelect, _connexio.ConnexioActiva)
            _dtSet = New DataSet
            _sqlAd.Fill(_dtSet)
            _connexio.TancarConnexio()
            Return _dtSet
        Catch ex As Exception
            _connexio.TancarConnexio()
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' sValors is the text of the Set clause, such as "estat='PENDENT'". With an empty filter no
    ''' Where is added and the update applies to every row of the table.
    ''' </summary>
    Public Sub Modificar(sTaula As String, sValors As String, Optional sFiltre As String = "")

        Try
            _connexio.ObrirConnexio()

            If sFiltre <> "" Then
                sFiltre = " Where " & sFiltre
            End If

            _sqlCommand = New SqlCommand("Update " & sTaula & " set " & sValors & sFiltre, _connexio.ConnexioActiva)
            _sqlCommand.ExecuteNonQuery()

            _connexio.TancarConnexio()
        Catch
            _connexio.TancarConnexio()
            Throw New Exception("Error al guardar les mofificacions")
        End Try

    End Sub

    Public Sub Afegir(sTaula As String, sCamps As String, sValors As String)

        Try
            _connexio.ObrirConnexio()

            _sqlCommand = New SqlCommand("Insert into " & sTaula & "(" & sCamps & ")" & " values (" & sValors & ")", _connexio.ConnexioActiva)
            _sqlCommand.ExecuteNonQuery()

            _connexio.TancarConnexio()
        Catch
            _connexio.TancarConnexio()
            Throw New Exception("Error al guardar les modificacions")
        End Try

    End Sub

    ''' <summary>
    ''' Sends the Insert and "select scope_identity()" as one batch on the same command, so
    ''' ExecuteScalar returns the identity generated by this insert; the returned object is
    ''' converted implicitly to Integer.
    ''' </summary>
    Public Function AfegirId(staula As String, scamps As String, svalors As String) As Integer

        Dim iId As Integer

        Try
            _connexio.ObrirConnexio()

            _sqlCommand = New SqlCommand("insert into " & staula & "(" & scamps & ") values (" & svalors & ") select scope_identity()", _connexio.ConnexioActiva)

            iId = _sqlCommand.ExecuteScalar()

            _connexio.TancarConnexio()

            Return iId

        Catch
            _connexio.TancarConnexio()
            Throw New Exception("Error al guardar les dades")
        End Try

    End Function

    ''' <summary>
    ''' With an empty filter the statement is just "Delete" plus the table name, with no Where,
    ''' which applies to every row.
    ''' </summary>
    Public Sub Esborrar(sTaula As String, sFiltre As String)

        Try
            _connexio.ObrirConnexio()

            If sFiltre <> "" Then
                sFiltre = " Where " & sFiltre
            End If

            _sqlCommand = New SqlCommand("Delete " & sTaula & sFiltre, _connexio.ConnexioActiva)
            _sqlCommand.ExecuteNonQuery()

            _connexio.TancarConnexio()
        Catch
            _connexio.TancarConnexio()
            Throw New Exception("Error a l'intentar esborrar les dades")
        End Try

    End Sub

End Class
