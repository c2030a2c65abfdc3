''' <summary>
''' Holds Perfils objects in a typed CollectionBase list and writes user-profile pairs to the
''' UsuariPerfil table. The list and the table are never synchronised: the list methods touch memory
''' only, and the table methods delete all rows for a user or insert one codUsuari,codPerfil pair.
''' </summary>
Public Class UsuariPerfil : Inherits CollectionBase
    Private ReadOnly _gestSql As New GestorSql
    Private _taula, _camps, _valors As String
    Private _filtre As String

    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As Perfils
        Get
            Return DirectCast(List(index), Perfils)
        End Get
    End Property

    Public Sub Afegir_a_Col(ByVal oPerfil As Perfils)
        List.Add(oPerfil)
    End Sub

    Public Sub Esborrar_de_Col(ByVal index As Integer)
        ' An out-of-range index shows a message instead of throwing. For example, with 3 items,
        ' index 3 or -1 leaves the list unchanged.
        If index > Count - 1 Or index < 0 Then
            System.Windows.MessageBox.Show("Índex no vàlid")
        Else
            List.RemoveAt(index)
        End If
    End Sub

    Public Sub EsborrarPerfil(ByVal idUsuari As Integer)
        _taula = "UsuariPerfil"
        _filtre = "codUsuari=" & idUsuari
        _gestSql.Esborrar(_taula, _filtre)
    End Sub

    Public Sub GuardarPerfil(ByVal idUsuari As Integer, ByVal idPerfil As Integer)
        _taula = "UsuariPerfil"
        _camps = "codUsuari,codPerfil"
        _valors = idUsuari & "," & idPerfil
        _gestSql.Afegir(_taula, _camps, _valors)
    End Sub
End Class
