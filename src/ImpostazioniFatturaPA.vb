Public Class ImpostazioniFatturaPA

    Dim NomeCartella As String = "FatturePAFileXML"

    Public clFatt As New ClDatiDocumento
    Public intIDDOc As Integer
    ''' <summary>
    ''' The company data is loaded before the path and the two XML-detail checkboxes, and none of
    ''' them is written back until a confirm or checkbox click; the two checkboxes read their saved
    ''' state through _VisStatoCheckBox under the same keys their Click handlers write.
    ''' </summary>
    Private Sub ImpostazioniFatturaPA_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = IconaProgramma()
        recuperaImpostazioniCedente()

        txtPercorsoFile.Text = _pathFileFattPA()

        chkMostraSerialeEScadenza.Checked = _VisStatoCheckBox("SetMostraSerialeScadenzaLottiFIleXml", "")
        chkMostraTaglieEColori.Checked = _VisStatoCheckBox("SetMostraTagliaColoriFIleXml", "")

    End Sub
    ''' <summary>
    ''' The AZIENDA row for intIDAziendaCorrente fills the company fields, and the single
    ''' XMLSpecifFattPro flag in TAB_PARAMETRI sets chkFIleOttimizzato; the column is created first
    ''' if missing, so the flag can be read on any database.
    ''' </summary>
    Sub recuperaImpostazioniCedente()

        If verificaEsistColonnaInDB("TAB_PARAMETRI", "XMLSpecifFattPro") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "XMLSpecifFattPro", "bit NULL")

            'riscrivo tutta la colonna con un valore. dove verifico se il cliente è abilitato a  fattPro  metto l'opzione a false, senò la posso attivare
            'per prevenire eventuali problemi. visto cha da test ho notato che l'attivazioen de serviziosemplifilicato, in determinati casi va a vanificare le modifiche fatte via DB

            If _TipoServizioFattProAttivo() = "" Then
                ' Only rows still NULL after the column is added are set, so the default is False
                ' when _TipoServizioFattProAttivo returns an empty string and True otherwise, and
                ' existing values are kept.
                cl._sql_comando("UPDATE TAB_PARAMETRI SET XMLSpecifFattPro = 'False'  WHERE XMLSpecifFattPro IS NULL", "")
            Else
                cl._sql_comando("UPDATE TAB_PARAMETRI SET XMLSpecifFattPro = 'True'  WHERE XMLSpecifFattPro IS NULL", "")
            End If
        End If

        Dim ds As DataSet = cl._DataSet("SELECT * FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "'", "AZIENDA")
        Dim nriga As Integer

        Dim statofattPro As Boolean

        ' If no company row matches, every field keeps its designer default, and if several rows
        ' matched, the last one would win.
        For nriga = 0 To ds.Tables(0).Rows.Count - 1

            txtPivaAzienda.Text = ds.Tables(0).Rows(nriga)("PartitaIVA").ToString
            txtCodFIscaleAzienda.Text = ds.Tables(0).Rows(nriga)("CodiceFiscale").ToString
            txtNazione.Text = ds.Tables(0).Rows(nriga)("Nazione").ToString
            txtCodNazione.Text = ds.Tables(0).Rows(nriga)("CodStato").ToString

            txtProvUfficioREA.Text = ds.Tables(0).Rows(nriga)("ProvUfficioREA").ToString 'C74
            txtCodRegFIscale.Text = ds.Tables(0).Rows(nriga)("CodRegimeFiscale").ToString 'C74
            txtDescRegimeFiscale.Text = ds.Tables(0).Rows(nriga)("DescrRegimeFiscale").ToString 'C74
            txtCapSociale__Cedente.Text = ds.Tables(0).Rows(nriga)("CapitaleSociale").ToString 'C74

            ' NULL bit columns load as unchecked; any other value is converted to Boolean for the
            ' checkbox.
            If ds.Tables(0).Rows(nriga)("SocioUnico") Is DBNull.Value Then
                opzSocioUnico.Checked = False
            Else
                opzSocioUnico.Checked = ds.Tables(0).Rows(nriga)("SocioUnico") 'C74
            End If


            If ds.Tables(0).Rows(nriga)("InLiquidazione") Is DBNull.Value Then
                opzInLiquidazione.Checked = False
            Else
                opzInLiquidazione.Checked = ds.Tables(0).Rows(nriga)("InLiquidazione") 'C74
            End If

            txtNumRea__Cedente.Text = ds.Tables(0).Rows(nriga)("NumCCIAA").ToString 'C74

        Next

        statofattPro = cl.sqlScalar_bit("SELECT XMLSpecifFattPro FROM TAB_PARAMETRI")
        chkFIleOttimizzato.Checked = statofattPro

    End Sub
    ''' <summary>
    ''' The company row is saved first; the XML path only when the box is non-empty; then the
    ''' optimized-file flag; and finally an owning GenFattSelezionate form is told the new flag so
    ''' its own checkbox agrees without reloading.
    ''' </summary>
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        SQL_ModificaImpostazioniCedente()

        If Len2(txtPercorsoFile.Text) <> 0 Then
            _AggiornaPathFilaFattPA(Trim(Apici(txtPercorsoFile.Text)))
        End If

        Dim statofattPro As Boolean = chkFIleOttimizzato.Checked

        ' The UPDATE has no WHERE, so every TAB_PARAMETRI row gets the flag; concatenating the
        ' Boolean yields 'True' or 'False', which SQL Server converts to bit.
        cl._sql_comando("UPDATE TAB_PARAMETRI SET XMLSpecifFattPro = '" & statofattPro & "'", "")

        If Me.Owner.Name = "GenFattSelezionate" Then
            Dim frm As GenFattSelezionate = Me.Owner
            frm.chkFIleOttimizzato.Checked = statofattPro
        End If

        Me.Close()

    End Sub
    ''' <summary>
    ''' All eleven values are passed as parameters and every text is trimmed, so "  IT  " is stored
    ''' as "IT"; the two option checkboxes go in as Boolean values for SocioUnico and
    ''' InLiquidazione.
    ''' </summary>
    Sub SQL_ModificaImpostazioniCedente()
        Dim sql As String
        Dim Righe As Int32

        sql = "UPDATE AZIENDA SET " &
            "[CodRegimeFiscale] =@CodRegimeFiscale " &
          ",[DescrRegimeFiscale] = @DescrRegimeFiscale " &
          ",[CapitaleSociale] = @CapitaleSociale " &
          ",[ProvUfficioREA] = @ProvUfficioREA " &
          ",[SocioUnico] = @SocioUnico " &
          ",[InLiquidazione] = @InLiquidazione " &
          ",[NumCCIAA] = @NumCCIAA " &
          ",[PartitaIVA] = @PartitaIVA " &
          ",[CodiceFiscale] = @CodiceFiscale " &
          ",[Nazione] = @Nazione " &
          ",[CodStato] = @CodStato " &
            "WHERE IDAzienda = '" & intIDAziendaCorrente & "'"


        Dim command As SqlClient.SqlCommand = cl._command_for_SqlCommand(sql)


        command.Parameters.AddWithValue("@CodRegimeFiscale", Trim(txtCodRegFIscale.Text))
        command.Parameters.AddWithValue("@DescrRegimeFiscale", Trim(txtDescRegimeFiscale.Text))
        command.Parameters.AddWithValue("@CapitaleSociale", Trim(txtCapSociale__Cedente.Text))
        command.Parameters.AddWithValue("@ProvUfficioREA", Trim(txtProvUfficioREA.Text))
        command.Parameters.AddWithValue("@SocioUnico", opzSocioUnico.Checked)
        command.Parameters.AddWithValue("@InLiquidazione", opzInLiquidazione.Checked)
        command.Parameters.AddWithValue("@NumCCIAA", Trim(txtNumRea__Cedente.Text))
        command.Parameters.AddWithValue("@PartitaIVA", Trim(txtPivaAzienda.Text))
        command.Parameters.AddWithValue("@CodiceFiscale", Trim(txtCodFIscaleAzienda.Text))
        command.Parameters.AddWithValue("@Nazione", Trim(txtNazione.Text))
        command.Parameters.AddWithValue("@CodStato", Trim(txtCodNazione.Text))


        ' The connection stays open only around ExecuteNonQuery, and the affected-row count goes
        ' only to the console, so an update matching no rows raises nothing here.
        command.Connection.Open()
        Try
            Righe = command.ExecuteNonQuery
            Console.WriteLine("RowsAffected: {0}", Righe)
        Finally
            command.Connection.Close()
            command.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' A tax regime is picked from the RF codification list; the chosen IDCodifica comes back
    ''' through intElementoSel, and the code and description are then read back from clFatt's
    ''' codification data.
    ''' </summary>
    Private Sub btnApriRegFisc_Click(sender As Object, e As EventArgs) Handles btnApriRegFisc.Click

        Try
            ' The reset is needed so that a selection left over from an earlier dialog is not
            ' taken as a choice when the user closes this one without picking.
            intElementoSel = 0

            Dim strcodice As String = Trim(txtCodRegFIscale.Text)

            Dim frm As New DlgRegimiFiscali()
            frm.Owner = Me
            frm.clFatt.DSTabCodificaFattPA("WHERE TipoCodifica = 'RF'")
            frm.ShowDialog()


            ' Zero means no choice, so the code typed before the dialog is restored and the
            ' description is left untouched.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                txtCodRegFIscale.Text = strcodice
                Exit Sub


            End If

            clFatt.DSTabCodificaFattPA("WHERE IDCodifica='" & intElementoSel & "'")
            Dim ds As New DataSet
            ds = clFatt.DS_TabCodificaFattPA

            ' The filter is on one IDCodifica, so normally one row is read; with several, the last
            ' row's code and description are kept.
            Dim i As Integer = ds.Tables(0).Rows.Count - 1
            For y = 0 To i

                txtCodRegFIscale.Text = ds.Tables(0).Rows(y)("Codifica")
                txtDescRegimeFiscale.Text = ds.Tables(0).Rows(y)("Descrizione")

            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        End Try

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each GotFocus YellowColor call is matched by a WhiteColor call in the same box's LostFocus,
    ''' so a box given one handler needs the other.
    ''' </summary>
    Private Sub txtProvUfficioREA_GotFocus(sender As Object, e As EventArgs) Handles txtProvUfficioREA.GotFocus
        YellowColor(txtProvUfficioREA)
    End Sub

    Private Sub txtProvUfficioREA_LostFocus(sender As Object, e As EventArgs) Handles txtProvUfficioREA.LostFocus
        WhiteColor(txtProvUfficioREA)
    End Sub

    Private Sub txtNumRea__Cedente_GotFocus(sender As Object, e As EventArgs) Handles txtNumRea__Cedente.GotFocus
        YellowColor(txtNumRea__Cedente)
    End Sub

    Private Sub txtNumRea__Cedente_LostFocus(sender As Object, e As EventArgs) Handles txtNumRea__Cedente.LostFocus
        WhiteColor(txtNumRea__Cedente)
    End Sub

    Private Sub txtCapSociale__Cedente_GotFocus(sender As Object, e As EventArgs) Handles txtCapSociale__Cedente.GotFocus
        YellowColor(txtCapSociale__Cedente)
    End Sub

    ''' <summary>
    ''' The text is normalised to two decimals on leaving the box: empty text or a lone comma both
    ''' become 0, so they show as "0,00" under an Italian culture, and "10" shows as "10,00"; CDec
    ''' and FormatNumber follow the current culture's separators.
    ''' </summary>
    Private Sub txtCapSociale__Cedente_LostFocus(sender As Object, e As EventArgs) Handles txtCapSociale__Cedente.LostFocus
        WhiteColor(txtCapSociale__Cedente)
        Dim newValue As Decimal
        Dim myval As String = txtCapSociale__Cedente.Text

        If Len2(myval) = 0 Then
            newValue = 0
        ElseIf myval = "," Then
            newValue = 0
        Else
            If IsNumeric(myval) Then newValue = CDec(myval)
        End If

        txtCapSociale__Cedente.Text = FormatNumber(newValue, 2)

    End Sub

    ''' <summary>
    ''' Keys are filtered by code: digits 48–57 pass, and among lower codes only 8 (backspace), 3,
    ''' 22 and 24 (Ctrl+C, Ctrl+V, Ctrl+X), 44 (comma) and 46 (period) survive; anything else
    ''' becomes 0.
    ''' </summary>
    Private Sub txtCapSociale__Cedente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCapSociale__Cedente.KeyPress
        Dim k As Short = CShort(Asc(e.KeyChar))
        If k < 48 And k <> 24 And k <> 8 And k <> 44 And k <> 46 And k <> 3 And k <> 22 Then k = 0
        If k > 57 Then k = 0
        ' A period is turned into a comma, so typing "1500." shows "1500,"; a second separator is
        ' then dropped because the text already contains a comma.
        If e.KeyChar = "." Then k = 44
        If k = 44 And txtCapSociale__Cedente.Text.IndexOf(",") >= 0 Then k = 0

        ' Ctrl+V is kept only when the clipboard text is numeric, so pasting "abc" does nothing
        ' while pasting "12,5" goes through.
        If k = 22 Then
            'verifico se nella clipboard ce una stringa numerica
            If IsNumeric(My.Computer.Clipboard.GetText()) = False Then
                k = 0
            End If
        End If

        ' Chr(0) replaces a rejected key, so the text box inserts nothing for it.
        e.KeyChar = Chr(k)
    End Sub

    ''' <summary>
    ''' The chosen folder is only shown in txtPercorsoFile; it is saved through
    ''' _AggiornaPathFilaFattPA when the user confirms.
    ''' </summary>
    Private Sub btnSelezionaPath_Click(sender As Object, e As EventArgs) Handles btnSelezionaPath.Click
        ' scelta archivio in cui andranno tutti i file 
        '-------------------------------------------------------------------------
        Dim resoconto = New FolderBrowserDialog
        Dim StrCartSel As String

        resoconto.Description = "Selezionare una Cartella dove Copiare i file  "

        If resoconto.ShowDialog = DialogResult.OK Then
            StrCartSel = resoconto.SelectedPath

            ' For AllegatiDoc the archive folder strCartellaArchivio is placed between the chosen
            ' root and AllegatiDoc; otherwise NomeCartella is appended directly.
            If NomeCartella = "AllegatiDoc" Then

                '----- se il percorso è di rete verifico se la cartella radice termina con \ 

                If StrCartSel.Substring(0, 2) = "\\" Then

                    ' A network path such as \\server\share always gets a backslash before the
                    ' added folders.
                    txtPercorsoFile.Text = StrCartSel + "\" + strCartellaArchivio + "\" + "AllegatiDoc"

                Else

                    '----- verifico se la cartella radice termina con \ 
                    Dim lunghezzacartella As Long = Len(StrCartSel)
                    Dim uCarattere As String = StrCartSel.Substring(lunghezzacartella - 1, 1)

                    If uCarattere = "\" Then

                        txtPercorsoFile.Text = StrCartSel + strCartellaArchivio + "\" + "AllegatiDoc"

                    Else

                        txtPercorsoFile.Text = StrCartSel + "\" + strCartellaArchivio + "\" + "AllegatiDoc"

                    End If
                End If
            Else
                '----- se il percorso è di rete verifico se la cartella radice termina con \ 
                If StrCartSel.Substring(0, 2) = "\\" Then

                    txtPercorsoFile.Text = StrCartSel + "\" + NomeCartella

                Else

                    '----- verifico se la cartella radice termina con \ 
                    Dim lunghezzacartella As Long = Len(StrCartSel)
                    ' Only a local root like "D:\" ends with a backslash, so "D:\" gives
                    ' "D:\FatturePAFileXML" while "D:\Dati" gives "D:\Dati\FatturePAFileXML".
                    Dim uCarattere As String = StrCartSel.Substring(lunghezzacartella - 1, 1)

                    If uCarattere = "\" Then

                        txtPercorsoFile.Text = StrCartSel + NomeCartella

                    Else

                        txtPercorsoFile.Text = StrCartSel + "\" + NomeCartella

                    End If
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' The default is NomeCartella under strCartellaArchivio in the program's own directory;
    ''' CreateDirectory also builds the archive folder if it is missing.
    ''' </summary>
    Private Sub lnkPathPredefinito_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkPathPredefinito.LinkClicked

        Dim StrCartsel As String

        If System.IO.Directory.Exists(My.Application.Info.DirectoryPath() + "\" & strCartellaArchivio & "\" + NomeCartella) = False Then
            System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath() + "\" & strCartellaArchivio & "\" + NomeCartella)
        End If

        StrCartsel = My.Application.Info.DirectoryPath() + "\" & strCartellaArchivio & "\" + NomeCartella

        txtPercorsoFile.Text = StrCartsel

    End Sub

    Private Sub txtNazione_GotFocus(sender As Object, e As EventArgs) Handles txtNazione.GotFocus
        YellowColor(txtNazione)
    End Sub

    Private Sub txtNazione_LostFocus(sender As Object, e As EventArgs) Handles txtNazione.LostFocus
        WhiteColor(txtNazione)
    End Sub

    Private Sub txtCodNazione_GotFocus(sender As Object, e As EventArgs) Handles txtCodNazione.GotFocus
        YellowColor(txtCodNazione)
    End Sub

    Private Sub txtCodNazione_LostFocus(sender As Object, e As EventArgs) Handles txtCodNazione.LostFocus
        WhiteColor(txtCodNazione)
    End Sub

    ''' <summary>
    ''' The country is chosen through AperturaForm.visStati, which hands back the IDStato in
    ''' intElementoSel; zero keeps the previous name, and any exception leaves the fields as they
    ''' were at that moment.
    ''' </summary>
    Private Sub btnNazioneD2_Click(sender As Object, e As EventArgs) Handles btnNazioneD2.Click
        Try
            intElementoSel = 0
            Dim strnazione As String = Trim(txtNazione.Text)
            AperturaForm.visStati()


            If intElementoSel = 0 Or intElementoSel = 0 Then
                txtNazione.Text = strnazione
                Exit Sub
            Else
                ' Name and ISO code come from two separate lookups on the same IDStato, and both
                ' are trimmed before display.
                txtNazione.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_CodiciISOStati WHERE IDStato = '" & intElementoSel & "'"))
                txtCodNazione.Text = Trim(cl.sqlScalar_str("SELECT CodISO FROM Tab_CodiciISOStati WHERE IDStato = '" & intElementoSel & "'"))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPivaAzienda_GotFocus(sender As Object, e As EventArgs) Handles txtPivaAzienda.GotFocus
        YellowColor(txtPivaAzienda)
    End Sub

    Private Sub txtPivaAzienda_LostFocus(sender As Object, e As EventArgs) Handles txtPivaAzienda.LostFocus
        WhiteColor(txtPivaAzienda)
    End Sub

    Private Sub txtCodFIscaleAzienda_GotFocus(sender As Object, e As EventArgs) Handles txtCodFIscaleAzienda.GotFocus
        YellowColor(txtCodFIscaleAzienda)
    End Sub

    Private Sub txtCodFIscaleAzienda_LostFocus(sender As Object, e As EventArgs) Handles txtCodFIscaleAzienda.LostFocus
        WhiteColor(txtCodFIscaleAzienda)
    End Sub

    ''' <summary>
    ''' These two options are written at once on every click, unlike the other settings, which wait
    ''' for confirmation; closing with Esci still keeps them.
    ''' </summary>
    Private Sub chkMostraSerialeEScadenza_Click(sender As Object, e As EventArgs) Handles chkMostraSerialeEScadenza.Click
        Dim Stato As Boolean
        If chkMostraSerialeEScadenza.Checked = True Then
            Stato = True
        Else
            Stato = False
        End If
        _Agg_StatoCheckBox("SetMostraSerialeScadenzaLottiFIleXml", "", Stato)
    End Sub

    Private Sub chkMostraTaglieEColori_Click(sender As Object, e As EventArgs) Handles chkMostraTaglieEColori.Click
        Dim Stato As Boolean
        If chkMostraTaglieEColori.Checked = True Then
            Stato = True
        Else
            Stato = False
        End If
        _Agg_StatoCheckBox("SetMostraTagliaColoriFIleXml", "", Stato)
    End Sub

End Class
