Imports System.Globalization

''' <summary>
''' Each test builds its own users, systems and incidents, so counts and lookups stay limited to
''' rows it made.
''' </summary>
Public Class IncidenciesTests

    <Fact>
    Public Sub Incidencia_nova_es_desa_i_es_modifica()
        Dim incidencia = NovaIncidencia(NouUsuari("Oficinista"), NouUsuari("Tecnic"), NouSistema())

        Dim llegida As New Incidencies
        llegida.Buscar(incidencia.codIncidencia)
        Assert.Equal(incidencia.Adreça, llegida.Adreça)
        Assert.Equal(INC_ESTAT_PEND, llegida.Estat)
        Assert.Equal(Date.Today, llegida.data_Alta)
        ' An incident that was never closed reads back with Date.MinValue as its closing date, not
        ' a null.
        Assert.Equal(Date.MinValue, llegida.data_Tancament)

        llegida.Adreça = "Plaça Nova 2"
        llegida.Gravar()
        llegida.Buscar(incidencia.codIncidencia)
        Assert.Equal("Plaça Nova 2", llegida.Adreça)
        ' Saving the changed address leaves the cancellation fields at their empty values:
        ' MinValue for the date and an empty string for the user.
        Assert.Equal(Date.MinValue, llegida.data_Cancel)
        Assert.Equal("", llegida.usuari_Cancel)
    End Sub

    <Fact>
    Public Sub Incidencia_desa_la_data_en_la_cultura_catalana()
        Dim cultura = CultureInfo.CurrentCulture
        ' The date literal's day of month exceeds 12, so a day/month swap under the Catalan format
        ' could not read back as the same value.
        CultureInfo.CurrentCulture = New CultureInfo("ca-ES")
        Try
            Dim incidencia As New Incidencies With {.codGestor = NouUsuari("Oficinista").codUsuari, .codTecnic = NouUsuari("Tecnic").codUsuari,
                                                    .codSistema = NouSistema().codSistema, .Adreça = "Carrer 1", .cp = "08001",
                                                    .Estat = INC_ESTAT_PEND, .data_Alta = #12/25/2026#}
            incidencia.Gravar()
            incidencia.Buscar(incidencia.codIncidencia)
            Assert.Equal(#12/25/2026#, incidencia.data_Alta)
        Finally
            ' Restored so that later tests, run one at a time in the same process, keep the
            ' original culture.
            CultureInfo.CurrentCulture = cultura
        End Try
    End Sub

    <Fact>
    Public Sub ObtenirIncidencies_filtra_per_estat_gestor_i_tecnic_alhora()
        Dim gestor = NouUsuari("Oficinista")
        Dim tecnic = NouUsuari("Tecnic")
        Dim sistema = NouSistema()
        Dim meva = NovaIncidencia(gestor, tecnic, sistema)
        NovaIncidencia(gestor, NouUsuari("Tecnic"), sistema)
        NovaIncidencia(NouUsuari("Oficinista"), tecnic, sistema)

        ' The other two incidents share only the manager or only the technician, so with all three
        ' filters only meva remains.
        Dim dt = New Incidencies().ObtenirIncidencies("i.estat='PENDENT'", " i.codGestor ='" & gestor.codUsuari & "' ", " i.codTecnic ='" & tecnic.codUsuari & "' ")

        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(meva.codIncidencia, CLng(dt.Rows(0)("codIncidencia")))
        Assert.Equal(tecnic.Login, CStr(dt.Rows(0)("tecnic")))
        ' An empty status filter drops that condition: both of the manager's incidents come back,
        ' and the one with another manager does not.
        Assert.Equal(2, New Incidencies().ObtenirIncidencies("", " i.codGestor ='" & gestor.codUsuari & "' ").Rows.Count)
        Assert.Equal(0, New Incidencies().ObtenirIncidencies("i.estat='TANCADA'", " i.codGestor ='" & gestor.codUsuari & "' ").Rows.Count)

        ' Two ticked statuses, as GestioIncidencies passes them, on two systems: one row each.
        Dim altreSistema = NouSistema()
        Dim tancada = NovaIncidencia(gestor, tecnic, altreSistema)
        tancada.Estat = INC_ESTAT_TANC
        tancada.Gravar()
        ' The count of two holds only if the two ORed statuses stay grouped apart from the manager
        ' and technician conditions; otherwise every pending incident would match.
        dt = New Incidencies().ObtenirIncidencies("i.estat='PENDENT' or i.estat='TANCADA'", " i.codGestor ='" & gestor.codUsuari & "' ", " i.codTecnic ='" & tecnic.codUsuari & "' ")
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal(altreSistema.Sistema, CStr(dt.Select("codIncidencia=" & tancada.codIncidencia).Single()("sistema")))
    End Sub

    <Fact>
    Public Sub CanviarEstat_cancella_i_reobre()
        Dim tecnic = NouUsuari("Tecnic")
        Dim sistema = NouSistema()
        Dim incidencia = NovaIncidencia(NouUsuari("Oficinista"), tecnic, sistema)
        Assert.True(incidencia.AssociadaIncidencia("codTecnic", tecnic.codUsuari))
        ' CanviarEstat records usuariAct's login as the cancelling user, so an administrator must
        ' be logged in first.
        Entrar()

        incidencia.CanviarEstat(incidencia.codIncidencia, INC_ESTAT_CANC)
        incidencia.Buscar(incidencia.codIncidencia)
        Assert.Equal(INC_ESTAT_CANC, incidencia.Estat)
        Assert.Equal(Date.Today, incidencia.data_Cancel)
        Assert.Equal(usuariAct.Login, incidencia.usuari_Cancel)
        Assert.True(incidencia.EsBaixa)
        ' Once cancelled, the incident no longer counts as linked to its technician or to its
        ' system.
        Assert.False(incidencia.AssociadaIncidencia("codTecnic", tecnic.codUsuari))
        Assert.False(incidencia.AssociadaIncidencia("codSistema", sistema.codSistema))

        incidencia.CanviarEstat(incidencia.codIncidencia, INC_ESTAT_PEND)
        incidencia.Buscar(incidencia.codIncidencia)
        Assert.Equal(INC_ESTAT_PEND, incidencia.Estat)
        ' Reopening clears the cancellation date back to MinValue and restores the link to the
        ' system.
        Assert.Equal(Date.MinValue, incidencia.data_Cancel)
        Assert.False(incidencia.EsBaixa)
        Assert.True(incidencia.AssociadaIncidencia("codSistema", sistema.codSistema))
    End Sub

    <Fact>
    Public Sub ObtenirInfIncidencies_dona_l_estat_el_tecnic_i_el_sistema()
        Dim tecnic = NouUsuari("Tecnic")
        Dim sistema = NouSistema()
        Dim incidencia = NovaIncidencia(NouUsuari("Oficinista"), tecnic, sistema)

        ' Single throws unless exactly one report row has this incident's code.
        Dim fila = New Informes().ObtenirInfIncidencies().Select("codIncidencia=" & incidencia.codIncidencia).Single()

        Assert.Equal(INC_ESTAT_PEND, CStr(fila("estat")))
        ' The report gives the technician as a login in a column named Login, while
        ' ObtenirIncidencies names that column tecnic.
        Assert.Equal(tecnic.Login, CStr(fila("Login")))
        Assert.Equal(sistema.Sistema, CStr(fila("Sistema")))
    End Sub

End Class
