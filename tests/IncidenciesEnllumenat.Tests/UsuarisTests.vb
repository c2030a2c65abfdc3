''' <summary>
''' Tests user accounts: login by name and password, profiles, password reset, searches, saving,
''' duplicate checks and the retirement-date cleanup in ModulGeneral. Users come from Dades with a
''' unique login that also serves as their first password, and each test changes or retires only its
''' own rows. Tests that retire a user call Entrar first, so that usuariAct supplies the retiring
''' login.
''' </summary>
Public Class UsuarisTests

    <Fact>
    Public Sub Buscar_entra_amb_login_i_clau_i_carrega_els_perfils()
        Dim nou = NouUsuari("Oficinista")

        Dim usuari As New Usuaris
        usuari.Buscar(nou.Login, nou.Login)

        Assert.Equal(nou.codUsuari, usuari.codUsuari)
        Assert.True(usuari.TePerfil("Oficinista"))
        Assert.False(usuari.TePerfil("Tecnic"))
        ' The password starts as the login, kept only as a salted hash.
        Assert.NotEqual(usuari.Login, usuari.Password)
        Assert.True(PasswordCorrecte(usuari.Login, usuari.Password))
        ' An active user reads back with the default Date, not a null, as retirement date.
        Assert.True(usuari.Data_Baixa = Nothing)
    End Sub

    <Fact>
    Public Sub Buscar_amb_clau_erronia_buida_l_usuari_i_un_usuari_de_baixa_te_data()
        Dim nou = NouUsuari("Oficinista")
        Dim usuari As New Usuaris
        ' A wrong password leaves the object empty: code 0 and an empty login.
        usuari.Buscar(nou.Login, "no" & nou.Login)
        Assert.Equal(0, usuari.codUsuari)
        Assert.Equal("", usuari.Login)

        Entrar()
        usuari.Esborrar(nou.codUsuari)
        ' A retired user can still be looked up with the right password; the retirement shows in
        ' Data_Baixa and EsBaixa.
        usuari.Buscar(nou.Login, nou.Login)
        Assert.Equal(Date.Today, usuari.Data_Baixa)
        Assert.Equal(usuariAct.Login, usuari.Usuari_Baixa)
        Assert.True(usuari.EsBaixa)
    End Sub

    <Fact>
    Public Sub CanviarContrasenya_torna_la_clau_al_login()
        Dim nou = NouUsuari("Administrador")
        Dim gestor As New GestorSql
        ' Writes a hash of another password straight to the table, so the reset below has
        ' something to undo.
        gestor.Modificar("Usuaris", "password='" & XifrarPassword("nova") & "'", "codUsuari=" & nou.codUsuari)
        Assert.True(PasswordCorrecte("nova", nou.Buscar_Password(nou.Login)))

        nou.CanviarContrasenya(nou.Login)

        Assert.True(PasswordCorrecte(nou.Login, nou.Buscar_Password(nou.Login)))
        Assert.NotEqual(nou.Login, nou.Buscar_Password(nou.Login))
        ' An unknown login gives an empty string rather than an error.
        Assert.Equal("", nou.Buscar_Password(Unic("ningu")))
    End Sub

    <Fact>
    Public Sub ObtenirUsuaris_filtra_per_text_i_perfil()
        Dim cognoms = Unic("Cog")
        Dim tecnic = NouUsuari("Tecnic", cognoms)
        NouUsuari("Oficinista", cognoms)

        ' The filter is raw SQL over the joined Usuaris and Perfils tables; both users share the
        ' unique surname, so only the profile condition tells them apart.
        Dim dt = New Usuaris().ObtenirUsuaris(" Usuaris.cognoms like '%" & cognoms & "%' and (Perfils.perfil='" & TEC & "')")

        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(tecnic.codUsuari, dt.Rows(0)("codUsuari"))
        Assert.Equal(2, New Usuaris().ObtenirUsuaris(" Usuaris.cognoms like '%" & cognoms & "%'").Rows.Count)
    End Sub

    <Fact>
    Public Sub Gravar_modifica_les_dades_i_afegeix_el_perfil()
        Dim nou = NouUsuari("Tecnic")
        Dim usuari As New Usuaris
        ' Looked up twice, the profiles are not doubled (saving them twice would break the key).
        usuari.Buscar(nou.codUsuari)
        usuari.Buscar(nou.codUsuari)

        usuari.Adreça = "Carrer d'Avall 3"
        usuari.AfegirPerfil("Oficinista")
        usuari.Gravar()

        Dim desat As New Usuaris
        desat.Buscar(nou.codUsuari)
        Assert.Equal("Carrer d'Avall 3", desat.Adreça)
        Assert.True(desat.TePerfil("Oficinista"))
        Assert.True(desat.TePerfil("Tecnic"))
        Assert.True(desat.Data_Baixa = Nothing)
        ' Saving the changed data keeps the stored password hash valid for the original login.
        Assert.True(PasswordCorrecte(nou.Login, desat.Password))
    End Sub

    <Fact>
    Public Sub DadaExistent_troba_un_dni_d_un_altre_usuari()
        Dim primer = NouUsuari("Oficinista")
        Dim segon = NouUsuari("Oficinista")

        Assert.True(segon.DadaExistent("dni", "'" & primer.Dni & "'"))
        ' A value belonging to the object's own user doesn't count, so a user's own DNI is not a
        ' duplicate.
        Assert.False(primer.DadaExistent("dni", "'" & primer.Dni & "'"))
        Assert.False(segon.DadaExistent("login", "'" & Unic("lliure") & "'"))
    End Sub

    <Fact>
    Public Sub CanviarDataBaixa_esborra_la_data_si_l_usuari_de_baixa_es_buit()
        Dim dt As New DataTable
        dt.Columns.Add("data_baixa", GetType(Date))
        dt.Columns.Add("usuari_baixa", GetType(String))
        dt.Rows.Add(Date.Today, "")
        dt.Rows.Add(Date.Today, DBNull.Value)
        dt.Rows.Add(Date.Today, "admin")

        CanviarDataBaixa(dt, 0, 1)

        ' Row 0 has an empty user and loses its date; row 1's null user and row 2's named user
        ' both keep today's date.
        Assert.Equal(DBNull.Value, dt.Rows(0)(0))
        Assert.Equal(Date.Today, dt.Rows(1)(0))
        Assert.Equal(Date.Today, dt.Rows(2)(0))
    End Sub

End Class
