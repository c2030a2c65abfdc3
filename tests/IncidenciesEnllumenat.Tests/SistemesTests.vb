''' <summary>
''' Tests lighting systems and their types against the database, creating fresh rows through Dades
''' each time. Searches take SQL filter fragments on the s and t aliases, and DadaExistent checks a
''' quoted value in a named column. Retiring goes through Esborrar after Entrar, because the
''' retiring user comes from usuariAct, and the combo queries are then checked to drop the retired
''' row. Codis turns those combo tables into lists of codes for the Contains checks.
''' </summary>
Public Class SistemesTests

    <Fact>
    Public Sub Sistema_nou_es_cerca_per_nom_i_tipus()
        Dim sistema = NouSistema()
        Dim tipus As New TipusSistema
        tipus.Buscar(sistema.codTipus)

        Dim dt = New SistemesEnllumenat().ObtenirSistema(" s.sistema ='" & sistema.Sistema & "' ", " t.tipus ='" & tipus.Tipus & "' ")

        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(sistema.codSistema, dt.Rows(0)("codSistema"))
        ' The same system name with a type that doesn't match gives no rows, so the two fragments
        ' are combined with AND.
        Assert.Equal(0, New SistemesEnllumenat().ObtenirSistema(" s.sistema ='" & sistema.Sistema & "' ", " t.tipus ='altre'").Rows.Count)
        Assert.True(New SistemesEnllumenat().DadaExistent("sistema", "'" & sistema.Sistema & "'"))
    End Sub

    <Fact>
    Public Sub Sistema_es_modifica_i_es_retira_i_el_combo_l_amaga()
        Dim sistema = NouSistema()
        Dim desat As New SistemesEnllumenat
        desat.Buscar(sistema.codSistema)
        desat.Sistema = Unic("Renomenat ")
        desat.Gravar()

        Dim llegit As New SistemesEnllumenat
        llegit.Buscar(sistema.codSistema)
        Assert.Equal(desat.Sistema, llegit.Sistema)
        ' #12:00:00 AM# is the default Date, which is what an unretired system reads back as.
        Assert.Equal(#12:00:00 AM#, llegit.Data_Baixa)
        Assert.False(llegit.EsBaixa)
        Assert.Contains(sistema.codSistema, Codis(New SistemesEnllumenat().ObtenirSistemaCbo("data_baixa is null")))

        Entrar()
        llegit.Esborrar(sistema.codSistema)
        llegit.Buscar(sistema.codSistema)
        Assert.True(llegit.EsBaixa)
        Assert.Equal(Date.Today, llegit.Data_Baixa)
        Assert.Equal(usuariAct.Login, llegit.Usuari_Baixa)
        Assert.DoesNotContain(sistema.codSistema, Codis(New SistemesEnllumenat().ObtenirSistemaCbo("data_baixa is null")))
    End Sub

    <Fact>
    Public Sub Tipus_es_cerca_es_modifica_i_es_retira_i_el_combo_l_amaga()
        Dim tipus = NouTipus()
        Assert.Equal(1, tipus.ObtenirTipus(" tipus ='" & tipus.Tipus & "' ").Rows.Count)
        Assert.True(New TipusSistema().DadaExistent("tipus", "'" & tipus.Tipus & "'"))

        Dim desat As New TipusSistema
        desat.Buscar(tipus.codTipus)
        desat.Detall = "Columna de 4 m"
        desat.Gravar()
        desat.Buscar(tipus.codTipus)
        Assert.Equal("Columna de 4 m", desat.Detall)
        Assert.False(desat.EsBaixa)
        ' The types combo filters on an empty or null retiring user, not on the date as the
        ' systems combo does.
        Assert.Contains(tipus.codTipus, Codis(New TipusSistema().ObtenirTipusCbo("usuari_baixa is null or usuari_baixa=''")))

        Entrar()
        desat.Esborrar(tipus.codTipus)
        desat.Buscar(tipus.codTipus)
        Assert.True(desat.EsBaixa)
        Assert.Equal(Date.Today, desat.Data_Baixa)
        Assert.Equal(usuariAct.Login, desat.Usuari_Baixa)
        Assert.DoesNotContain(tipus.codTipus, Codis(New TipusSistema().ObtenirTipusCbo("usuari_baixa is null or usuari_baixa=''")))
    End Sub

    ''' <summary>
    ''' Assumes the code is the first column of each combo row.
    ''' </summary>
    Private Shared Function Codis(dt As DataTable) As List(Of Integer)
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList()
    End Function

End Class
