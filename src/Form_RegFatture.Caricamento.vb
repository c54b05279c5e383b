Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False only when the user picks Cancel, which tells the caller not to save. For
    ''' example, with a stored year Y and a new date in Y+1, the dialog appears: Yes replaces
    ''' txtNumDoc with the next free number of Y+1, and No keeps the current number.
    ''' </summary>
    Private Function ConfermaCambioAnnoRegistrazione(ByVal nuovaDataRegistrazione As Date) As Boolean
        intAnnoDocumento = nuovaDataRegistrazione.Year

        ' No question is asked for an unsaved document, for a missing stored date, or when only
        ' the day or month changed within the same year.
        If Registra OrElse _dataRegistrazioneOriginale Is Nothing OrElse _dataRegistrazioneOriginale.Value.Year = nuovaDataRegistrazione.Year Then
            Return True
        End If

        Dim risp = MessageBox.Show("La data di registrazione passa dall'anno " & _dataRegistrazioneOriginale.Value.Year.ToString() & " all'anno " & nuovaDataRegistrazione.Year.ToString() & "." & vbCrLf & vbCrLf &
                                   "Sì = assegna il prossimo numero disponibile del nuovo anno" & vbCrLf &
                                   "No = conserva il numero attuale" & vbCrLf &
                                   "Annulla = non salvare il documento", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        If risp = Windows.Forms.DialogResult.Cancel Then
            Return False
        End If

        If risp = Windows.Forms.DialogResult.Yes Then
            ' The series is passed as an empty string when Len2 reports zero length, otherwise as
            ' the trimmed combo text, so numbering is kept separate for each series.
            Dim strSerie As String = If(VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0, "", cmbNr2.Text.Trim)
            ' The new number depends on the new year, the series and the document type together.
            txtNumDoc.Text = SQL_NuovoNumeroDoc(nuovaDataRegistrazione.Year, strSerie, intTipoDocumento)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns True with dataSaldoDoc left as Nothing when the box is blank. It returns False only
    ''' after showing an error for text that cannot be read as a date, so callers can stop without
    ''' showing a second message.
    ''' </summary>
    Private Function TryLeggiDataSaldoDocumento(ByRef dataSaldoDoc As Date?) As Boolean
        dataSaldoDoc = Nothing

        Dim testo As String = txtDataSaldoDoc.Text.Trim

        ' These are the forms an untouched or cleared date mask can take after trimming; all of
        ' them count as "no date" rather than as an invalid date.
        If testo = "" OrElse testo = "  /  /" OrElse testo = "/  /" OrElse testo = "__/__/____" Then
            Return True
        End If

        Dim valore As Date? = ToNullableDate(testo)
        If valore Is Nothing Then
            MessageBox.Show("Data saldo documento non valida.", "Errore data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' Only the date part is kept, so any time component read from the text is dropped.
        dataSaldoDoc = valore.Value.Date
        Return True
    End Function

    ''' <summary>
    ''' Checks the instalments shown in the grid first, because they may include changes not yet
    ''' saved, and then the stored rows. It returns True as soon as one protected instalment is
    ''' found.
    ''' </summary>
    Private Function PagamentiProtettiPresenti(ByVal intIDDoc As Integer) As Boolean
        For Each r As DataGridViewRow In dgRatePagamenti.Rows
            ' The grid's placeholder row for new entries holds no instalment and would only add
            ' empty values.
            If r Is Nothing OrElse r.IsNewRow Then Continue For

            ' An instalment counts as protected when it is flagged as settled or locked, has a
            ' positive settled amount, or has any payment date.
            If DbBoolean(GetGridCellValue(r, "dgSaldato")) OrElse DbBoolean(GetGridCellValue(r, "dgBloccato")) OrElse DbDecimal(GetGridCellValue(r, "dgImportoSaldato")) > 0 OrElse ToNullableDate(GetGridCellValue(r, "dgDataPagamento")) IsNot Nothing Then
                Return True
            End If
        Next

        ' Only a document already stored (ID greater than 0) can have rows in TabPagamenti; a new
        ' document depends on the grid check alone.
        If intIDDoc > 0 Then
            ' The stored check also counts instalments with RibaEmessa set, which the grid check
            ' does not read. ISNULL makes NULL flags and amounts count as not protected.
            Dim strSql As String = "SELECT COUNT(*) " & _
                                   "FROM TabPagamenti " & _
                                   "WHERE IDDocumento = " & intIDDoc & " " & _
                                   "AND TipoDocumento = " & intTipoDocumento & " " & _
                                   "AND (ISNULL(Saldato, 0) = 1 OR ISNULL(Bloccato, 0) = 1 OR ISNULL(ImportoSaldato, 0) > 0 OR DataPagamento IS NOT NULL OR ISNULL(RibaEmessa, 0) = 1)"
            If cl._sqlScalar_int(strSql, Nothing) > 0 Then Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Sets the document type, the VAT-inclusive price option and the description, and caches the
    ''' grid column positions by name, so later code can index cells without repeated lookups.
    ''' </summary>
    Public Sub TipoDoc(intIDTipoDoc As Integer)
        intTipoDocumento = intIDTipoDoc
        opzInsPrzIvato.Checked = _MostraPrezziIvatiInDoc(intTipoDocumento)
        strDescrizioneDoc = DSFiltraDescrDocumento(intTipoDocumento)
        nCol_CalcRitAcconto = FnumCol(dgDettagli, "Col_CalcRitAcconto")
        ncol_CentroDiCosto = FnumCol(dgDettagli, "CentroDiCosto")
        ncol_IDCentroDiCosto = FnumCol(dgDettagli, "IDCentroDiCosto")
        nCol_IDCodIva = FnumCol(dgDettagli, "IDCodIva")
        nCol_AliquotaIVA = FnumCol(dgDettagli, "AliquotaIVA")
        nCol_IDTipoConto = FnumCol(dgDettagli, "IDTipoConto")
        ncol_TipoConto = FnumCol(dgDettagli, "colTipoConto")
        ncol_Importo = FnumCol(dgDettagli, "col_Importo")
        nCol_Importo4Dec = FnumCol(dgDettagli, "col_Importo4Dec")

        '-----recupera il valore di CENTRI DI COSTO (TAB_PARAMETRI)
        Dim bitVis As Boolean = cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
        If bitVis = True Then
            dgDettagli.Columns("CentroDiCosto").Visible = True
            btnCentriDiCosto.Visible = True
            cmbCentriDiCosto.Visible = True
            lnkcancellaCentriCosto.Visible = True
            lblCentriDiCosto.Visible = True

            ' The cost-centre list is loaded only when the feature is visible.
            PopolaCentroDiCosto()
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
            btnCentriDiCosto.Visible = False
            cmbCentriDiCosto.Visible = False
            lnkcancellaCentriCosto.Visible = False
            lblCentriDiCosto.Visible = False
        End If
    End Sub

    Private Sub Form_RegFatture_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'MODIFICA
        If dgDettagli.RowCount = 0 Then Exit Sub
        If Registra = True Then
            Dim rispMsg As DialogResult
            rispMsg = MessageBox.Show("Attenzione documento non salvato " & vbCrLf &
                   "Vuoi salvare il documento?", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' Yes saves the new document, and No resets the form through NuovoDocumento; both let
            ' the close go ahead. Cancel sets e.Cancel, so the form stays open.
            If rispMsg = Windows.Forms.DialogResult.Yes Then
                RegistraNuovoDoc()
                Exit Sub
            ElseIf rispMsg = Windows.Forms.DialogResult.No Then
                NuovoDocumento()
                Exit Sub
            ElseIf rispMsg = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
        Else
            ' For a document that is already stored, its ID is read back from txtIDFattura.
            ' Changes are saved without asking only if the setting for this document type allows
            ' it.
            intIDFattura = CInt(txtIDFattura.Text)
            If _bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) Then ModificaDocumento(intIDFattura)
        End If
        ' Reached only on the stored-document path, because every answer in the unsaved branch
        ' exits earlier.
        Me.BeginInvoke(New MethodInvoker(AddressOf MyBase.Dispose))
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub Form_RegFatture_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Puts the cursor on the supplier name when the form first appears.
        txtNomInModifica.Focus()
    End Sub

    Private Sub Form_RegFatture_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()

        ' Links not set by any branch keep the visibility given in the designer for any other path
        ' mode.
        If _tipologiaPathDocumenti() = "NoCopia" Then
            '---nasconde l'apertura della cartella predefinita   
            lnk_ApriCartellaPredef.Visible = False
            lnk_visPathPredefinito.Visible = False
        ElseIf _tipologiaPathDocumenti() = "Locale" Then
            lnk_visPathPredefinito.Text = "Visualizza percorso locale"
            lnk_ApriCartellaPredef.Visible = True
        ElseIf _tipologiaPathDocumenti() = "Personalizzato" Then
            lnk_ApriCartellaPredef.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the payment-mode list first and then the VAT list.
    ''' </summary>
    Sub PopolaComboBox()
        PopolaModPagamenti()
        PopolaCmbIva()
    End Sub

    Private Sub btnFornitori_Click(sender As System.Object, e As System.EventArgs) Handles btnFornitori.Click
        Try
            ' Reset so that closing the list without choosing anyone leaves the value at 0, which
            ' is tested below.
            intElementoSel = 0
            visElencoNominativiPerDoc(Me, intTipoDocumento, 2)   '---NOTA DI CREDITO, FATTURA, ECC....
            Dim strFornitoreTmp As String = Trim(txtNomInModifica.Text)

            ' Zero means nothing was picked: the name typed before opening the list is kept, or
            ' the box is cleared if that name was blank.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strFornitoreTmp) = 0 Then
                    txtNomInModifica.Text = Nothing
                Else
                    txtNomInModifica.Text = strFornitoreTmp
                End If

                Exit Sub
            End If

            ' The chosen supplier is stored in the field and mirrored in txtIDFornitore. Their
            ' data is loaded, and only after that are the default payments added. Any exception
            ' thrown in this chain is caught and shown to the user; fields already set stay as
            ' they are.
            intIDFornitore = intElementoSel
            txtIDFornitore.Text = intIDFornitore
            FiltraDatiFornitore(intElementoSel)
            InserisciPagamentiPredefinitiAutom()
            '-------------------------------------------------
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
