Partial Public Class Form_RegNCreditoForn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False only when the user picks Cancel in the year-change prompt, which tells the
    ''' caller not to save. Yes replaces txtNumDoc with the next number for the new year, and No
    ''' keeps the current number. For example, if the original registration year is N and the new
    ''' one is N+1, the prompt appears; choosing Yes asks SQL_NuovoNumeroDoc for year N+1, the
    ''' cmbNr2 series and the current document type.
    ''' </summary>
    Private Function ConfermaCambioAnnoRegistrazione(ByVal nuovaDataRegistrazione As DateTime) As Boolean
        ' The new year is stored before any check, so intAnnoDocumento follows the new date even
        ' when the function later returns False.
        intAnnoDocumento = nuovaDataRegistrazione.Year

        ' No question is asked when Registra is set, when no original date is held, or when the
        ' year has not changed; the number is left as it is.
        If Registra OrElse Not _dataRegistrazioneOriginale.HasValue OrElse _dataRegistrazioneOriginale.Value.Year = nuovaDataRegistrazione.Year Then
            Return True
        End If

        Dim scelta = MessageBox.Show("La data di registrazione passa dall'anno " & _dataRegistrazioneOriginale.Value.Year.ToString() & " all'anno " & nuovaDataRegistrazione.Year.ToString() & "." & vbCrLf & vbCrLf & "Sì = assegna il prossimo numero disponibile del nuovo anno" & vbCrLf & "No = conserva il numero attuale" & vbCrLf & "Annulla = non salvare il documento", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        If scelta = DialogResult.Cancel Then
            Return False
        End If

        If scelta = DialogResult.Yes Then
            ' A blank series box becomes an empty string, so the next number is requested with no
            ' series.
            Dim nr2 = If(VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0, "", cmbNr2.Text.Trim)
            txtNumDoc.Text = CStr(Mod_FunzioniSQL.SQL_NuovoNumeroDoc(nuovaDataRegistrazione.Year, nr2, intTipoDocumento))
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns True with dataSaldoDoc left as Nothing when the box is blank. Returns False after
    ''' showing an error when the text cannot be read as a date. Otherwise it returns True with the
    ''' date part only. The ByRef value is cleared first, so a False result always leaves it
    ''' Nothing.
    ''' </summary>
    Private Function TryLeggiDataSaldoDocumento(ByRef dataSaldoDoc As DateTime?) As Boolean
        dataSaldoDoc = Nothing
        Dim testoDataSaldo = txtDataSaldoDoc.Text.Trim

        ' These strings are the empty forms of a date mask, so they count as no settlement date
        ' rather than as an invalid one.
        If testoDataSaldo = "" OrElse testoDataSaldo = "  /  /" OrElse testoDataSaldo = "/  /" OrElse testoDataSaldo = "__/__/____" Then
            Return True
        End If

        Dim parsedDate = Mod_SqlDataHelper.ToNullableDate(testoDataSaldo)

        If Not parsedDate.HasValue Then
            MessageBox.Show("Data saldo documento non valida.", "Errore data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' The time part is dropped, so comparisons made by the caller work on whole days.
        dataSaldoDoc = parsedDate.Value.Date
        Return True
    End Function

    ''' <summary>
    ''' Reports whether any payment is protected. The grid is checked first, then the stored rows.
    ''' One grid row that is settled, blocked, partly settled or has a readable payment date is
    ''' enough. For example, a row with dgBloccato true and a settled amount of 0 still returns
    ''' True.
    ''' </summary>
    Private Function PagamentiProtettiPresenti(ByVal intIDDoc As Integer) As Boolean
        For Each riga As DataGridViewRow In dgRatePagamenti.Rows
            ' The placeholder new row at the bottom of the grid holds no payment, so it is
            ' skipped.
            If riga Is Nothing OrElse riga.IsNewRow Then Continue For

            If Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(riga, "dgSaldato")) OrElse
               Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(riga, "dgBloccato")) OrElse
               Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(riga, "dgImportoSaldato")) > 0 OrElse
               Mod_SqlDataHelper.ToNullableDate(Mod_SqlDataHelper.GetGridCellValue(riga, "dgDataPagamento")).HasValue Then
                Return True
            End If
        Next

        ' With an id of zero or less, no query runs and only the grid decides.
        If intIDDoc > 0 Then
            ' ISNULL makes missing flags and amounts count as 0. RibaEmessa is checked only here,
            ' so a stored row can protect the document even when every grid row looks free.
            Dim strSQL As String = "SELECT COUNT(*) FROM TabPagamenti WHERE IDDocumento = " & intIDDoc & " AND TipoDocumento = " & intTipoDocumento & " AND (ISNULL(Saldato, 0) = 1 OR ISNULL(Bloccato, 0) = 1 OR ISNULL(ImportoSaldato, 0) > 0 OR DataPagamento IS NOT NULL OR ISNULL(RibaEmessa, 0) = 1)"

            If cl._sqlScalar_int(strSQL, Nothing) > 0 Then
                Return True
            End If
        End If

        Return False
    End Function

    Public Sub New()
        ' The collection is created before InitializeComponent, so it already exists while the
        ' designer controls are being built.
        ScadenzePagamenti = New Collection()
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        Dim blnSeleziona As Boolean = Mod_CreaFileConfig._ReadAutoSizeRows()
        ' With the auto-size option on, detail rows grow to fit wrapped text in the cells on
        ' screen.
        If blnSeleziona Then
            dgDettagli.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            dgDettagli.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub

    Private Sub Form_RegNCreditoForn_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' An empty detail grid closes the form with no prompt, no save and no Dispose call.
        If dgDettagli.RowCount = 0 Then Exit Sub
        ' When Registra is set, the user chooses to save, to reset through NuovoDocumento, or to
        ' keep the form open. Each of these branches exits before the Dispose call below.
        If Registra Then
            Dim dlgResult As DialogResult = MessageBox.Show("Attenzione documento non salvato " & vbNewLine & "Vuoi salvare il documento?",
                                                            My.Application.Info.Title,
                                                            MessageBoxButtons.YesNoCancel,
                                                            MessageBoxIcon.Question)

            If dlgResult = Windows.Forms.DialogResult.Yes Then
                Inserisci()
                Exit Sub
            ElseIf dlgResult = Windows.Forms.DialogResult.No Then
                NuovoDocumento()
                Exit Sub
            ElseIf dlgResult = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
        Else

            ' txtIDFattura must hold an integer here, or CInt raises an exception.
            intIDFattura = CInt(txtIDFattura.Text)

            Dim blnModDoc As Boolean
            ' A per-document-type setting decides whether edits are saved on close without asking.
            blnModDoc = Mod_CreaFileConfig._bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento)
            If blnModDoc Then
                ModificaDoc(intIDFattura)
            End If
        End If

        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
    End Sub

    ''' <summary>
    ''' Must run before the methods that use intTipoDocumento, such as numbering and the payment
    ''' query. It also caches the column indexes of dgDettagli by name, so other code can address
    ''' cells by index.
    ''' </summary>
    Public Sub TipoDoc(ByVal intIDTipoDoc As Integer)
        intTipoDocumento = intIDTipoDoc
        strDescrizioneDoc = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intTipoDocumento)
        nCol_CalcRitAcconto = ModuloFunzioniVarie2.FnumCol(dgDettagli, "CalcRitAcconto")
        nCol_IDCodIva = ModuloFunzioniVarie2.FnumCol(dgDettagli, "IDCodIva")
        nCol_AliquotaIVA = ModuloFunzioniVarie2.FnumCol(dgDettagli, "AliquotaIVA")
        nCol_IDTipoConto = ModuloFunzioniVarie2.FnumCol(dgDettagli, "IDTipoConto")
        ncol_TipoConto = ModuloFunzioniVarie2.FnumCol(dgDettagli, "colTipoConto")
        ncol_Importo = ModuloFunzioniVarie2.FnumCol(dgDettagli, "col_Importo")
        nCol_Importo4Dec = ModuloFunzioniVarie2.FnumCol(dgDettagli, "col_Importo4Dec")
        Return
    End Sub

    Private Sub Form_RegNCreditoForn_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles Me.Load
        Me.Icon = CType(IconaProgramma(), Icon)
        ' The included-documents tab is removed from the tab control on every load.
        TabSchede.TabPages.Remove(TabDocINclusi)

        ' "NoCopia" hides both links, "Locale" relabels one and shows the folder link, and
        ' "Personalizzato" shows the folder link. Any other value leaves the links as designed.
        If _tipologiaPathDocumenti() = "NoCopia" Then
            lnk_ApriCartellaPredef.Visible = False
            lnk_visPathPredefinito.Visible = False

        ElseIf _tipologiaPathDocumenti() = "Locale" Then
            lnk_visPathPredefinito.Text = "Visualizza percorso locale"
            lnk_ApriCartellaPredef.Visible = True

        ElseIf _tipologiaPathDocumenti() = "Personalizzato" Then
            lnk_ApriCartellaPredef.Visible = True
        End If
        Me.ActiveControl = txtNomInModifica
    End Sub

    Public Sub PopolaComboBox()
        PopolaModPagamenti()
        PopolaCmbIva()
    End Sub

    Private Sub btnFornitori_Click(sender As Object, e As EventArgs) Handles btnFornitori.Click
        Try
            ' intElementoSel is reset first, so a zero after the list dialog means no supplier was
            ' chosen.
            intElementoSel = 0
            AperturaForm.visElencoNominativiPerDoc(Me, intTipoDocumento, 2)
            Dim nomeInModifica As String = Trim(txtNomInModifica.Text)
            If intElementoSel = 0 Or intElementoSel = 0 Then
                'Invio TAB - non ho selezionato nessun nominativo
                If VerificaLunghezzaNulla.Len2(nomeInModifica) = 0 Then
                    ' With no selection, the trimmed name typed by the user is kept, or the box is
                    ' emptied if the name was blank.
                    txtNomInModifica.Text = vbNullString
                Else
                    txtNomInModifica.Text = nomeInModifica
                End If
            Else
                intIDFornitore = intElementoSel
                txtIDFornitore.Text = CStr(intIDFornitore)
                ' The supplier data is loaded before its default payments are inserted. Any
                ' exception raised along this path ends the handler with an error message.
                FiltraDatiFornitore(intElementoSel)
                InserisciPagamentiPredefinitiAutom()
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante il caricamento dei dati del fornitore:" & vbCrLf & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub


End Class
