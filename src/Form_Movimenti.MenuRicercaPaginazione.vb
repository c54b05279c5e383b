Partial Public Class Form_Movimenti
    Inherits System.Windows.Forms.Form



    Private Sub LeggiParametriAltezzaMenuRicerca()

        Dim vis_sql As String

        vis_sql = Mod_CreaFileConfig._VisStatoCampoTesto(Me.Name, "pan_LottoSeriale")
        If VerificaLunghezzaNulla.Len2(vis_sql) <> 0 Then
            pan_LottoSeriale.Height = vis_sql
        End If

        vis_sql = Mod_CreaFileConfig._VisStatoCampoTesto(Me.Name, "pan_TagliaCOlori")
        If VerificaLunghezzaNulla.Len2(vis_sql) <> 0 Then
            pan_TagliaCOlori.Height = vis_sql
        End If

        vis_sql = Mod_CreaFileConfig._VisStatoCampoTesto(Me.Name, "pan_FiltroMagazzino")
        If VerificaLunghezzaNulla.Len2(vis_sql) <> 0 Then
            pan_FiltroMagazzino.Height = vis_sql
        End If

        vis_sql = Mod_CreaFileConfig._VisStatoCampoTesto(Me.Name, "pan_TipoConto")
        If VerificaLunghezzaNulla.Len2(vis_sql) <> 0 Then
            pan_TipoConto.Height = vis_sql
        End If

        vis_sql = Mod_CreaFileConfig._VisStatoCampoTesto(Me.Name, "pan_ClienteFornitore")
        If VerificaLunghezzaNulla.Len2(vis_sql) <> 0 Then
            pan_ClienteFornitore.Height = vis_sql
        End If

        vis_sql = Mod_CreaFileConfig._VisStatoCampoTesto(Me.Name, "pan_Formato")
        If VerificaLunghezzaNulla.Len2(vis_sql) <> 0 Then
            pan_Formato.Height = vis_sql
        End If

        vis_sql = Mod_CreaFileConfig._VisStatoCampoTesto(Me.Name, "pan_AggiornaDatiInTab")
        If VerificaLunghezzaNulla.Len2(vis_sql) <> 0 Then
            panAggiornaDatiInTab.Height = vis_sql
        End If

        vis_sql = Mod_CreaFileConfig._VisStatoCampoTesto(Me.Name, "pan_Causale")
        If VerificaLunghezzaNulla.Len2(vis_sql) <> 0 Then
            pan_Causale.Height = vis_sql
        End If

    End Sub
    Private Sub mnu_LottoSeriale_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_LottoSeriale.LinkClicked
        If pan_LottoSeriale.Size = New Size(278, 20) Then
            pan_LottoSeriale.Size = New Size(278, 70)
        Else
            pan_LottoSeriale.Size = New Size(278, 20)
        End If
        'Registro il valore per la prossima apertura
        Mod_CreaFileConfig._Agg_StatoCampoTesto(Me.Name, "pan_LottoSeriale", pan_LottoSeriale.Height)
    End Sub
    Private Sub mnu_TagliaColori_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_TagliaColori.LinkClicked
        If pan_TagliaCOlori.Size = New Size(278, 20) Then
            pan_TagliaCOlori.Size = New Size(278, 70)
        Else
            pan_TagliaCOlori.Size = New Size(278, 20)
        End If
        'Registro il valore per la prossima apertura
        Mod_CreaFileConfig._Agg_StatoCampoTesto(Me.Name, "pan_TagliaCOlori", pan_TagliaCOlori.Height)

    End Sub
    Private Sub mnu_Magazzino_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_Magazzino.LinkClicked
        If pan_FiltroMagazzino.Size = New Size(278, 20) Then
            pan_FiltroMagazzino.Size = New Size(278, 108)
        Else
            pan_FiltroMagazzino.Size = New Size(278, 20)
        End If
        'Registro il valore per la prossima apertura
        Mod_CreaFileConfig._Agg_StatoCampoTesto(Me.Name, "pan_FiltroMagazzino", pan_FiltroMagazzino.Height)

    End Sub
    Private Sub mnu_TipoConto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_TipoConto.LinkClicked
        If pan_TipoConto.Size = New Size(278, 20) Then
            pan_TipoConto.Size = New Size(278, 150)
        Else
            pan_TipoConto.Size = New Size(278, 20)
        End If
        'Registro il valore per la prossima apertura
        Mod_CreaFileConfig._Agg_StatoCampoTesto(Me.Name, "pan_TipoConto", pan_TipoConto.Height)

    End Sub
    Private Sub mnu_ClienteFornitore_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_ClienteFornitore.LinkClicked
        If pan_ClienteFornitore.Size = New Size(278, 20) Then
            pan_ClienteFornitore.Size = New Size(278, 80)
        Else
            pan_ClienteFornitore.Size = New Size(278, 20)
        End If
        'Registro il valore per la prossima apertura
        Mod_CreaFileConfig._Agg_StatoCampoTesto(Me.Name, "pan_ClienteFornitore", pan_ClienteFornitore.Height)

    End Sub
    Private Sub lnkDelFiltroNominativi_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelFiltroNominativi.LinkClicked
        txtCercaXNominativo.Text = Nothing
        txtIDAnagr.Text = Nothing
        chkFornitoreRiferimento.Checked = False

        FiltraRecord()
    End Sub

    Private Sub txtLunghezza_TextChanged(sender As Object, e As EventArgs) Handles txtLunghezza.TextChanged
        FiltraRecord()
    End Sub
    Private Sub txtProfondità_TextChanged(sender As Object, e As EventArgs) Handles txtProfondità.TextChanged
        FiltraRecord()
    End Sub
    Private Sub txtAltezza_TextChanged(sender As Object, e As EventArgs) Handles txtAltezza.TextChanged
        FiltraRecord()
    End Sub
    Private Sub txtDiametro_TextChanged(sender As Object, e As EventArgs) Handles txtDiametro.TextChanged
        FiltraRecord()
    End Sub

    Private Sub mnu_Formato_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_Formato.LinkClicked
        If pan_Formato.Size = New Size(278, 20) Then
            pan_Formato.Size = New Size(278, 82)
        Else
            pan_Formato.Size = New Size(278, 20)
        End If
        'Registro il valore per la prossima apertura
        Mod_CreaFileConfig._Agg_StatoCampoTesto(Me.Name, "pan_Formato", pan_Formato.Height)

    End Sub


    Private Sub btnApriElenco_Click(sender As Object, e As EventArgs) Handles btnApriElenco.Click

        Call visTipoConto("", Me)

        If intElementoSel <> 0 Or intElementoSel <> 0 Then
            txtIDConto.Text = CStr(intElementoSel)
            txtConto.Text = cl.sqlScalar_str("SELECT CodConto FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
            txtDescrizioneConto.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
            lblErr.Visible = False

            FiltraRecord()
        End If
    End Sub
    Private Sub btnApriDlgConti_Click(sender As Object, e As EventArgs) Handles btnApriDlgConti.Click

        ApriDLgRicerca(Nothing)

    End Sub
    Public Sub ApriDLgRicerca(ByVal strCarattere As String)
        If VerificaFormAperto("dlgPianoConti") = False Then
            intElementoSel = 0
            VisualizzaFormDlgConti(strCarattere)
        End If
    End Sub
    Public Sub VisualizzaFormDlgConti(ByVal strCarattere As String)
        Dim dlgPianoConti As New dlgPianoConti

        dlgPianoConti.txtCercaXDescr.Text = strCarattere & ""
        dlgPianoConti.txtCercaXDescr.SelectionStart = dlgPianoConti.txtCercaXDescr.Text.Length

        Dim myX As String
        Dim myY As String
        Dim myW As Integer	'WIDTH
        myX = Recuperacoordinate_Oggetto(txtDescrizioneConto, "X")
        myY = Recuperacoordinate_Oggetto(txtDescrizioneConto, "Y")

        myW = txtDescrizioneConto.Width

        dlgPianoConti.ClientSize = New Size(myW, 300)	'ALTEZZA
        dlgPianoConti.Owner = Me
        dlgPianoConti.Location = New Point(myX, myY)
        dlgPianoConti.Visualizza(Me)
        dlgPianoConti.Show()

    End Sub
    Private Sub txtConto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtConto.KeyDown
        Dim intCod As Integer
        Dim strDesc As String

        If VerificaLunghezzaNulla.Len2(txtConto.Text) = 0 Then
            txtConto.Focus()
            Exit Sub
        End If

        lblErr.Visible = False

        If e.KeyCode = Keys.Enter Then
            intCod = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE CodConto ='" & Replace(Trim(txtConto.Text), "'", "''") & "'", Nothing)
            If intCod = 0 Then
                lblErr.Visible = True
                Exit Sub
            End If

            txtIDConto.Text = CStr(intCod)
            strDesc = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE CodConto ='" & Replace(Trim(txtConto.Text), "'", "''") & "'")
            txtDescrizioneConto.Text = Trim(strDesc)

            FiltraRecord()
        End If

    End Sub
    Private Sub txtConto_TextChanged(sender As Object, e As EventArgs) Handles txtConto.TextChanged
        If VerificaLunghezzaNulla.Len2(txtConto.Text) = 0 Then
            lblErr.Visible = False
            txtDescrizioneConto.Text = Nothing
            txtIDConto.Text = Nothing
        End If
    End Sub
    Private Sub txtConto_GotFocus(sender As Object, e As EventArgs) Handles txtConto.GotFocus
        YellowColor(txtConto)
    End Sub
    Private Sub txtConto_LostFocus(sender As Object, e As EventArgs) Handles txtConto.LostFocus
        WhiteColor(txtConto)
    End Sub


    Private Sub txtDescrizioneConto_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizioneConto.GotFocus
        YellowColor(txtDescrizioneConto)
    End Sub
    Private Sub txtDescrizioneConto_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizioneConto.LostFocus
        WhiteColor(txtDescrizioneConto)
    End Sub
    Private Sub txtDescrizioneConto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizioneConto.KeyDown
        Select Case e.KeyCode
            Case Keys.Back     '< --- VECCHIO TASTO CANCELLA
                txtDescrizioneConto.Text = Nothing
                txtIDConto.Text = Nothing
                txtConto.Text = Nothing
        End Select
    End Sub
    Private Sub txtDescrizioneConto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrizioneConto.KeyPress
        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            ApriDLgRicerca(e.KeyChar)
        End If
    End Sub
    Private Sub txtDescrizioneConto_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizioneConto.TextChanged

    End Sub

    Private Sub lnkDelFiltroTipoConto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelFiltroTipoConto.LinkClicked
        txtIDConto.Text = Nothing
        txtConto.Text = Nothing
        txtDescrizioneConto.Text = Nothing

        FiltraRecord()
    End Sub

    Private Sub btnNotaMovimento_Click(sender As Object, e As EventArgs) Handles btnNotaMovimento.Click
        If dgMovimenti.RowCount = 0 Then Exit Sub
        Dim numRiga As Integer
        Dim IDMovArticoli As Integer
        Dim frm As dlgNoteMovim

        numRiga = dgMovimenti.CurrentRow.Index
        IDMovArticoli = dgMovimenti.Item("IDMovArticoli", numRiga).Value
        frm = New dlgNoteMovim
        frm.Owner = Me
        frm._numRIga = numRiga
        frm.intIDMovArticoli = IDMovArticoli
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Private Sub chkFornitoreRiferimento_Click(sender As Object, e As EventArgs) Handles chkFornitoreRiferimento.Click
        FiltraRecord()
    End Sub

    Private Sub chkAttivaPaginazione_Click(sender As Object, e As EventArgs) Handles chkAttivaPaginazione.Click
        Mod_CreaFileConfig._Agg_StatoCheckBox("chkAttivaPaginazione", Me.Name, chkAttivaPaginazione.Checked)

        If chkAttivaPaginazione.Checked = True Then MessageBox.Show("Attivando la paginazione dei record si otterrà  " & vbCrLf & "una visualizzazione più rapida dei dati.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Call StatoPaginazioneDati()

        FiltraRecord()
    End Sub

    Private Sub StatoPaginazioneDati()
        If chkAttivaPaginazione.Checked = True Then
            lblPageStart.Text = "1"
            panScrollRecord.Visible = True
            opzAdOggi.Checked = True
            panPeriodo.Size = New Size(278, 90)

            opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
            opzAdOggi.ForeColor = Color.White
            opzGiornoCorr.BackColor = Color.Transparent
            opzGiornoCorr.ForeColor = Color.Black
            opzMeseCorrente.BackColor = Color.Transparent
            opzMeseCorrente.ForeColor = Color.Black
            opzAnno.BackColor = Color.Transparent
            opzAnno.ForeColor = Color.Black
            cmbAnno1.Enabled = False
            opzDate.BackColor = Color.Transparent
            opzDate.ForeColor = Color.Black
            panDateRicerca.Visible = False
        Else
            panScrollRecord.Visible = False
        End If
    End Sub
    Private Sub btnPrimo_Click(sender As Object, e As EventArgs) Handles btnPrimo.Click
        lblPageStart.Text = "1"
        FiltraRecord()
    End Sub

    Private Sub btnPrecedente_Click(sender As Object, e As EventArgs) Handles btnPrecedente.Click
        If lblPageStart.Text > 1 Then
            lblPageStart.Text = lblPageStart.Text - 1
            FiltraRecord()
        End If
    End Sub

    Private Sub btnSuccessivo_Click(sender As Object, e As EventArgs) Handles btnSuccessivo.Click
        If lblPageStart.Text < pageRows Then
            lblPageStart.Text = lblPageStart.Text + 1
            FiltraRecord()
        End If
    End Sub

    Private Sub btnUltimo_Click(sender As Object, e As EventArgs) Handles btnUltimo.Click
        lblPageStart.Text = pageRows
        FiltraRecord()
    End Sub
    Private Sub chkMovimContrassegnati_Click(sender As Object, e As EventArgs) Handles chkMovimContrassegnati.Click
        FiltraRecord()
    End Sub
    Private Sub lnkAggiornaDatiInTab_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAggiornaDatiInTab.LinkClicked
        If panAggiornaDatiInTab.Size = New Size(278, 20) Then
            panAggiornaDatiInTab.Size = New Size(278, 70)
        Else
            panAggiornaDatiInTab.Size = New Size(278, 20)
        End If
        'Registro il valore per la prossima apertura
        Mod_CreaFileConfig._Agg_StatoCampoTesto(Me.Name, "pan_AggiornaDatiInTab", panAggiornaDatiInTab.Height)
    End Sub

    Private Sub btnUpdateCodArtInMov_Click(sender As Object, e As EventArgs) Handles btnUpdateCodArtInMov.Click
        Try
            ' Chiedi conferma all'utente prima di procedere con l'aggiornamento
            Dim confirmResult As DialogResult = MessageBox.Show(
            "Confermi l'aggiornamento dei codici articolo nei movimenti?",
            "Conferma operazione",
            MessageBoxButtons.YesNo,
            MessageBoxIcon.Question)

            ' Se l'utente sceglie "No", interrompi l'operazione
            If confirmResult <> DialogResult.Yes Then
                Exit Sub
            End If

            If chkArtBackup.Checked Then

                ' Esegui una query per ottenere un elenco aggiornato di articoli backup
                Dim strSqlSearch As String

                strSqlSearch = "SELECT IDArticolo, CodiceArticolo FROM ARTICOLI " &
                       "WHERE colBACK = 1"

                ' Usa un DataTable per eseguire la query e ottenere i risultati
                Dim dt As New DataTable
                Using SqlSourceConn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
                    'ESEGUO L'APERTURA DELLA CONNESSIONE
                    SqlSourceConn.Open()
                    Using sourceCmd As New SqlClient.SqlCommand(strSqlSearch, SqlSourceConn)
                        Using adpt As New SqlClient.SqlDataAdapter(sourceCmd)
                            adpt.Fill(dt)
                        End Using
                    End Using
                End Using


                Dim dlgUpdateInMov As New frmUpdateInMov
                dlgUpdateInMov.Owner = Me
                dlgUpdateInMov.dt = dt
                dlgUpdateInMov._USB_ConnStringDb = _USB_ConnStringDb
                dlgUpdateInMov.StartUpdate()
                dlgUpdateInMov.ShowDialog()
                dlgUpdateInMov.Dispose()


            Else

                ' Query SQL per aggiornare il CodiceArticolo in MovimentazioneArticoli
                Dim strSql As String = "UPDATE MovimentazioneArticoli " &
                                       "SET CodiceArticolo = (SELECT ARTICOLI.CodiceArticolo " &
                                       "FROM ARTICOLI " &
                                       "WHERE ARTICOLI.IDArticolo = MovimentazioneArticoli.IDArticolo)"


                ' Esegui la query utilizzando ExecuteNonQuery
                Using SqlDestConn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
                    SqlDestConn.Open()
                    Using destCmd As New SqlClient.SqlCommand(strSql, SqlDestConn)
                        Dim rowsAffected As Integer = destCmd.ExecuteNonQuery()
                        MessageBox.Show("Aggiornamento completato! Record modificati: " & rowsAffected)
                    End Using
                End Using
            End If

        Catch ex As Exception
            ' Gestione degli errori
            MessageBox.Show("Errore durante l'aggiornamento dei codici articolo nei movimenti:" & vbCrLf & ex.Message,
                        "Errore",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtCausale_TextChanged(sender As Object, e As EventArgs) Handles txtCausale.TextChanged
        If bitAvviaFiltro Then
            FiltraRecord()
        End If
    End Sub
    Private Sub mnu_Causale_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_Causale.LinkClicked
        If pan_Causale.Size = New Size(278, 20) Then
            pan_Causale.Size = New Size(278, 60)
        Else
            pan_Causale.Size = New Size(278, 20)
        End If
        'Registro il valore per la prossima apertura
        Call Mod_CreaFileConfig._Agg_StatoCampoTesto(Me.Name, "pan_Causale", pan_Causale.Height)

    End Sub
    Private Sub lnkAnnullaFiltroCausale_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAnnullaFiltroCausale.LinkClicked
        txtCausale.Text = Nothing
    End Sub

    Private Async Sub LoadData(ByVal Sql As String, ByVal connString As String, Optional ByVal condiz1 As String = Nothing)
        Dim c As New DataTable
        c = cl._DataTable(Sql, connString)
        c.TableName = "MovimentazioneArticoli"

        dgMovimenti.AutoGenerateColumns = False
        dgMovimenti.DataSource = Await Task.Run(Function() c)

        Dim ds As New DataSet
        ds.Tables.Add(c)
        DSFiltraMovimenti = ds

        'conto il numero di record estratti con la query della ricerca
        If chkAttivaPaginazione.Checked = True Then
            Dim TotR As Integer = cl._sqlScalar_int("SELECT COUNT(*) AS CONTA FROM MovimentazioneArticoli WHERE MovimentazioneArticoli.IDMovArticoli > '0' " & condiz1, connString)
            CountRows(TotR)
        End If

        Dim totRec = cl._sqlScalar_int("SELECT COUNT(*) AS CONTA FROM MovimentazioneArticoli", connString)
        lblNumTotRecord.Text = "Tot. Movimenti registrati: " & Await Task.Run(Function() totRec)
        Call SommaTotali(DSFiltraMovimenti)

    End Sub
End Class
