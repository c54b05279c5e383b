Imports System.IO
Imports System.Text
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class PrimaNotaContabile
    Inherits System.Windows.Forms.Form

#Region "Menu Ribbon"


    ''' <summary>
    ''' Restores the saved heights of the six search panels, looked up by form name plus panel name.
    ''' A height is applied only when Len2 of the stored string is non-zero; otherwise the designer
    ''' height stays. The string converts implicitly to Integer on assignment, so a non-numeric
    ''' value raises an exception.
    ''' </summary>
    Private Sub LeggiParametriAltezzaMenuRicerca()
        Dim strHeight As String

        'legge altezza menu di ricerca
        strHeight = _VisStatoCampoTesto(Me.Name, "pan_TipoMovimento")
        If Len2(strHeight) Then
            pan_TipoMovimento.Height = strHeight
        End If

        strHeight = _VisStatoCampoTesto(Me.Name, "pan_Nominativo")
        If Len2(strHeight) Then
            pan_Nominativo.Height = strHeight
        End If

        strHeight = _VisStatoCampoTesto(Me.Name, "pan_TipoConto")
        If Len2(strHeight) Then
            pan_TipoConto.Height = strHeight
        End If

        strHeight = _VisStatoCampoTesto(Me.Name, "pan_StatoPag")
        If Len2(strHeight) Then
            pan_StatoPag.Height = strHeight
        End If

        strHeight = _VisStatoCampoTesto(Me.Name, "pan_DatiBanca")
        If Len2(strHeight) Then
            pan_DatiBanca.Height = strHeight
        End If

        strHeight = _VisStatoCampoTesto(Me.Name, "pan_ExpDatev")
        If Len2(strHeight) Then
            pan_ExpDatev.Height = strHeight
        End If
    End Sub

    Private Sub btnStampaDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

