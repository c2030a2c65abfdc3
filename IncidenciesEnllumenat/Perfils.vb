''' <summary>
''' Data holder that pairs a numeric profile code with its name, plus a lookup from a profile name
''' to the constants ID_ADM, ID_OFI or ID_TEC.
''' </summary>
Public Class Perfils

    Private _codPerfil As Integer
    Public Property codPerfil() As Integer
        Get
            Return _codPerfil
        End Get
        Set(ByVal value As Integer)
            _codPerfil = value
        End Set
    End Property

    Private _perfil As String
    Public Property Perfil() As String
        Get
            Return _perfil
        End Get
        Set(ByVal value As String)
            _perfil = value
        End Set
    End Property

    Public Sub New(scodPerfil As String, sPerfil As String)
        ' CInt throws if the text is not numeric and rounds decimals, so "2.5" becomes 2.
        _codPerfil = CInt(scodPerfil)
        _perfil = sPerfil
    End Sub

    Public Sub New()
    End Sub

    Public Function ObtenirCodPerfil(ByVal sPerfil As Object) As Integer

        ' Any name other than the three listed falls through, and the function returns the Integer
        ' default of 0.
        Select Case sPerfil
            Case "Administrador"
                Return ID_ADM
            Case "Oficinista"
                Return ID_OFI
            Case "Tecnic"
                Return ID_TEC
        End Select

    End Function

End Class
