Imports System.Data.SqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Rows that each test makes for itself through the program's own classes, with names no other
''' test uses. The tests run one at a time because ModulGeneral.usuariAct is shared.
''' </summary>
Friend Module Dades

    ''' <summary>
    ''' Appends the first ten hex digits of a new GUID, so Unic("D") gives an eleven-character value
    ''' that is unlikely to collide with another test's.
    ''' </summary>
    Function Unic(prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    ''' <summary>
    ''' Saves a user with a unique DNI and login and the given profile; the tests then log in with
    ''' that login as both name and password.
    ''' </summary>
    Function NouUsuari(perfil As String, Optional cognoms As String = "Cognoms") As Usuaris
        Dim usuari As New Usuaris With {.Nom = "Nom", .Cognoms = cognoms, .Dni = Unic("D"), .Data_Alta = Date.Today,
                                        .Adreça = "", .Cp = "", .Mobil = "", .Telf = "930000000", .Email = "", .Login = Unic("u")}
        usuari.AfegirPerfil(perfil)
        usuari.Gravar()
        Return usuari
    End Function

    ''' <summary>
    ''' Each call saves a fresh administrator as the creator, and a name is generated only when none
    ''' is passed.
    ''' </summary>
    Function NouTipus(Optional nom As String = Nothing) As TipusSistema
        Dim tipus As New TipusSistema With {.Tipus = If(nom, Unic("Tipus ")), .Detall = "detall", .Data_Alta = Date.Today,
                                            .Usuari_Alta = NouUsuari("Administrador").codUsuari}
        tipus.Gravar()
        Return tipus
    End Function

    ''' <summary>
    ''' Each call also saves a new type and two new administrators, one through NouTipus and one
    ''' here.
    ''' </summary>
    Function NouSistema(Optional nom As String = Nothing) As SistemesEnllumenat
        Dim sistema As New SistemesEnllumenat With {.Sistema = If(nom, Unic("Sistema ")), .codTipus = NouTipus().codTipus,
                                                    .Data_Alta = Date.Today, .Usuari_Alta = NouUsuari("Administrador").codUsuari}
        sistema.Gravar()
        Return sistema
    End Function

    Function NovaIncidencia(gestor As Usuaris, tecnic As Usuaris, sistema As SistemesEnllumenat) As Incidencies
        Dim incidencia As New Incidencies With {.codGestor = gestor.codUsuari, .codTecnic = tecnic.codUsuari, .codSistema = sistema.codSistema,
                                                .Adreça = Unic("Carrer "), .cp = "08001", .Estat = INC_ESTAT_PEND, .data_Alta = Date.Today}
        incidencia.Gravar()
        Return incidencia
    End Function

    ''' <summary>Entra com a administrador nou: el que desa Esborrar i CanviarEstat.</summary>
    Function Entrar() As Usuaris
        ' Buscar fills this same object, so usuariAct ends up holding the new administrator, whose
        ' login the tests compare with the stored cancelling and retiring users.
        usuariAct = New Usuaris
        Dim admin = NouUsuari("Administrador")
        usuariAct.Buscar(admin.Login, admin.Login)
        Return usuariAct
    End Function

End Module