#End Region

    ''' <summary>
    ''' Renders whatever report rptPrimaNota's LocalReport currently holds to PDF and writes it
    ''' under strPercorsoPdf with a fixed name. A new export therefore replaces the previous file.
    ''' </summary>
    Sub EsportaInPdf()
        Dim strMimeType, strEncoding, strExtension As String
        Dim Streams() As String
        Dim strFilenameExport As String
        Dim output As Byte()
        Dim warnings() As Microsoft.Reporting.WinForms.Warning
        strFilenameExport = strPercorsoPdf & "\Prima Nota Contabile.pdf"
        ' With format "PDF" and empty device info, Render returns the whole document as one byte
        ' array. The mime type, encoding, extension, stream and warning out-parameters are filled
        ' but not read afterwards.
        output = rptPrimaNota.LocalReport.Render("PDF", "", strMimeType, strEncoding, strExtension, Streams, warnings)
        ' WriteAllBytes creates the file or overwrites an existing one.
        System.IO.File.WriteAllBytes(strPercorsoPdf & "\Prima Nota Contabile.pdf", output)
        MessageBox.Show("Il file Prima Nota Contabile.pdf è stata creato in " + strPercorsoPdf)


    End Sub

    ''' <summary>
    ''' Gathers the cell-0 ids of all selected rows into the shared CollectionArtInDoc and asks one
    ''' confirmation: singular wording for one row, the count for several. On yes it deletes each id
    ''' through EliminazioneNOte. The collection is cleared on every exit path, so the next call
    ''' starts from an empty list. Cell 0 must therefore hold the entry id.
    ''' </summary>
    Sub Elimina()

        For Each r As DataGridViewRow In dgPrimaNota.SelectedRows
            Me.intIDPrimaNota = r.Cells(0).Value

            CollectionArtInDoc.Add(intIDPrimaNota)
        Next
        ' A non-zero Count counts as True. With no selected rows nothing is asked and nothing is
        ' deleted.
        If CollectionArtInDoc.Count Then

            If CollectionArtInDoc.Count = 1 Then
                If MessageBox.Show("Eliminare la Nota corrente?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' With exactly one id, intIDPrimaNota equals it, because the loop above left
                    ' it holding the last and only row's id.
                    EliminazioneNOte(intIDPrimaNota)
                Else
                    CollectionArtInDoc.Clear()
                    Exit Sub
                End If
            Else
                If MessageBox.Show("Procedere con l'eliminazione delle " & CollectionArtInDoc.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Each deletion also reloads the grid and totals. Three selected rows mean
                    ' three deletes and three FiltraRecord calls.
                    For Each k In CollectionArtInDoc
                        EliminazioneNOte(k)
                    Next
                Else
                    CollectionArtInDoc.Clear()
                    Exit Sub
                End If
            End If

            CollectionArtInDoc.Clear()
        End If
    End Sub


    ''' <summary>
    ''' Ignores id 0. Otherwise it deletes the entry by id alone (the other three arguments are
    ''' Nothing), clears the id box and re-runs FiltraRecord so the grid and totals drop the row.
    ''' </summary>
    Sub EliminazioneNOte(intIDNota As Integer)
        If intIDNota = 0 Then Exit Sub

        SQL_DeleteInTabPrimaNotaCont(intIDNota, Nothing, Nothing, Nothing)
        txtIDPrimaNota.Clear()
        FiltraRecord()

    End Sub


    ''' <summary>
    ''' All four view handlers follow one pattern. The clicked option turns blue with white text and
    ''' the other three go transparent with black text. The bank-name column shows only for the
    ''' Banca and Cassa+Banca views, then the list is refiltered. Adding a view means updating all
    ''' four handlers.
    ''' </summary>
    Private Sub opz_fuori_cassa_Click(sender As Object, e As EventArgs) Handles opz_fuori_cassa.Click
        'imposta i colori dei radio selezionati
        opzCassaBanca.BackColor = Color.Transparent
        opzCassaBanca.ForeColor = Color.Black

        opzCassa.BackColor = Color.Transparent
        opzCassa.ForeColor = Color.Black

        opzBanca.BackColor = Color.Transparent
        opzBanca.ForeColor = Color.Black

        opz_fuori_cassa.BackColor = Color.FromArgb(44, 149, 207)
        opz_fuori_cassa.ForeColor = Color.White

        dgPrimaNota.Columns("NomeBanca").Visible = False
        FiltraRecord()

    End Sub

    Private Sub opzCassaBanca_Click(sender As Object, e As EventArgs) Handles opzCassaBanca.Click
        'imposta i colori dei radio selezionati
        opzCassaBanca.BackColor = Color.FromArgb(44, 149, 207)
        opzCassaBanca.ForeColor = Color.White

        opzCassa.BackColor = Color.Transparent
        opzCassa.ForeColor = Color.Black

        opzBanca.BackColor = Color.Transparent
        opzBanca.ForeColor = Color.Black

        opz_fuori_cassa.BackColor = Color.Transparent
        opz_fuori_cassa.ForeColor = Color.Black


        dgPrimaNota.Columns("NomeBanca").Visible = True
        FiltraRecord()

    End Sub

    Private Sub opzCassa_Click(sender As Object, e As EventArgs) Handles opzCassa.Click
        opzCassaBanca.BackColor = Color.Transparent
        opzCassaBanca.ForeColor = Color.Black

        'imposta i colori dei radio selezionati
        opzCassa.BackColor = Color.FromArgb(44, 149, 207)
        opzCassa.ForeColor = Color.White

        opzBanca.BackColor = Color.Transparent
        opzBanca.ForeColor = Color.Black

        opz_fuori_cassa.BackColor = Color.Transparent
        opz_fuori_cassa.ForeColor = Color.Black

        dgPrimaNota.Columns("NomeBanca").Visible = False
        FiltraRecord()
    End Sub

    Private Sub opzBanca_Click(sender As Object, e As EventArgs) Handles opzBanca.Click
        opzCassaBanca.BackColor = Color.Transparent
        opzCassaBanca.ForeColor = Color.Black

        opzCassa.BackColor = Color.Transparent
        opzCassa.ForeColor = Color.Black

        'imposta i colori dei radio selezionati
        opzBanca.BackColor = Color.FromArgb(44, 149, 207)
        opzBanca.ForeColor = Color.White

        opz_fuori_cassa.BackColor = Color.Transparent
        opz_fuori_cassa.ForeColor = Color.Black

        dgPrimaNota.Columns("NomeBanca").Visible = True
        FiltraRecord()
    End Sub


    ''' <summary>
    ''' Clears the bank selection, its id and account number. With empty combo text FiltraRecord
    ''' adds no IDBanca clause, so all banks show again.
    ''' </summary>
    Private Sub lnkAnnullaBanca_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAnnullaBanca.LinkClicked
        cmbNsBanca.Text = Nothing
        txtIDBancaNs.Text = Nothing
        txtCCNumNsAzienda.Clear()
        FiltraRecord()
    End Sub

    Private Sub cmbNsBanca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNsBanca.SelectedIndexChanged
        If bitAvviaFiltro = False Then Exit Sub

        ' SelectedValue converts to Integer. A non-zero id counts as True and triggers the CCNum
        ' lookup in TabBanche, while 0 clears the account-number box.
        Dim idBanca As Integer = cmbNsBanca.SelectedValue
        Dim strNumConto As String
        If idBanca Then

            strNumConto = cl.sqlScalar_str("SELECT CCNum FROM TabBanche WHERE IDBanca = '" & idBanca & "'")

            txtCCNumNsAzienda.Text = strNumConto

        Else

            txtCCNumNsAzienda.Clear()
        End If


        FiltraRecord()


    End Sub

    ''' <summary>
    ''' Either export checkbox refilters. FiltraRecord reads both boxes together to decide the
    ''' export condition.
    ''' </summary>
    Private Sub opzVisEsportati_CheckedChanged(sender As Object, e As EventArgs) Handles opzVisEsportati.CheckedChanged
        FiltraRecord()
    End Sub

    Private Sub visNonEsportati_CheckedChanged(sender As Object, e As EventArgs) Handles visNonEsportati.CheckedChanged
        FiltraRecord()
    End Sub
    ''' <summary>
    ''' Every filter control funnels into this method. It builds the AND-clause string from the
    ''' controls, picks ORDER BY from cmbOrdinaPer, loads the dataset through
    ''' SQL_DSTabPrimaNotaContabile, then binds the grid. AutoGenerateColumns is off, so only
    ''' designer columns show. Finally it recomputes the totals from the same dataset.
    ''' </summary>
    Sub FiltraRecord()

        Dim giorno, mese, anno As Integer
        Dim strBanca As String
        Dim strEsportati As String
        Dim bitEsportato As Boolean
        Dim strModPagamento As String
        Dim strTipoPagamento As String
        Dim intAnno As Integer
        Dim strOrdinaPer As String
        Dim idBanca As String

        Dim strRagGruppo As String
        Dim idAnagrafica As Integer
        Dim idConto As Integer


        giorno = Convert.ToInt32(DataNow.Day)
        ' Month and year of DataNow drive the current-month filter below.
        mese = DataNow.Month
        anno = DataNow.Year
        Dim intGiornoCorrente As String = FormattaDataISO(Date.Today)

        ' A blank year combo gives 0, so the year option with no year selected filters
        ' DATEPART(YEAR) = '0'. Non-numeric text gives 0 as well.
        Integer.TryParse(cmbAnno1.Text, intAnno)


        Dim filtro As New System.Text.StringBuilder

        ' Only one of the four view radios is checked. Cassa+Banca leaves strRagGruppo as Nothing,
        ' so the Select Case below adds no AccreditoIn clause and every type is listed.
        If opzBanca.Checked = True Then
            strRagGruppo = "Banca"
        End If

        If opzCassa.Checked = True Then
            strRagGruppo = "Cassa"
        End If

        If opz_fuori_cassa.Checked = True Then
            strRagGruppo = "Fuori Cassa\Storno Fattura"
        End If

        If opzCassaBanca.Checked = True Then
            strRagGruppo = Nothing
        End If

        If Len2(cmbModPagamento.Text) Then
            strModPagamento = Trim(cmbModPagamento.Text)
        Else
            strModPagamento = Nothing
        End If

        If Len2(cmbNsBanca.Text) Then
            idBanca = Convert.ToString(cmbNsBanca.SelectedValue)
        Else
            idBanca = Nothing
        End If

        ' The "Mostra Tutto" entry means no payment-type filter. Both sides of And are evaluated
        ' either way.
        If Len2(cmbTipoPagamento.Text) And cmbTipoPagamento.Text <> "Mostra Tutto" Then
            strTipoPagamento = Trim(cmbTipoPagamento.Text)
            filtro.Append(" AND (TabPrimaNotaContabile.TipoPagamento = '" & Apici(strTipoPagamento) & "')")
        End If


        ' Only one checked box restricts the export state. Both or neither leaves strEsportati
        ' Nothing, so no export clause is added.
        If visNonEsportati.Checked = True And opzVisEsportati.Checked = False Then
            strEsportati = "NonEsportati"
        ElseIf visNonEsportati.Checked = False And opzVisEsportati.Checked = True Then
            strEsportati = "SoloEsportati"
        Else
            strEsportati = Nothing
        End If

        ' VB compares Nothing to a string as an empty string, so this is True only for non-empty
        ' text.
        If strModPagamento <> Nothing Then

            filtro.Append(" AND (TabPrimaNotaContabile.DescrizionePagamento = '" & Trim(Apici(strModPagamento)) & "')")
        End If


        Dim txtTempTxt = Me.txtIDAnagr.Text
        Dim txtTempTxtConto = Me.txtIDConto.Text

        If Len2(txtTempTxt) = 0 Then
            idAnagrafica = 0
        Else
            ' Implicit Integer conversion of the text; non-numeric input throws here.
            idAnagrafica = Me.txtIDAnagr.Text
        End If
        If idAnagrafica = 0 Then

        Else
            If chkAgente.Checked Then

                filtro.Append(" AND (TabPrimaNotaContabile.IDAgente = '" & Convert.ToString(idAnagrafica) & "')")
            Else
                filtro.Append(" AND (TabPrimaNotaContabile.IDAnagrafica = '" & Convert.ToString(idAnagrafica) & "')")
            End If
        End If

        If Len2(txtTempTxtConto) = 0 Then
            idConto = 0
        Else
            idConto = Me.txtIDConto.Text
        End If

        If idConto = 0 Then

        Else
            filtro.Append(" AND (TabPrimaNotaContabile.IDTipoConto = '" & Convert.ToString(idConto) & "')")

        End If


        ' The bank id is round-tripped through Integer, so a non-numeric SelectedValue throws
        ' instead of being quoted into the clause.
        If idBanca <> Nothing Then
            Dim intIDBanca As Integer

            intIDBanca = Convert.ToInt32(idBanca)
            filtro.Append(" AND (TabPrimaNotaContabile.IDBanca = '" & Convert.ToString(intIDBanca) & "')")
        End If

        Select Case strRagGruppo
            Case "Cassa"
                filtro.Append(" AND (TabPrimaNotaContabile.AccreditoIn = 'Cassa') ")


            Case "Banca"
                filtro.Append(" AND (TabPrimaNotaContabile.AccreditoIn = 'Banca' )")

            Case "Fuori Cassa\Storno Fattura"
                filtro.Append(" AND (TabPrimaNotaContabile.AccreditoIn = 'Fuori Cassa\Storno Fattura' )")


        End Select

        ' Each period radio appends its own date fragment. FiltroDataGiorno, FiltroDataMese and
        ' FiltroDataDaA build them for the Data column, while the year option compares
        ' DATEPART(YEAR) to the combo's value.
        If opzGiornoCorr.Checked Then
            filtro.Append(FiltroDataGiorno("TabPrimaNotaContabile." & "Data", Date.Today))
        End If

        If opzMeseCorrente.Checked Then
            filtro.Append(FiltroDataMese("TabPrimaNotaContabile." & "Data", anno, mese))
        End If

        If opzAnno.Checked Then
            filtro.Append(" AND DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & Convert.ToString(intAnno) & "'")
        End If

        If opzDate.Checked Then
            filtro.Append(FiltroDataDaA("TabPrimaNotaContabile." & "Data", Me.dteDataInizio.Value, Me.dteDataFine.Value))
        End If

        ' Esportato is compared with Convert.ToString of a Boolean, "True" or "False". The
        ' not-exported case also takes NULL, so rows never flagged count as not exported.
        If strEsportati = "SoloEsportati" Then
            bitEsportato = True
            filtro.Append(" AND (TabPrimaNotaContabile.Esportato = '" & Convert.ToString(bitEsportato) & "')")
        ElseIf strEsportati = "NonEsportati" Then
            bitEsportato = False
            filtro.Append(" AND ((TabPrimaNotaContabile.Esportato = '" & Convert.ToString(bitEsportato) & "') OR (TabPrimaNotaContabile.Esportato IS NULL))")

        End If


        ' Index 0 sorts newest first, 1 oldest first, 2 by name. Index -1 (nothing selected) or
        ' any other index leaves strOrdinaPer as Nothing, and that is what
        ' SQL_DSTabPrimaNotaContabile receives.
        Select Case Convert.ToInt32(cmbOrdinaPer.SelectedIndex)
            Case 0
                strOrdinaPer = " ORDER BY Data DESC"
            Case 1
                strOrdinaPer = " ORDER BY Data"
            Case 2
                strOrdinaPer = " ORDER BY RagSociale_Nominativo"
            Case Else
                strOrdinaPer = Nothing
        End Select

        ' Substring(0) returns the whole string, and Trim drops the leading space, so the stored
        ' condition starts with "AND" or is empty.
        strCondizANDFiltrati = Trim(filtro.ToString.Substring(0))
        DSElencoNotaContabile = SQL_DSTabPrimaNotaContabile(strCondizANDFiltrati, strOrdinaPer)

        dgPrimaNota.AutoGenerateColumns = False
        dgPrimaNota.DataSource = DSElencoNotaContabile
        dgPrimaNota.DataMember = "TabPrimaNotaContabile"

        Call CalcoloTotali(DSElencoNotaContabile)

    End Sub
    ''' <summary>
    ''' Sums Entrate and Uscite over the first table for the overall totals, and again into cash,
    ''' bank and off-cash buckets keyed by AccreditoIn; other AccreditoIn values count only in the
    ''' overall totals. Example rows Cassa 100/0, Banca 50/20 and Fuori Cassa 0/30 give im1 150, im2
    ''' 50, cash 100/0, bank 50/20, off-cash 0/30 and a balance of 100. Entrate and Uscite must be
    ''' non-null, since DBNull does not convert to Decimal.
    ''' </summary>
    Sub CalcoloTotali(ByVal DSNotaContabile As DataSet)
        Dim im1, im2, imCassa1, imCassa2, imBanca1, imBanca2, imCassaBanca1, imCassaBanca2 As Decimal
        Dim txt As String
        For i As Integer = 0 To DSNotaContabile.Tables(0).Rows.Count - 1 Step 1
            im1 += DSNotaContabile.Tables(0).Rows(i).Item("Entrate")
            im2 += DSNotaContabile.Tables(0).Rows(i).Item("Uscite")
            txt = DSNotaContabile.Tables(0).Rows(i).Item("AccreditoIn")
            Select Case txt
                Case "Cassa"
                    imCassa1 += DSNotaContabile.Tables(0).Rows(i).Item("Entrate")
                    imCassa2 += DSNotaContabile.Tables(0).Rows(i).Item("Uscite")

                Case "Banca"
                    imBanca1 += DSNotaContabile.Tables(0).Rows(i).Item("Entrate")
                    imBanca2 += DSNotaContabile.Tables(0).Rows(i).Item("Uscite")
                Case "Fuori Cassa\Storno Fattura"
                    imCassaBanca1 += DSNotaContabile.Tables(0).Rows(i).Item("Entrate")
                    imCassaBanca2 += DSNotaContabile.Tables(0).Rows(i).Item("Uscite")
            End Select

        Next


        Dim im3 As Decimal
        Dim imBanca4 As Decimal


        'assegni incassati

        imBanca4 = 0
        im3 = 0

        ' Deducts uncashed cheques over the same period as the grid, but filtered on
        ' TabPagamenti.DataPagamento. Today and this month come from DataNow, and the year comes
        ' from cmbAnno1 (0 when blank).
        If opzAssegniIncassati.Checked Then
            Dim sSQL As String
            Dim strFiltro As New StringBuilder

            Dim giorno, mese, anno As Integer
            Dim txtDTPINIZIO As String
            Dim intAnno As Integer
            giorno = Convert.ToInt32(DataNow.Day)
            mese = DataNow.Month
            anno = DataNow.Year

            txtDTPINIZIO = Convert.ToDateTime(Convert.ToString(anno) & "/" & Convert.ToString(mese) & "/" & Convert.ToString(giorno))

            Integer.TryParse(cmbAnno1.Text, intAnno)

            If opzGiornoCorr.Checked = True Then
                strFiltro.Append(" AND DATEPART(DAY, TabPagamenti.DataPagamento) = '" & Convert.ToString(giorno) & "' AND DATEPART(month, TabPagamenti.DataPagamento) = '" & Convert.ToString(mese) & "' AND DATEPART(YEAR, TabPagamenti.DataPagamento) = '" & Convert.ToString(anno) & "'")
            End If

            If opzMeseCorrente.Checked Then
                strFiltro.Append(" AND DATEPART(month, TabPagamenti.DataPagamento) = '" & Convert.ToString(mese) & "' AND DATEPART(YEAR, TabPagamenti.DataPagamento) = '" & Convert.ToString(anno) & "'")
            End If

            If opzAnno.Checked = True Then
                strFiltro.Append(" AND DATEPART(YEAR, TabPagamenti.DataPagamento) = '" & Convert.ToString(intAnno) & "'")
            End If

            If opzDate.Checked Then

                strFiltro.Append(" AND TabPagamenti.DataPagamento >= '" & FormattaDataISO(dataInizio) & "' AND TabPagamenti.DataPagamento <= '" & FormattaDataISO(dataFine) & "'" _
                 )
            End If

            ' The period filter is appended after each OR branch. Because SQL binds AND tighter
            ' than OR, the query reads as (branch one AND period) OR (branch two AND period), and
            ' both branches keep the period.
            sSQL = "SELECT SUM(ImportoRata) AS ImportoResiduo FROM  TabPagamenti  WHERE (AssegnoIncassato = 0) AND (Entrata = 1) AND (TipoPagamento = 'Assegno') " & strFiltro.ToString.Substring(0) & " OR (AssegnoIncassato = 0) AND (Entrata = 1) AND (TipoPagamento = 'Assegno circolare') " & strFiltro.ToString.Substring(0) & ""
            im3 = cl._sqlScalar_dec(sSQL)

            sSQL = "SELECT SUM(ImportoRata) AS ImportoResiduo FROM  TabPagamenti  WHERE  (AssegnoIncassato = 0) AND (Uscita = 1) AND (TipoPagamento = 'Assegno') " & strFiltro.ToString.Substring(0) & " OR (AssegnoIncassato = 0) AND (Uscita = 1) AND (TipoPagamento = 'Assegno circolare')" & strFiltro.ToString.Substring(0) & ""
            imBanca4 = cl._sqlScalar_dec(sSQL)

        End If

        ' Deductions change only the overall and bank figures; cash and off-cash stay as summed.
        ' Example: im1 150 with im3 40 becomes 110, and bank income 50 becomes 10. With the option
        ' unchecked both deductions are 0 and nothing changes.
        im1 -= im3
        im2 -= imBanca4
        imBanca1 -= im3
        imBanca2 -= imBanca4

        ' The balance uses the reduced figures. From the example, 110 minus (50 - imBanca4).
        Dim imTotale As Decimal = im1 - im2

        ' Every box uses the same format, derived from SQL_intNumDecTotDoc and _TipoValuta.
        Me.txtTotImpEntrateCassa.Text = Format(imCassa1, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        Me.txtTotImpEntrateBanca.Text = Format(imBanca1, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        Me.txtTotFuoriCassaBancaE.Text = Format(imCassaBanca1, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))

        Me.txtTotImpUsciteCassa.Text = Format(imCassa2, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        Me.txtTotImpUsciteBanca.Text = Format(imBanca2, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        Me.txtTotFuoriCassaBancaU.Text = Format(imCassaBanca2, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))

        Me.txtTotSaldoEntrate.Text = Format(im1, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        Me.txtTotSaldoUscite.Text = Format(im2, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        Me.txtSaldoTotale.Text = Format(imTotale, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))

    End Sub
    Private Sub cmbRagSociale_SelectedIndexChanged(sender As Object, e As EventArgs)
        FiltraRecord()
    End Sub

    Private Sub cmbRagSociale_TextChanged(sender As Object, e As EventArgs)
        FiltraRecord()
    End Sub


    ''' <summary>
    ''' Resets the export flag on every selected row's cell-0 id, then refilters once so the list
    ''' and totals reflect the change. An empty grid returns before any update.
    ''' </summary>
    Private Sub lnkreimpostaesportatoANo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkreimpostaesportatoANo.LinkClicked
        Dim id As Integer
        If dgPrimaNota.RowCount = 0 Then Exit Sub

        For Each r As DataGridViewRow In dgPrimaNota.SelectedRows

            id = r.Cells(0).Value

            ImpostaEsportatoAFalse(id)

        Next
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Writes Esportato as the string form of False, matching how FiltraRecord compares the column.
    ''' The row is matched on IDPrimaNotaContabile.
    ''' </summary>
    Sub ImpostaEsportatoAFalse(intiD As Integer)
        Dim strSQL As String
        Dim bitEsportato As Boolean
        bitEsportato = False
        strSQL = "UPDATE " & "TabPrimaNotaContabile" &
           " SET Esportato " &
         " = '" & bitEsportato & "'" &
            "WHERE  IDPrimaNotaContabile = '" & intiD & "'"
        cl.UpdateQuery(strSQL, Nothing)
    End Sub
    ''' <summary>
    ''' Reads the document link from the current row only. A non-zero col_IDDocumento shows that
    ''' document's description and refuses the delete; otherwise Elimina removes all selected rows.
    ''' Any exception, including a missing current row, ends up in a message box.
    ''' </summary>
    Private Sub btnToolElimina_Click(sender As Object, e As EventArgs) Handles btnToolElimina.Click
        Try
            If dgPrimaNota.RowCount = 0 Then
                MessageBox.Show("Non ci sono righe da eliminare!")
                Exit Sub
            End If

            Dim idx As Integer = dgPrimaNota.CurrentRow.Index
            Dim idDoc As Integer = dgPrimaNota.Item("col_IDDocumento", idx).Value
            ' The cell value converts to Integer, and 0 means the entry is not tied to a document.
            If idDoc Then
                Dim strN As String
                strN = cl.sqlScalar_str("SELECT DescrizioneDoc FROM TabDocumenti WHERE IDDocumento ='" & idDoc & "'")
                MessageBox.Show("La nota selezionata è legata al documento " & vbCrLf & strN & vbCrLf & "Impossibile eliminare " & vbCrLf &
                                "Annullare il documento o il pagamento che l'ha generata" &
                                "", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Elimina()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the stored id and returns Cancel to whoever opened the form with ShowDialog.
    ''' </summary>
    Private Sub btnToolChiudi_Click(sender As Object, e As EventArgs) Handles btnToolChiudi.Click
        Me.intIDPrimaNota = 0
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

End Class
