Imports ClosedXML.Excel
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Partial Public Class Form_RegNCreditoForn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form from a saved document: the header row goes into the supplier, number, date,
    ''' total, withholding and payment fields, then the detail rows go into dgDettagli, and finally
    ''' attachments, payments and totals are refreshed. Any exception is caught and reported in a
    ''' message box, and the form keeps whatever it had filled up to that point.
    ''' </summary>
    Public Sub VIsualizzaDocumento(ByVal intID As Integer, ByVal bitDuplicazioneDoc As Boolean)

        Try
            ' The button text and Registra are set before the ID is checked, so even an early exit
            ' leaves the form in view mode rather than registration mode.
            btnRegistra.Text = "Modifica"
            Registra = False 'In modalità visualizzazione il documento non può essere salvato

            ' A zero or negative ID exits without a message, and every field keeps its previous
            ' content.
            If intID <= 0 Then Exit Sub
            intIDFattura = intID

            ' A missing dataset, a dataset with no tables or an empty first table all count as
            ' "not found". The method stops after the warning, before any field is touched.
            Dim DatiFattura As DataSet = SQL_DSTabDocumenti(intID)
            If DatiFattura Is Nothing OrElse
               DatiFattura.Tables.Count = 0 OrElse
               DatiFattura.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Documento non trovato.",
                        "Visualizza documento",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Warning)
                Exit Sub
            End If


            With DatiFattura.Tables(0).Rows(0)

                ' 1. Fornitore
                intIDFornitore = DbInteger(.Item("IDAnagrafica"))
                txtIDFornitore.Text = intIDFornitore.ToString()
                ' The supplier ID read from the row drives FiltraDatiFornitore, so the supplier's
                ' data is shown before the document's own fields.
                FiltraDatiFornitore(intIDFornitore)

                ' ID documento + numeri
                txtIDFattura.Text = DbInteger(.Item("IDDocumento")).ToString()
                txtNumDoc.Text = SafeText(.Item("NumeroDocumento")).Trim()

                ' Numero documento esterno
                txtIDFornitore.Text = intIDFornitore.ToString()
                txtNumFatt.Text = SafeText(.Item("NumFattFornitore")).Trim()

                ' --- Gestione tipo documento (definisce Fattura vs Nota di credito) ---
                If DatiFattura.Tables(0).Columns.Contains("TipoDocumento") Then
                    ' The type is only overwritten when the column exists and holds a non-zero
                    ' value. Otherwise intTipoDocumento keeps the value it already had, and that
                    ' value is later passed to FiltraPagamentiFornitore.
                    Dim tipoDoc As Integer = DbInteger(.Item("TipoDocumento"))
                    If tipoDoc <> 0 Then
                        intTipoDocumento = tipoDoc
                    End If
                End If

                Dim dataRegImp As Date? = ToNullableDate(.Item("DataDocumento"))
                Dim dataFornImp As Date? = ToNullableDate(.Item("DataFattFornitore"))

                ' Both dates are stored even when they are Nothing. NuovoDocumentoDuplicato resets
                ' these two fields to Nothing.
                _dataRegistrazioneOriginale = dataRegImp
                _dataDocumentoFornitoreOriginale = dataFornImp

                ' Data documento
                If dataRegImp.HasValue Then          'Data documento
                    ' When the registration date is null, DataDocumento, intAnnoDocumento and the
                    ' date picker all keep their previous values instead of being cleared.
                    DataDocumento = dataRegImp.Value.Date
                    intAnnoDocumento = dataRegImp.Value.Year
                End If

                If dataRegImp.HasValue Then
                    dteDataRegDoc.Value = dataRegImp.Value.Date
                End If

                If dataFornImp.HasValue Then
                    dteDataFattura.Value = dataFornImp.Value.Date
                End If

                ' Conto
                txtDescrizioneConto.Text = ""
                ' The header has no account of its own, so these fields are emptied; each detail
                ' line carries its own account type in the grid.
                txtIDConto.Text = ""

                ' Note generiche
                txtNotaDescrizione.Text = SafeText(.Item("NoteGeneriche"))

                ' --- FINANZIARI (TOTALI TAB_DOCUMENTI) ---
                Dim valTotaleIvato As Decimal = DbDecimal(.Item("TotaleIvato"))
                ' These are the totals as saved in the table. The CalcoloTotali call at the end
                ' recomputes totals from the grid lines.
                Dim valTotaleImponibile As Decimal = DbDecimal(.Item("TotaleImponibile"))
                Dim valTotaleIva As Decimal = DbDecimal(.Item("TotaleIva"))
                Dim ValNettoAPagare As Decimal = DbDecimal(.Item("NettoAPagare"))

                ' Every document total is shown with SQL_intNumDecTotDoc decimals, whereas line
                ' amounts use SQL_intNumDecPrz.
                txtTotIvato.Text = FormatNumber(valTotaleIvato, SQL_intNumDecTotDoc)
                txtTotImponibile.Text = FormatNumber(valTotaleImponibile, SQL_intNumDecTotDoc)
                txtTotIVA.Text = FormatNumber(valTotaleIva, SQL_intNumDecTotDoc)
                txtNettoAPagare.Text = FormatNumber(ValNettoAPagare, SQL_intNumDecTotDoc)

                ' Campi liberi
                txtLibero1.Text = SafeText(.Item("Libero1"))
                txtLibero2.Text = SafeText(.Item("Libero2"))
                txtLibero3.Text = SafeText(.Item("Libero3"))

                'Ritenuta Acconto - Quando l'utente seleziona che il documento ha una ritenuta viene attivato il campo percentuale e inserita la % predefinita.
                ' In questa parte siamo in VisualizzaDocumento se la percentuale è 0 disattiviamo la ritenuta,
                ' altrimenti la attiviamo e mostriamo i valori registrati.
                ' --- RITENUTA D'ACCONTO (modalità visualizzazione) ---
                Dim perc As Decimal = DbDecimal(.Item("percRitAcconto"))

                ' A stored percentage of exactly zero means the document has no withholding tax.
                ' Any other value, negative included, takes the "on" branch and shows the saved
                ' amounts.
                If perc = 0D Then
                    ' Nessuna ritenuta: stato "off"
                    Me.opzRitenutaAcconto.Checked = False
                    Me.opzRitenutaAcconto.BackColor = Color.Transparent

                    Me.txtPercRitAcconto.Enabled = False
                    Me.txtPercRitAccSuImp.Enabled = False

                    Me.lblRitAccontoSuImpon.Text = "Rit.Acconto (%) su Tot Impon."
                    Me.lblRitAccontoSuImpon.Enabled = False

                    Me.txtPercRitAcconto.Text = ""
                    ' In the "off" state the withholding amount shows zero with two decimals, and
                    ' the base percentage is reset to "100", meaning the whole taxable total.
                    Me.txtRitAccontoSuImp.Text = FormatNumber(0D, 2)
                    Me.txtRitAccontoSuImp.Enabled = False

                    Me.txtPercRitAccSuImp.Text = "100"

                    Me.lblNettoAPagare.Enabled = False
                    ' The net amount comes from the saved row in both branches, so it is never
                    ' recalculated here from the percentage.
                    Me.txtNettoAPagare.Text = FormatNumber(ValNettoAPagare, SQL_intNumDecTotDoc)
                    Me.txtNettoAPagare.Enabled = False

                Else
                    ' Ritenuta presente: stato "on"
                    Me.opzRitenutaAcconto.BackColor = Color.Lavender
                    Me.opzRitenutaAcconto.Checked = True

                    Me.txtPercRitAcconto.Enabled = True
                    Me.txtPercRitAccSuImp.Enabled = True

                    Me.lblRitAccontoSuImpon.Enabled = True
                    Me.txtRitAccontoSuImp.Enabled = True

                    Me.lblNettoAPagare.Enabled = True
                    Me.txtNettoAPagare.Enabled = True

                    ' Valori dal DB
                    Me.txtPercRitAcconto.Text = FormatNumber(perc, 2)
                    Me.txtRitAccontoSuImp.Text = FormatNumber(DbDecimal(.Item("RitAcconto")), SQL_intNumDecTotDoc)
                    Me.txtNettoAPagare.Text = FormatNumber(ValNettoAPagare, SQL_intNumDecTotDoc)
                    Me.txtPercRitAccSuImp.Text = FormatNumber(DbDecimal(.Item("percSuImponRitAcc")), 2)
                End If

                ' Acconto, Saldato, Da Saldare, Stato Pagamento
                txtAcconto.Text = FormatNumber(DbDecimal(.Item("Acconto")), SQL_intNumDecTotDoc)
                txtSaldato.Text = FormatNumber(DbDecimal(.Item("TotaleSaldato")), SQL_intNumDecTotDoc)
                txtDaSaldare.Text = FormatNumber(DbDecimal(.Item("TotaleSaldoResiduo")), SQL_intNumDecTotDoc)

                ' The payment amount field mirrors the saved net amount to pay, not the
                ' VAT-inclusive total.
                txtTotImportoPagamento.Text = FormatNumber(ValNettoAPagare, SQL_intNumDecTotDoc)

                Dim bitDocPagato As Boolean = DbBoolean(.Item("Pagato"))
                Dim datDataSaldoDoc As Date? = ToNullableDate(.Item("DataSaldoDoc"))

                ' The Pagato flag alone decides the panel colour and whether the link that changes
                ' the settlement date is visible.
                If bitDocPagato Then
                    opzDocSaldato.Checked = True
                    Me.panInfoPagDoc.BackColor = Color.LightGreen
                    Me.linkModDataSaldoDoc.Visible = True
                Else
                    opzDocSaldato.Checked = False
                    Me.panInfoPagDoc.BackColor = System.Drawing.Color.Salmon
                    Me.linkModDataSaldoDoc.Visible = False
                End If

                If datDataSaldoDoc.HasValue Then
                    txtDataSaldoDoc.Text = datDataSaldoDoc.Value.ToString("dd/MM/yyyy")
                Else
                    ' A null settlement date is shown as this blank day/month/year pattern, not as
                    ' an empty string.
                    txtDataSaldoDoc.Text = "  /  /"
                End If

                ' Modalità Pagamento
                Dim IntIDModPagamentoDoc As Integer = DbInteger(.Item("IDModPagamento"))
                ' ID 0 means no payment method is saved. If clearing the selection throws, the
                ' combo text is blanked instead.
                If IntIDModPagamentoDoc = 0 Then
                    Try
                        cmbPagamento.SelectedIndex = -1
                    Catch
                        cmbPagamento.Text = ""
                    End Try
                Else
                    cmbPagamento.SelectedValue = IntIDModPagamentoDoc
                End If

                ' Aggiornamento stato checkbox pagato
                opzPagato.Checked = bitDocPagato

                ' --- Flag ivato/imponibile ---
                opzInsPrzIvato.Checked = DbBoolean(.Item("DocConPrzIvati"))
                ' SelezionaIvatoNonIvato runs only after the VAT-inclusive flag has been set from
                ' the saved row.
                SelezionaIvatoNonIvato()

            End With

            ' DETTAGLI DOCUMENTO (lo facciamo fuori dal With,
            ' così non dobbiamo creare nuove righe DataRow per la sottotabella)
            dgDettagli.Rows.Clear()

            ' The grid was cleared just before this, so reloading the same document never doubles
            ' its lines. A missing or empty detail set leaves the grid empty.
            Dim DatiFatturaDett As DataSet = SQL_DSTabRegFatturaPagamenti_Dettaglio(intID)
            If DatiFatturaDett IsNot Nothing AndAlso
               DatiFatturaDett.Tables.Count > 0 AndAlso
               DatiFatturaDett.Tables(0).Rows.Count > 0 Then

                For Each rDett As DataRow In DatiFatturaDett.Tables(0).Rows

                    Dim rigaIDDett As Integer = DbInteger(rDett.Item("IDRiga"))
                    Dim rigaImporto As Decimal = DbDecimal(rDett.Item("Importo"))
                    Dim rigaIDCodIva As Integer = DbInteger(rDett.Item("IDCodiceIva"))
                    Dim rigaIDTipoConto As Integer = DbInteger(rDett.Item("IDTipoCOnto"))
                    Dim rigaDescrizione As String = SafeText(rDett.Item("Descrizione")).Trim()
                    Dim rigaCalcRitAcconto As Boolean = DbBoolean(rDett.Item("CalcRitAcconto"))
                    Dim rigaIDDocIncluso As Integer = DbInteger(rDett.Item("IDDocIncluso"))
                    Dim rigaIDTipoDocIncluso As Integer = DbInteger(rDett.Item("IDTipoDocIncluso"))

                    ' Rows.Add returns the index of the new row, and every cell below is addressed
                    ' through that index.
                    Dim IntRiga As Integer = dgDettagli.Rows.Add
                    ' Colonne nascoste {0: ID riga, 1: ID REGISTRO}
                    dgDettagli.Item(0, IntRiga).Value = rigaIDDett
                    ' Hidden column 1 receives the document ID. New lines added by AggiungiRiga
                    ' put 0 there instead.
                    dgDettagli.Item(1, IntRiga).Value = intID
                    ' The saved amount is stored as a Decimal here, while AggiungiRiga stores a
                    ' formatted string; CalcoliInDettagli converts either with CDec.
                    dgDettagli.Item(nCol_Importo4Dec, IntRiga).Value = rigaImporto
                    dgDettagli.Item(nCol_IDCodIva, IntRiga).Value = rigaIDCodIva
                    dgDettagli.Item(6, IntRiga).Value = rigaDescrizione

                    dgDettagli.Item(nCol_IDTipoConto, IntRiga).Value = rigaIDTipoConto
                    dgDettagli.Item(nCol_CalcRitAcconto, IntRiga).Value = rigaCalcRitAcconto
                    dgDettagli.Item("col_IDDocIncluso", IntRiga).Value = rigaIDDocIncluso
                    dgDettagli.Item("col_IDTipoDocIncluso", IntRiga).Value = rigaIDTipoDocIncluso

                    ' Aliquota IVA
                    If rigaIDCodIva = 0 Then
                        dgDettagli.Item(nCol_AliquotaIVA, IntRiga).Value = "Selezionare Aliquota  (Apri...)"
                    Else
                        dgDettagli.Item(nCol_AliquotaIVA, IntRiga).Value = SafeText(SQL_RicavaDescrIva(rigaIDCodIva)).Trim() + "  (Apri...)"
                    End If

                    ' Tipo conto
                    If rigaIDTipoConto = 0 Then
                        dgDettagli.Item(ncol_TipoConto, IntRiga).Value = "Tipo di Conto  (Apri...)"
                    Else
                        ' The account-type description is looked up with one scalar query per
                        ' line.
                        Dim strDescTipoConto As String = SafeText(cl.sqlScalar_str(
                        $"SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = {rigaIDTipoConto}")).Trim()
                        dgDettagli.Item(ncol_TipoConto, IntRiga).Value = strDescTipoConto + "  (Apri...)"
                    End If

                    ' --- Riferimento fattura collegata ---
                    If rigaIDDocIncluso <> 0 Then

                        Dim strNumFattFor As String = SafeText(cl.sqlScalar_str($"SELECT NumFattFornitore FROM TabDocumenti WHERE IDDocumento = {rigaIDDocIncluso}")).Trim()
                        If strNumFattFor <> "" Then
                            Dim DataFattFor As Date? = ToNullableDate(cl.sqlScalar_str($"SELECT DataFattFornitore FROM TabDocumenti WHERE IDDocumento = {rigaIDDocIncluso}"))
                            If DataFattFor.HasValue Then
                                dgDettagli.Item("colRifFattura", IntRiga).Value = "Fattura Fornitore n° " + strNumFattFor + " del " + DataFattFor.Value.ToString("dd/MM/yyyy")
                            End If
                        End If
                    End If

                    ' Ricalcola imponibile e ivato riga
                    CalcoliInDettagli(IntRiga)

                Next

            End If

            'Carica gli allegati del documento
            If Not bitDuplicazioneDoc Then
                ' Attachments are loaded only when the document is being viewed, not when it is
                ' being duplicated.
                Tab_FileAllegati(intID)
            End If

            'Filtra i pagamenti del documento
            FiltraPagamentiFornitore(intID, intTipoDocumento)

            ' Ricalcola i totali dei documenti per allineare visuale e importo nei pagamenti
            CalcoloTotali()

        Catch ex As Exception
            MessageBox.Show("Errore durante la visualizzazione del documento." & Environment.NewLine & ex.Message,
                        "Visualizza documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the VAT combo to the "TabellaCodiciIva" table, showing Descrizione and returning
    ''' IDCodiceIva as SelectedValue. Rebinding can change the current selection, which is why
    ''' btnDescIVA_Click saves the text first.
    ''' </summary>
    Public Sub PopolaCmbIva()

        'TabCodiciIva = Tabella Codici Iva
        Dim DsTabIvA As DataSet = SQL_DSTabellaCodiciIva(Nothing)
        cmbIVA.DataSource = DsTabIvA.Tables("TabellaCodiciIva")
        cmbIVA.DisplayMember = "Descrizione"
        cmbIVA.ValueMember = "IDCodiceIva"

    End Sub

    Public Sub PopolaModPagamenti()

        'TabModalitaPagamento = Tabella Modalità di Pagamento
        Dim DsTabModPagam As DataSet = SQL_DSTabModalitaPagamento(Nothing)
        cmbPagamento.DataSource = DsTabModPagam.Tables("TabModalitaPagamento")
        cmbPagamento.DisplayMember = "descrizione"
        cmbPagamento.ValueMember = "IDModPagamento"

    End Sub

    ''' <summary>
    ''' Opens the VAT-code window, then rebinds the combo. intElementoSel is reset to 0 before the
    ''' window opens, so it still being 0 afterwards means nothing was picked: the previous text is
    ''' then restored, otherwise the picked ID is selected. Errors are swallowed silently.
    ''' </summary>
    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click
        Try
            intElementoSel = 0
            Dim ValIva As String = cmbIVA.Text
            AperturaForm.visCodiciIva(Me)
            PopolaCmbIva()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(ValIva) = 0 Then
                    cmbIVA.Text = vbNullString
                Else
                    cmbIVA.Text = ValIva
                End If
            Else
                cmbIVA.SelectedValue = intElementoSel
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when registering a document that already has lines. In "Modifica"
    ''' mode, or with an empty grid, a new document starts straight away.
    ''' </summary>
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        If btnRegistra.Text = "Registra" Then
            If dgDettagli.Rows.Count > 0 Then
                If MessageBox.Show("Attenzione documento non salvato! " &
                                  "Vuoi annullare il documento in corso?", My.Application.Info.Title,
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question) = DialogResult.Yes Then
                    NuovoDocumento()
                End If
            Else
                NuovoDocumento()
            End If
        Else
            NuovoDocumento()
        End If

    End Sub

    ''' <summary>
    ''' Switches to registration mode with today's dates, clears the edited-item collection, the
    ''' grid and the fields, then asks for the next number. The year comes from the registration
    ''' date, so the numbering follows the current year.
    ''' </summary>
    Public Sub NuovoDocumento()

        'Abilita la registrazione di un nuovo documento
        Registra = True
        btnRegistra.Text = "Registra"
        txtNumFatt.Text = Nothing
        dteDataFattura.Value = DataNow.Date
        dteDataRegDoc.Value = DataNow.Date
        DataDocumento = dteDataRegDoc.Value
        intAnnoDocumento = CInt(DataDocumento.Year)
        'Svuota la collection degl'ID del documento in modifica
        CollectionArtInDoc.Clear()

        dgDettagli.Rows.Clear()

        If opzInsPrzIvato.Checked = True Then
            lblImporto.Text = "Importo Ivato"
            dgDettagli.Columns(3).HeaderText = "Importo ivato"
        Else
            lblImporto.Text = "Importo iva escl"
            dgDettagli.Columns(3).HeaderText = "Importo iva escl"
        End If

        ' Svuota i campi.
        PulisciCampi()
        Dim Nr2 As String = ""
        ' Nr2 is the trimmed text of cmbNr2, or empty when that combo is blank. It is passed with
        ' the year and document type to pick the numbering series.
        If Len2(cmbNr2.Text) = 0 Then Nr2 = "" Else Nr2 = Trim(cmbNr2.Text)
        txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, Nr2, intTipoDocumento)
        txtNomInModifica.Focus()
    End Sub
    ''' <summary>
    ''' Like NuovoDocumento, but it keeps the grid rows and field values already on the form and
    ''' clears only the supplier number and the saved original dates. The instalment collection is
    ''' rebuilt from the kept data at the end.
    ''' </summary>
    Public Sub NuovoDocumentoDuplicato()

        'Abilita la registrazione di un nuovo documento
        Registra = True
        btnRegistra.Text = "Registra"

        _dataRegistrazioneOriginale = Nothing
        _dataDocumentoFornitoreOriginale = Nothing

        txtNumFatt.Text = Nothing

        dteDataFattura.Value = DataNow.Date
        dteDataRegDoc.Value = DataNow.Date
        DataDocumento = dteDataRegDoc.Value
        intAnnoDocumento = CInt(DataDocumento.Year)
        'Svuota la collection degl'ID del documento in modifica
        CollectionArtInDoc.Clear()

        If opzInsPrzIvato.Checked = True Then
            lblImporto.Text = "Importo Ivato"
            dgDettagli.Columns(3).HeaderText = "Importo ivato"
        Else
            lblImporto.Text = "Importo iva escl"
            dgDettagli.Columns(3).HeaderText = "Importo iva escl"
        End If

        Dim Nr2 As String = ""
        If Len2(cmbNr2.Text) = 0 Then Nr2 = "" Else Nr2 = Trim(cmbNr2.Text)
        txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, Nr2, intTipoDocumento)
        InserisciRateInCollection()
    End Sub

    ''' <summary>
    ''' Requires a valid supplier and a non-blank description before a line is added. Focus then
    ''' returns to the amount box, ready for the next line.
    ''' </summary>
    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click

        'Verifica dopo la selezione del fornitore.
        If VerificaInserimentoFornitore() = False Then Exit Sub

        ' 1e) Se la descrizione è vuota, ferma l’inserimento e esci.
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("Inserire la descrizione!", "Campo Obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If

        AggiungiRiga()
        txtImporto.Focus()
    End Sub

    ''' <summary>
    ''' Builds one grid line from the input boxes; a blank amount, VAT code or account becomes 0.
    ''' Text that isn't a number makes Convert.ToDecimal or Convert.ToInt32 throw, and this method
    ''' has no handler of its own.
    ''' </summary>
    Public Sub AggiungiRiga()

        Dim At As Integer   'Aliquota IVa
        Dim IndiceRiga As Integer
        Dim intIDConto As Integer
        Dim valImporto As Decimal

        If Len2(txtImporto.Text) = 0 Then valImporto = CDec(0) Else valImporto = Convert.ToDecimal(txtImporto.Text)

        If Len2(cmbIVA.Text) = 0 Then
            At = 0
        Else
            ' The VAT ID comes from the combo's SelectedValue, so typed text that matches no list
            ' item yields no valid code.
            At = Convert.ToInt32(cmbIVA.SelectedValue)
        End If
        If Len2(txtIDConto.Text) = 0 Then
            intIDConto = 0
        Else
            intIDConto = Convert.ToInt32(txtIDConto.Text)
        End If

        ' --- CONVERSIONE PREZZO DA IVATO A NON IVATO (SE NECESSARIO) ---
        If opzInsPrzIvato.Checked = True Then
            valImporto = scorporoIVA(valImporto, At)
        End If
        ' --- PROCEDE REGISTRAZIONE PREZZO NON IVATO ---
        valImporto = CDec(valImporto)

        IndiceRiga = 0
        ' This is read before Rows.Add: rows are appended at the end, so the current count is the
        ' new row's index.
        IndiceRiga = dgDettagli.RowCount
        dgDettagli.Rows.Add()
        dgDettagli.Item(1, IndiceRiga).Value = 0
        ' The net amount is stored as text rounded to SQL_intNumDecPrz decimals. CalcoliInDettagli
        ' reads back this rounded value, not the unrounded result of scorporoIVA.
        dgDettagli.Item(nCol_Importo4Dec, IndiceRiga).Value = FormatNumber(valImporto, SQL_intNumDecPrz)
        dgDettagli.Item(nCol_IDCodIva, IndiceRiga).Value = At
        dgDettagli.Item(6, IndiceRiga).Value = Trim(txtDescrizione.Text)
        dgDettagli.Item(nCol_IDTipoConto, IndiceRiga).Value = intIDConto

        Dim bitCalcRitAcconto As Boolean

        ' bitCalcRitAcconto is never assigned, so lines added here always start with
        ' CalcRitAcconto False.
        dgDettagli.Item("CalcRitAcconto", IndiceRiga).Value = bitCalcRitAcconto

        dgDettagli.Item(nCol_IDCodIva, IndiceRiga).Value = At

        If At = 0 Then
            ' A line added without a VAT code shows "Selezionare Aliquota" without the "(Apri...)"
            ' suffix used for loaded lines.
            dgDettagli.Item(nCol_AliquotaIVA, IndiceRiga).Value = "Selezionare Aliquota"
        Else
            dgDettagli.Item(nCol_AliquotaIVA, IndiceRiga).Value = SQL_RicavaDescrIva(At).ToString + "  (Apri...)"
        End If
        dgDettagli.Item(nCol_IDTipoConto, IndiceRiga).Value = CInt(intIDConto)


        If intIDConto = 0 Then
            dgDettagli.Item(ncol_TipoConto, IndiceRiga).Value = "Tipo di Conto  (Apri...)"
        Else
            ' The account-type description is looked up by ID, and the "(Apri...)" suffix is
            ' appended as for loaded lines.
            Dim strDescTipoConto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto =" + "'" & CStr(intIDConto) & "'"))
            dgDettagli.Item(ncol_TipoConto, IndiceRiga).Value = strDescTipoConto + "  (Apri...)"
        End If


        ' Row values and totals are computed first. The instalment collection is rebuilt only
        ' while registering, and then the new line is selected.
        CalcoliInDettagli(IndiceRiga)
        If Registra Then
            InserisciRateInCollection()
        End If
        SelezionaRigaInserita(IndiceRiga)

    End Sub

    ''' <summary>
    ''' Selects the displayed-amount cell (column 3) of the given row, then marks the grid's current
    ''' row as selected.
    ''' </summary>
    Public Sub SelezionaRigaInserita(ByVal intIDIndice As Integer)

        dgDettagli.Item(3, intIDIndice).Selected = True
        dgDettagli.CurrentRow.Selected = True

    End Sub

    ''' <summary>
    ''' Recomputes one line: the net amount is the taxable base, and tax comes from CalcImpostaRiga.
    ''' Column 3 shows the gross amount in VAT-inclusive mode, or the net amount otherwise. Example:
    ''' net 100 with a rate of 22 gives tax 22 and a column 3 value of 122 in VAT-inclusive mode.
    ''' </summary>
    Public Sub CalcoliInDettagli(ByVal numRiga As Integer)

        Dim Iva As Integer = Convert.ToInt32(dgDettagli.Item(nCol_IDCodIva, numRiga).Value)
        Dim valImporto As Decimal = CDec(dgDettagli.Item(nCol_Importo4Dec, numRiga).Value)

        Dim ImportoRiga As Decimal = valImporto
        Dim ValImponibileRiga As Decimal = ImportoRiga
        dgDettagli.Item("TotImponibile", numRiga).Value = FormatNumber(ValImponibileRiga, SQL_intNumDecPrz)
        Dim ValImpostaRiga As Decimal = CalcImpostaRiga(Iva, ValImponibileRiga)
        ' Tax is stored unrounded; for example, 33.33 at a rate of 22 gives 7.3326.
        dgDettagli.Item("TotImposta", numRiga).Value = ValImpostaRiga
        Dim valImportoTotRiga As Decimal

        If opzInsPrzIvato.Checked = True Then
            ' The label and column header are reset on every call, so they follow opzInsPrzIvato
            ' even if it was changed after the line was added.
            lblImporto.Text = "Importo Ivato"
            dgDettagli.Columns(3).HeaderText = "Importo ivato"
            valImportoTotRiga = CalcImportoTotaleRiga(ValImponibileRiga, ValImpostaRiga)
            dgDettagli.Item(3, numRiga).Value = FormatNumber(valImportoTotRiga, SQL_intNumDecPrz)
        Else
            lblImporto.Text = "Importo iva escl"
            dgDettagli.Columns(3).HeaderText = "Importo iva escl"
            dgDettagli.Item(3, numRiga).Value = FormatNumber(valImporto, SQL_intNumDecPrz)
        End If
        ' Sets a numeric format such as "N2" when SQL_intNumDecPrz is 2.
        dgDettagli.Item("col_Importo", numRiga).Style.Format = "N" & CStr(SQL_intNumDecPrz)

        ' Document totals are refreshed after every single line calculation.
        CalcoloTotali()
    End Sub

    ''' <summary>
    ''' The tax is base times the rate returned by SQL_RicavaAliqIva, divided by 100, with no
    ''' rounding. For example, 250 at a rate of 10 gives 25.
    ''' </summary>
    Public Function CalcImpostaRiga(ByVal IntIDCodIva As Integer, ByVal valImponibileRiga As Decimal) As Decimal

        valImponibileRiga = CDec(valImponibileRiga)
        Dim valPercIva As Decimal = SQL_RicavaAliqIva(IntIDCodIva)
        Return (valImponibileRiga * valPercIva) / 100

    End Function

    ''' <summary>
    ''' The gross line amount is simply the taxable base plus the tax, for example 100 + 22 = 122.
    ''' </summary>
    Public Function CalcImportoTotaleRiga(ByVal valImponibileRiga As Decimal,
                                          ByVal valImpostaRiga As Decimal) As Decimal
        Return valImponibileRiga + valImpostaRiga
    End Function

End Class
