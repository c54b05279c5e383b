Imports System.Data.SqlClient
Imports System.Windows.Forms

' The main panel's own start, begun behind the startup's licence step, on the base archive BelbeRel
' as the program's first start makes it (its one company, parameters and administrator): PannelloPrincipale.AvviaPannello
' runs the company choice as the user answers it, the archive's update, then the login (SQL_VerificaLoginAttivo ->
' DisabilitaPerSmart reads the unactivated RegLicenza.lic that the fixture has the program write, as a first start
' leaves it): a wrong password is refused, then the administrator signs in with the empty password the script gives it.
<Collection("Archivio")>
Public Class AvvioPannelloTests

    Private Shared Sub Esegui(sql As String)
        Using cn As New SqlConnection(DB_connessione.GetConnectionString())
            cn.Open()
            Call New SqlCommand(sql, cn).ExecuteNonQuery()
        End Using
    End Sub

    ' The base archive BelbeRel as the program's first start makes it (script\ScriptArchivioBaseAzienda.sql), in
    ' place of the one another test may have left.
    Private Shared Sub PreparaArchivioBelbeRel()
        Esegui("IF DB_ID('BelbeRel') IS NOT NULL DROP DATABASE [BelbeRel]")
        SqlConnection.ClearAllPools()
        GalsaNor.My.MyProject.Application.EseguiScriptSQL("BelbeRel")
        DB_connessione.AggiornaStringaDiConnessioneSicura(Mod_CreaFileConfig._connectStringBelbeRel())
    End Sub

    ' The start hands the due-dates window (Form_Scadenzario) and its refreshes to worker threads that come back
    ' through Invoke, which runs only while messages are pumped: they run here, on this archive (the window's two
    ' refreshes come 1.5 s and 2 s after it opens), and the window closes with the panel, not in a later test's
    ' message loop.
    Private Shared Sub ChiudiPannello(pannello As PannelloPrincipale)
        Dim attesa = Stopwatch.StartNew()
        ' When the window opened; until then, at most 12 s are waited for it.
        Dim aperto As TimeSpan? = Nothing
        Do While attesa.Elapsed < If(aperto, TimeSpan.FromSeconds(12)) + TimeSpan.FromSeconds(3)
            Application.DoEvents()
            Threading.Thread.Sleep(20)
            If aperto Is Nothing AndAlso Application.OpenForms.OfType(Of Form_Scadenzario)().Any() Then aperto = attesa.Elapsed
        Loop
        For Each f In Application.OpenForms.OfType(Of Form_Scadenzario)().ToList()
            f.Dispose()
        Next
        pannello.Dispose()
    End Sub

    <Fact>
    Public Sub AvvioPannelloSceglieLAziendaEAccedeConLogin()
        Dim connessioneArchivio = DB_connessione.GetConnectionString()
        Dim aziendaPrima = intIDAziendaCorrente
        Dim utentePrima = intIDUtenteConnesso
        Dim pannello As PannelloPrincipale = Nothing
        Dim r As RispostaModali = Nothing
        Dim sceltaAzienda As New Timer With {.Interval = 100}
        Dim aziendeElencate As Integer = -1
        Dim tentativi As New List(Of String) From {"sbagliata", ""}
        Dim loginAperto As LoginUtente = Nothing
        Try
            PreparaArchivioBelbeRel()
            ' The user picks the company in the archive choice, then types the password into the login
            ' (once wrong); every other window is answered.
            AddHandler sceltaAzienda.Tick, Sub()
                                               Dim login = Application.OpenForms.OfType(Of LoginUtente)().FirstOrDefault(Function(x) x.Visible)
                                               If login IsNot Nothing AndAlso tentativi.Count > 0 Then
                                                   ' The refusal's box is answered while the click runs; no tick meanwhile.
                                                   sceltaAzienda.Stop()
                                                   loginAperto = login
                                                   login.cmbUsername.Text = "Amministratore"
                                                   login.txtPassword.Text = tentativi(0)
                                                   tentativi.RemoveAt(0)
                                                   login.OK.PerformClick()
                                                   sceltaAzienda.Start()
                                               End If
                                               Dim f = Application.OpenForms.OfType(Of FrmSelezionaArchiviDB)().FirstOrDefault(Function(x) x.Visible)
                                               If r Is Nothing AndAlso f Is Nothing AndAlso Application.OpenForms.Cast(Of Form)().Any(Function(x) x.Modal) Then r = New RispostaModali With {.Salta = GetType(LoginUtente)}
                                               If f Is Nothing OrElse r IsNot Nothing Then Exit Sub
                                               aziendeElencate = f.dgAziende.RowCount
                                               r = New RispostaModali With {.Salta = GetType(LoginUtente)}
                                               ' Clicked after this tick, so the ticks go on while the login is open.
                                               f.BeginInvoke(Sub() f.btnSeleziona.PerformClick())
                                           End Sub
            sceltaAzienda.Start()
            ' The first start, login off: the update runs once with no error box and writes the program's version,
            ' then the accounting tables and the default sales account are made.
            pannello = New PannelloPrincipale
            pannello.AvviaPannello()
            Assert.Equal(1, aziendeElencate)
            Assert.All(r.Testi, Sub(t) Assert.StartsWith("Novità pannello:", t))
            Assert.Equal(Application.ProductVersion, cl.sqlScalar_str("SELECT NumVersione FROM TAB_PARAMETRI"))
            Assert.Equal(1, verificaEsistTabellaInDB("PianoConti_B"))
            Assert.NotEqual(0, cl._sqlScalar_int("SELECT ISNULL(IDContoVend, 0) FROM TAB_PARAMETRI", Nothing))
            ' The settings as the panel opens them: every tab loads as its click loads it and is shown, with no box; the
            ' company's name and VAT number saved with login switched on.
            AperturaForm.visAzienda(pannello)
            Dim impostazioni = Application.OpenForms.OfType(Of Form_Impostazioni)().Single()
            For Each scheda In {"TabImpostazioneListini", "TabImpostazioniDoc", "TabAnagrafica", "TabImpostazioni"}
                impostazioni.TabPannelloImpostazioni.SelectedTab = impostazioni.TabPannelloImpostazioni.TabPages(scheda)
                impostazioni.CaricaDatiSchedaCorrente()
                Application.DoEvents()
            Next
            Assert.All(r.Testi, Sub(t) Assert.StartsWith("Novità pannello:", t))
            impostazioni.opzLogin.Checked = True
            impostazioni.txtRagSociale.Text = "Avvio Test Srl"
            impostazioni.txtPIVA.Text = "01234567897"
            impostazioni.btnSalva.PerformClick()
            impostazioni.Close()
            ChiudiPannello(pannello)
            r.Dispose() : r = Nothing
            ' The next start, the archive current: no update, the login asked.
            Assert.False(AvviaAggiornamentoTabelle(DB_connessione.GetConnectionString()))
            pannello = New PannelloPrincipale
            pannello.AvviaPannello()

            Assert.Equal(ModSQL_TabAZIENDA.SQL_UltimoIDAziendaRegistrato(), intIDAziendaCorrente)
            Assert.Equal("Azienda: Avvio Test Srl", pannello.lblAziendaCorrente.Text)
            Assert.Equal("01234567897", cl.sqlScalar_str("SELECT PartitaIVA FROM AZIENDA WHERE IDAzienda = " & intIDAziendaCorrente))
            Assert.Equal("Archivio: BelbeRel", pannello.lblNomeArchivio.Text)
            ' The wrong password was refused with its box (the login stayed open for the second try), the
            ' right one signed the user in.
            Assert.Empty(tentativi)
            Assert.Contains(": OK", r.Testi)
            Assert.True(LoginOK)
            Assert.Equal("Utente: Amministratore", pannello.lblUtentecorrente.Text)
            Assert.Equal(1, intIDUtenteConnesso)
        Finally
            sceltaAzienda.Dispose()
            If pannello IsNot Nothing Then ChiudiPannello(pannello)
            r?.Dispose()
            ' The program closes its login window without disposing it; disposed here, not by the finalizer at unload.
            loginAperto?.Dispose()
            intIDAziendaCorrente = aziendaPrima
            intIDUtenteConnesso = utentePrima
            DB_connessione.AggiornaStringaDiConnessioneSicura(connessioneArchivio)
        End Try
    End Sub

    ' Job: a new company made from the company choice (InsnuovoArchivio, as its "Crea" opens it) on the first start's
    ' archive: an empty and a taken name are refused; the new archive gets the company's name and the program's
    ' version, the choice lists both companies, the new one is chosen with no update, and the choice opened again on
    ' it lists both. In it, from the place tables the update's steps gave it when it was made, a tax code is computed
    ' (born in Roma, and in France from the birthplace list) and a contact's town is found by its name.
    <Fact>
    Public Sub NuovaAziendaDallaSceltaArchivi()
        Dim connessioneArchivio = DB_connessione.GetConnectionString()
        Dim aziendaPrima = intIDAziendaCorrente
        Dim nome = ArchivioDiProva.NomeArchivio & "Negozio"
        Dim pannello As New PannelloPrincipale
        Try
            PreparaArchivioBelbeRel()
            Using r As New RispostaModali, scelta As New FrmSelezionaArchiviDB With {.Owner = pannello}
                scelta.Show()
                For Each nomeScelto In {"", nome, nome}
                    Dim nuova As New InsnuovoArchivio With {.Owner = scelta}
                    nuova.Show()
                    nuova.txtNomeArchivio.Text = nomeScelto
                    nuova.txtRagSociale.Text = "Negozio Srl"
                    nuova.txtPiva.Text = "09876543210"
                    nuova.btnCrea.PerformClick()
                    ' The worker (its progress bar shown) fills the new archive, then its end closes the dialog.
                    Dim attesa = Stopwatch.StartNew()
                    Do While nuova.Visible AndAlso nuova.ProgressBar1.Visible AndAlso attesa.Elapsed.TotalSeconds < 60
                        Application.DoEvents()
                        Threading.Thread.Sleep(20)
                    Loop
                    nuova.Close()
                Next
                ' The empty name and the taken one are refused with their boxes; one company is added.
                Assert.Equal(2, r.Testi.Where(Function(t) t.StartsWith("Attenzione:")).Count())
                Assert.Equal(2, scelta.dgAziende.RowCount)
                scelta.dgAziende.CurrentCell = scelta.dgAziende.Rows.Cast(Of DataGridViewRow)().
                    SelectMany(Function(riga) riga.Cells.Cast(Of DataGridViewCell)()).First(Function(c) nome.Equals(c.Value))
                scelta.btnSeleziona.PerformClick()
                Assert.Equal("Azienda: Negozio Srl", pannello.lblAziendaCorrente.Text)
                Assert.Equal("Archivio: " & nome, pannello.lblNomeArchivio.Text)
                Assert.Equal(Application.ProductVersion, cl.sqlScalar_str("SELECT NumVersione FROM TAB_PARAMETRI"))
                Assert.False(AvviaAggiornamentoTabelle(DB_connessione.GetConnectionString()))
                Using cf As New frmCodFiscale With {.Owner = pannello}
                    cf.Show()
                    Assert.Equal("RSSMRA80C15H501M", AnagraficheTests.CodiceFiscale(cf, {"Rossi", "Mario", "15/03/1980", "M", "ROM", "ROMA"}))
                    Assert.Equal("RSSMRA80C15Z110T", AnagraficheTests.CodiceFiscale(cf, {"Rossi", "Mario", "15/03/1980", "M", "FRAN", "FRANCIA"}))
                End Using
                Assert.Equal({"47121", "FC"}, AnagraficheTests.DatiDelComune("Forlì").Take(2))
                Using ancora As New FrmSelezionaArchiviDB With {.Owner = pannello}
                    ancora.Show()
                    Assert.Equal(2, ancora.dgAziende.RowCount)
                End Using
            End Using
        Finally
            pannello.Dispose()
            intIDAziendaCorrente = aziendaPrima
            DB_connessione.AggiornaStringaDiConnessioneSicura(connessioneArchivio)
            SqlConnection.ClearAllPools()
            Esegui("IF DB_ID('" & nome & "') IS NOT NULL DROP DATABASE [" & nome & "]")
        End Try
    End Sub

    ' Job: the version the built GalsaNor.exe carries (its informational version, which Application.ProductVersion
    ' reads in a start, and its file's product version), converted as the update check converts it
    ' (AvviaAggiornamentoTabelle): a number in the scheme of the update's gates, at or past the newest (3020).
    <Fact>
    Public Sub VersioneDelProgrammaComeLaLeggeIlControlloAggiornamenti()
        Dim exe = GetType(PannelloPrincipale).Assembly
        Dim versione = exe.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False).
            Cast(Of Reflection.AssemblyInformationalVersionAttribute)().Single().InformationalVersion
        Assert.Equal(versione, Diagnostics.FileVersionInfo.GetVersionInfo(exe.Location).ProductVersion)
        Assert.InRange(Convert.ToInt32(versione.Replace(".", "")), 3020, 9999)
    End Sub

    ' Job: the update check on an archive last updated by an older version with a two-digit part (2.9.10.0): it is
    ' older than the program's version (3.0.2.0), so the update is due.
    <Fact>
    Public Sub ControlloAggiornamentiDaUnaVersioneConUnaParteADueCifre()
        Dim prima = cl.sqlScalar_str("SELECT NumVersione FROM TAB_PARAMETRI")
        Try
            Esegui("UPDATE TAB_PARAMETRI SET NumVersione = '2.9.10.0'")
            Assert.True(AvviaAggiornamentoTabelle(DB_connessione.GetConnectionString()))
        Finally
            Esegui("UPDATE TAB_PARAMETRI SET NumVersione = " & If(String.IsNullOrEmpty(prima), "NULL", "'" & prima & "'"))
        End Try
    End Sub

    ' Job: the archive update on a new archive, as the panel's first start runs it (FormAggiornamenti from version 0,
    ' NumVersione empty): every step runs with no error box, the version is written, so the check finds the archive
    ' current at the next start; the place tables are loaded and the payment code MP23 is listed once.
    <Fact>
    Public Sub AggiornamentoDiUnArchivioNuovo()
        Dim connessioneArchivio = DB_connessione.GetConnectionString()
        Dim nome = ArchivioDiProva.NomeArchivio & "Nuovo"
        Try
            Esegui("IF DB_ID('" & nome & "') IS NOT NULL DROP DATABASE [" & nome & "]")
            Using r As New RispostaModali
                GalsaNor.My.MyProject.Application.EseguiScriptSQL(nome)
                DB_connessione.AggiornaStringaDiConnessioneSicura(connessioneArchivio.Replace(ArchivioDiProva.NomeArchivio, nome))
                Using agg As New FormAggiornamenti
                    agg.Aggiorna()
                End Using
                Assert.Empty(r.Testi)
            End Using
            Assert.Equal(Application.ProductVersion, cl.sqlScalar_str("SELECT NumVersione FROM TAB_PARAMETRI"))
            Assert.True(cl._sqlScalar_int("SELECT COUNT(*) FROM gComuni", Nothing) > 0)
            Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE Codifica = 'MP23'", Nothing))
        Finally
            DB_connessione.AggiornaStringaDiConnessioneSicura(connessioneArchivio)
            SqlConnection.ClearAllPools()
            Esegui("IF DB_ID('" & nome & "') IS NOT NULL DROP DATABASE [" & nome & "]")
        End Try
    End Sub
End Class
