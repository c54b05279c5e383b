Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO.StringReader
Imports System.Convert
Imports Microsoft.Reporting.WinForms
Imports ClosedXML.Excel

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    'ID tipo documento: le fatture (immediate e accompagnatorie) sono tipo 2, le proforma tipo 7
    Private Enum TipoDocumento As Integer
        FATTURA_IMMEDIATA = 2
        FATTURA_ACCOMPAGNATORIA = 2
        ORDINE_FORNITORE = 4
        PREVENTIVO = 6
        PROFORMA_EMESSE = 7
        PROFORMA_RESI = 7
    End Enum

#Region "Registra Provvigioni"
    ' *******************************************************
    ' Registra le provvigioni partendo dalla data documento
    ' *******************************************************
    Public Sub RegistraProvvigioni(strDataDoc As String, strCliente As String)
        ' Turns the text date into a Date, falling back to the DataDoc picker when the text gives
        ' no value, then passes it to the Date overload. Errors are shown and not rethrown, so the
        ' caller carries on after a failed commission write.
        Try
            Dim dtDataDoc As Date? = Mod_SqlDataHelper.ToNullableDate(strDataDoc)

            ' Fallback order: the passed text first, then DataDoc.Value, so an empty or unreadable
            ' string still gets a date from the picker.
            If Not dtDataDoc.HasValue Then dtDataDoc = Mod_SqlDataHelper.ToNullableDate(DataDoc.Value)

            ' If neither source gives a date, no commission row is written and the user is told
            ' that only the document was saved.
            If Not dtDataDoc.HasValue Then
                MessageBox.Show("Data documento non valida. Impossibile registrare le provvigioni." & vbCrLf & "Il documento è stato registrato, ma la provvigione non è stata scritta.", "Provvigioni documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' .Date drops any time part, so the commission is always stored with a date-only
            ' value.
            RegistraProvvigioni(dtDataDoc.Value.Date, strCliente)

        Catch ex As Exception
            MessageBox.Show("Errore durante la preparazione della data documento per le provvigioni." & vbCrLf & ex.Message, "Provvigioni documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ' *******************************************************
    ' Registra le provvigioni agente
    ' *******************************************************
    Public Sub RegistraProvvigioni(DataDocProvvigione As Date, strCliente As String)
        ' Reads every value from form controls and form-level fields, so the totals and commission
        ' textboxes must already hold the current document's figures before this is called.
        Try
            Dim intIDAgente As Integer
            Dim strNomeAgente As String

            'Controllo se è stato indicato un Agente per il documento
            If 0 = Len2(txtIDAgente.Text) OrElse txtIDAgente.Text = "0" Then Exit Sub

            'Se il documento è associato ad un agente allora scrivo le provvigioni dell'agente
            intIDAgente = DbInteger(txtIDAgente.Text)
            ' The agent name comes from txtAgenteInModifica and is trimmed, while the ID comes
            ' from txtIDAgente; both must refer to the same agent.
            strNomeAgente = Trim(txtAgenteInModifica.Text)

            ' The totals are re-read from their formatted textboxes through DbDecimal rather than
            ' taken from the detail rows.
            Dim decTotImponibile As Decimal = DbDecimal(txtTotImponibile.Text)
            Dim decTotIVA As Decimal = DbDecimal(txtTotIVA.Text)
            Dim decTotIvato As Decimal = DbDecimal(txtTotIvato.Text)
            Dim decTotProvvAgente As Decimal

            ' The settlement date is gathered only when the document is marked as settled.
            ' Otherwise dtDataLiquidazione stays Nothing and is passed on as an empty date.
            Dim bLiquidata As Boolean = opzLiquidata.Checked
            Dim dtDataLiquidazione As Date? = Nothing
            Dim strDataLiquidazione As String = Nothing

            If bLiquidata Then
                ' txtDataLiquidazione is tried first and dteDataLiquidazione is the fallback, the
                ' same order used for the document date.
                dtDataLiquidazione = Mod_SqlDataHelper.ToNullableDate(txtDataLiquidazione.Text)

                If Not dtDataLiquidazione.HasValue Then dtDataLiquidazione = Mod_SqlDataHelper.ToNullableDate(dteDataLiquidazione.Value)

                If dtDataLiquidazione.HasValue Then
                    ' The chosen date is formatted and written back into txtDataLiquidazione so
                    ' the textbox shows the date being stored. The value sent to the database is
                    ' dtDataLiquidazione, not this string.
                    strDataLiquidazione = Mod_SqlDataHelper.DataPerDescrizione(dtDataLiquidazione.Value.Date)
                    txtDataLiquidazione.Text = strDataLiquidazione
                Else
                    strDataLiquidazione = Nothing
                End If
            End If

            Dim strCodCategProvv As String = Trim(txtCodCategProvv.Text)
            Dim decPercProvv As Decimal = DbDecimal(txtProvviggione.Text)
            ' strTipoCalcolo decides which precomputed total becomes the agent's commission;
            ' decPercProvv and strCodCategProvv are stored next to it unchanged.
            Dim strTipoCalcolo As String = Trim(txtTipoCalcoloProvv.Text)

            'Calcolo Tot Provv su Imponibile
            Select Case strTipoCalcolo
                ' Each calculation mode has its own total textbox. For example, "ProvvFissaAgente"
                ' takes txtCalcTotProvvSuInteroDoc. An empty or unknown mode gives a commission of
                ' 0, but the row is still written.
                Case "CategorieProvv"
                    decTotProvvAgente = DbDecimal(txtCalcTotProvvPerCategorie.Text)
                Case "ProvvFissaAgente"
                    decTotProvvAgente = DbDecimal(txtCalcTotProvvSuInteroDoc.Text)
                Case "ProvvPerArticolo"
                    decTotProvvAgente = DbDecimal(txtCalcTotProvvFissaAdOgniArt.Text)
                Case Else
                    decTotProvvAgente = 0
            End Select

            ' intIDDocumento, intIDCliente, intTipoDocumento and strDescrizioneDocumento are
            ' form-level fields and must already describe the saved document. Together, IDDoc and
            ' TipoDoc are the key that MOdificaProvvigione later searches by.
            ModSQL_ElencoProvvigioni.SQL_Ins_Provvigioni(intIDDocumento, intIDAgente, intIDCliente, strNomeAgente, Trim(strCliente),
                                                         intTipoDocumento, strDescrizioneDocumento, DataDocProvvigione.Date,
                                                         decTotIvato, decTotIVA, decTotImponibile, decTotProvvAgente,
                                                         bLiquidata, dtDataLiquidazione, strTipoCalcolo, decPercProvv,
                                                         strCodCategProvv, 0)
        Catch ex As Exception
            ' Failures are reported to the user but swallowed, so saving the document is not
            ' rolled back.
            MessageBox.Show("Errore durante la registrazione delle provvigioni del documento." & vbCrLf & ex.Message, "Provvigioni documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Does the same date preparation as the text overload of RegistraProvvigioni, then runs the
    ''' update path instead of always inserting.
    ''' </summary>
    Public Sub MOdificaProvvigione(strDataDoc As String, strCliente As String)
        Try
            Dim DataDocProvvigione As Date? = Mod_SqlDataHelper.ToNullableDate(strDataDoc)

            If Not DataDocProvvigione.HasValue Then DataDocProvvigione = Mod_SqlDataHelper.ToNullableDate(DataDoc.Value)

            If Not DataDocProvvigione.HasValue Then
                MessageBox.Show("Data documento non valida. Impossibile aggiornare le provvigioni." & vbCrLf & "Il documento è stato modificato, ma la provvigione non è stata aggiornata.", "Provvigioni documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            MOdificaProvvigione(DataDocProvvigione.Value.Date, strCliente)

        Catch ex As Exception
            MessageBox.Show("Errore durante la preparazione della data documento per la modifica delle provvigioni." & vbCrLf & ex.Message, "Provvigioni documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Unlike RegistraProvvigioni, a missing agent does not end the method early: it sets the agent
    ''' ID to 0 so that any existing commission rows for the document are deleted.
    ''' </summary>
    Public Sub MOdificaProvvigione(DataDocProvvigione As Date, strCliente As String)
        Try
            Dim intIDAgente As Integer
            Dim strNomeAgente As String = ""

            'Controllo se è stato indicato un Agente per il documento
            If 0 = Len2(txtIDAgente.Text) OrElse txtIDAgente.Text = "0" Then
                ' 0 is the no-agent marker that the branch below tests for.
                intIDAgente = 0
            Else
                intIDAgente = DbInteger(txtIDAgente.Text)
                strNomeAgente = Trim(txtAgenteInModifica.Text)
            End If

            Dim decTotImponibile As Decimal = DbDecimal(txtTotImponibile.Text)
            Dim decTotIVA As Decimal = DbDecimal(txtTotIVA.Text)
            Dim decTotIvato As Decimal = DbDecimal(txtTotIvato.Text)
            Dim decTotProvvAgente As Decimal

            Dim bLiquidata As Boolean = opzLiquidata.Checked
            Dim dtDataLiquidazione As Date? = Nothing
            Dim strDataLiquidazione As String = Nothing

            If bLiquidata Then
                dtDataLiquidazione = Mod_SqlDataHelper.ToNullableDate(txtDataLiquidazione.Text)

                If Not dtDataLiquidazione.HasValue Then dtDataLiquidazione = Mod_SqlDataHelper.ToNullableDate(dteDataLiquidazione.Value)

                If dtDataLiquidazione.HasValue Then
                    strDataLiquidazione = Mod_SqlDataHelper.DataPerDescrizione(dtDataLiquidazione.Value.Date)
                    txtDataLiquidazione.Text = strDataLiquidazione
                Else
                    strDataLiquidazione = Nothing
                End If
            End If

            Dim strCodCategProvv As String = Trim(txtCodCategProvv.Text)
            Dim decPercProvv As Decimal = DbDecimal(txtProvviggione.Text)
            Dim strTipoCalcolo As String = Trim(txtTipoCalcoloProvv.Text)

            'Calcolo Tot Provv su Imponibile
            Select Case strTipoCalcolo
                Case "CategorieProvv"
                    decTotProvvAgente = DbDecimal(txtCalcTotProvvPerCategorie.Text)
                Case "ProvvFissaAgente"
                    decTotProvvAgente = DbDecimal(txtCalcTotProvvSuInteroDoc.Text)
                Case "ProvvPerArticolo"
                    decTotProvvAgente = DbDecimal(txtCalcTotProvvFissaAdOgniArt.Text)
                Case Else
                    decTotProvvAgente = 0
            End Select

            ' Counts the commission rows with this document's ID and type. Both fields are part of
            ' the key, so a document of another type with the same ID is counted separately.
            Dim nRecord As Integer = ModSQL_ElencoProvvigioni.SQL_ContaNumRecord_ElencoProvvigioni("WHERE IDDoc = " & intIDDocumento & " AND TipoDoc = " & intTipoDocumento)

            ' There are three outcomes. No agent deletes the document's rows, if there are any. An
            ' agent with existing rows updates them. An agent with no rows inserts one. Example:
            ' removing the agent from an invoice that already has one row gives nRecord = 1 and
            ' intIDAgente = 0, so the row is deleted.
            If 0 = intIDAgente Then
                If nRecord <> 0 Then ModSQL_ElencoProvvigioni.SQL_EliminaIn_ElencoProvvigioni("WHERE IDDoc = " & intIDDocumento & " AND TipoDoc = " & intTipoDocumento)
            Else
                If nRecord <> 0 Then
                    ' The update passes the same values as the insert, except for the trailing 0
                    ' that only the insert takes.
                    ModSQL_ElencoProvvigioni.SQL_Agg_Provvigioni(intIDDocumento, intIDAgente, intIDCliente, strNomeAgente, Trim(strCliente),
                                                             intTipoDocumento, strDescrizioneDocumento, DataDocProvvigione.Date,
                                                             decTotIvato, decTotIVA, decTotImponibile, decTotProvvAgente,
                                                             bLiquidata, dtDataLiquidazione, strTipoCalcolo, decPercProvv,
                                                             strCodCategProvv)
                Else
                    ' This path covers an agent added to a document that was saved without one, so
                    ' the document ends up with a commission row.
                    ModSQL_ElencoProvvigioni.SQL_Ins_Provvigioni(intIDDocumento, intIDAgente, intIDCliente, strNomeAgente, Trim(strCliente),
                                                         intTipoDocumento, strDescrizioneDocumento, DataDocProvvigione.Date,
                                                         decTotIvato, decTotIVA, decTotImponibile, decTotProvvAgente,
                                                         bLiquidata, dtDataLiquidazione, strTipoCalcolo, decPercProvv,
                                                         strCodCategProvv, 0)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante la modifica delle provvigioni del documento." & vbCrLf & ex.Message, "Provvigioni documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Resets every agent and commission control. Afterwards RegistraProvvigioni writes nothing,
    ''' and MOdificaProvvigione deletes the document's commission rows.
    ''' </summary>
    Public Sub PulisciCampiAgente()
        ' The textbox ends up holding "0", the value that both commission methods read as no
        ' agent.
        txtIDAgente.Text = Nothing : txtIDAgente.Text = 0
        txtAgenteInModifica.Text = Nothing
        ' Zero is formatted with SQL_intNumDecTotDoc decimals, to match how the totals are shown.
        txtProvviggione.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        txtTipoCalcoloProvv.Text = "" : txtVisTipoCalcoloProvv.Text = ""
        txtTipoCalcoloProvv.Clear()
        'SELEZIONO IL CALCOLO DELLE PROVVIGIONI
        txtCodCategProvv.Text = Nothing : txtDescrCategProvv.Text = Nothing
        ' All three calculation-mode buttons are set to the unselected image, so none of them
        ' looks selected.
        btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
        btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
        btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse
        txtCalcTotProvvPerCategorie.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        txtCalcTotProvvSuInteroDoc.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        txtCalcTotProvvFissaAdOgniArt.Text = FormatNumber(0, SQL_intNumDecTotDoc)
    End Sub
#End Region

#Region "Pagamenti"
    ''' <summary>
    ''' Toggles the document's issued state and keeps DocEmesso in TabDocumenti and the instalment
    ''' rows in TabPagamentiPrimaRegistrazione in step with it. An ID of 0 returns before anything
    ''' changes.
    ''' </summary>
    Private Sub BtnFatturaEmessa_Click(sender As Object, e As EventArgs) Handles BtnFatturaEmessa.Click
        intIDDocumento = Convert.ToInt32(txtIDDoc.Text)
        If intIDDocumento = 0 Then Return
        ' The checkbox is unchecked, so this branch marks the invoice as issued.
        If chkFattEmessa.Checked = False Then           '    Fatt Emessa = 0
            chkFattEmessa.Checked = True
            BtnFatturaEmessa.BackgroundImage = My.Resources.img_select1
            ' Any existing instalment rows mean payments were registered before. The user chooses
            ' whether to regenerate them, and any answer other than Yes returns before the table
            ' or DocEmesso is touched.
            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabPagamentiPrimaRegistrazione WHERE IDDocumento = " & intIDDocumento & "", Nothing) > 0 Then
                'allora ha già generato delle situazioni di pagamento
                If MessageBox.Show("La fattura risulta già emessa con i relativi pagamenti." & vbCrLf &
                                   "Vuoi aggiornare i pagamenti registrati della fattura emessa?", "Attenzione",
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
                ' For an Integer, Nothing is 0, so this is a nonzero-ID check.
                If intIDDocumento <> Nothing Then
                    ' Deletes the stored instalments and rewrites them from the grid, then sets
                    ' DocEmesso.
                    AggiornaPagamentiFatturaEmessa(intIDDocumento)
                    ' The Boolean is joined into the SQL as the text "True" inside quotes.
                    Dim stato As Boolean = True
                    'Stato fattura = emessa
                    cl.UpdateSql("UPDATE TabDocumenti SET [DocEmesso] = '" & stato & "' WHERE IDDocumento = " & intIDDocumento & "", GetConnectionString)
                End If
            Else
                If intIDDocumento <> Nothing Then
                    ' This is the first registration, so the grid rows are written without a
                    ' delete.
                    ScriviInTabPagamentiPrimaRegistrazione(intIDDocumento)
                    Dim stato As Boolean = True
                    'Stato fattura = emessa
                    cl.UpdateSql("UPDATE TabDocumenti SET [DocEmesso] = '" & stato & "' WHERE IDDocumento = " & intIDDocumento & "", GetConnectionString)
                End If
            End If
            ' After issuing, the first-registration print option is preselected and both print
            ' options are shown.
            opzStampaPagPrimaRegistrazione.Checked = True
            opzStampaPagamentiAggiornati.Visible = True
            opzStampaPagPrimaRegistrazione.Visible = True
        Else                                                                '    Fatt Emessa = 1
            ' This branch un-issues the invoice: it writes the grid instalments, sets DocEmesso to
            ' False and preselects the updated-payments print option.
            chkFattEmessa.Checked = False
            BtnFatturaEmessa.BackgroundImage = My.Resources.img_SelectFalse
            If intIDDocumento = Nothing Then Return
            If dgRatePagamenti.RowCount <> Nothing Then cl.UpdateQuery("DELETE FROM TabPagamentiPrimaRegistrazione WHERE IDDocumento = " & intIDDocumento & "", Nothing)
            ScriviInTabPagamentiPrimaRegistrazione(intIDDocumento)
            Dim stato As Boolean = False
            'Stato fattura = non emessa
            cl.UpdateSql("UPDATE TabDocumenti SET [DocEmesso] = '" & stato & "' WHERE IDDocumento = " & intIDDocumento & "", GetConnectionString)
            opzStampaPagamentiAggiornati.Visible = True
            opzStampaPagPrimaRegistrazione.Visible = True
            opzStampaPagamentiAggiornati.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the current state of chkFattEmessa to the database without toggling it. Only the
    ''' checked branch writes instalment rows.
    ''' </summary>
    Public Sub FatturaEmessa()
        intIDDocumento = Convert.ToInt32(txtIDDoc.Text)
        ' As in the click handler, Nothing here is 0 for an Integer.
        If intIDDocumento = Nothing Then Return
        If chkFattEmessa.Checked = False Then           '    Fatt Emessa = 0

            If intIDDocumento = Nothing Then Return
            Dim stato As Boolean = False
            'Stato fattura = non emessa
            cl.UpdateSql("UPDATE TabDocumenti SET [DocEmesso] = '" & stato & "' WHERE IDDocumento = " & intIDDocumento & "", GetConnectionString)
            ' Shows both print options and preselects updated payments, the same as the un-issue
            ' path of the click handler.
            opzStampaPagamentiAggiornati.Visible = True
            opzStampaPagPrimaRegistrazione.Visible = True
            opzStampaPagamentiAggiornati.Checked = True
        Else                                                                '    Fatt Emessa = 1

            If intIDDocumento = Nothing Then Return
            ' Writes the grid instalments for the checked state without first deleting stored
            ' ones.
            ScriviInTabPagamentiPrimaRegistrazione(intIDDocumento)
            Dim stato As Boolean = True
            'Stato fattura = emessa
            cl.UpdateSql("UPDATE TabDocumenti SET [DocEmesso] = '" & stato & "' WHERE IDDocumento = " & intIDDocumento & "", GetConnectionString)
            opzStampaPagamentiAggiornati.Visible = True
            opzStampaPagPrimaRegistrazione.Visible = True
            opzStampaPagamentiAggiornati.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Regenerates the stored instalments only for the four listed document types. Any other type
    ''' does nothing and shows no message.
    ''' </summary>
    Public Sub AggiornaPagamentiFatturaEmessa(intIDDoc As Integer)
        ' RowCount compared with Nothing means an empty grid. In that case the method exits before
        ' the delete, so existing rows are kept.
        If dgRatePagamenti.RowCount = Nothing Then Exit Sub
        Select Case intTipoDocumento
            Case TipoDocumento.FATTURA_IMMEDIATA, TipoDocumento.PROFORMA_EMESSE, TipoDocumento.PROFORMA_RESI, TipoDocumento.FATTURA_ACCOMPAGNATORIA
                ' Deleting first stops the rewrite from adding a second copy of every instalment.
                ' For example, three stored rows and a grid of two rows leave exactly two.
                cl.UpdateQuery("DELETE FROM TabPagamentiPrimaRegistrazione WHERE IDDocumento = " & intIDDoc & "", Nothing)
                ScriviInTabPagamentiPrimaRegistrazione(intIDDoc)
                ' Confirms with a message box that closes by itself.
                MessageBoxAutoClose.Show("Pagamenti Aggiornati", "Attenzione")
        End Select
    End Sub

    ''' <summary>
    ''' Appends one row per grid instalment and never deletes, so callers that regenerate must
    ''' delete first, as AggiornaPagamentiFatturaEmessa does.
    ''' </summary>
    Public Sub ScriviInTabPagamentiPrimaRegistrazione(intIDDoc As Integer)
        If dgRatePagamenti.RowCount = Nothing Then Exit Sub
        ' Every instalment row gets the payment method ID taken from the combobox's SelectedValue.
        Dim intIDPag As Integer = Convert.ToInt32(cmbPagamento.SelectedValue)
        Dim strDataRata As String, strDescrizionePag As String, decImportoRata As Decimal

        For i As Integer = 0 To dgRatePagamenti.RowCount - 1
            ' The cell is converted to DateTime and then implicitly to String, so the stored date
            ' text follows the current culture's format.
            strDataRata = Convert.ToDateTime(dgRatePagamenti.Item("dgDataRata", i).Value)
            decImportoRata = CDec(dgRatePagamenti.Item("dgImportoRata", i).Value)
            strDescrizionePag = Convert.ToString(dgRatePagamenti.Item("dgDescrizionePagamento", i).Value)
            Dim dtDataPag As String = Nothing
            If dgRatePagamenti.Item("dgDataPagamento", i).Value <> Nothing Then dtDataPag = dgRatePagamenti.Item("dgDataPagamento", i).Value
            ' Each grid row becomes one call with the payment ID, the document ID, the
            ' description, the due date text and the amount.
            Call ModSQL_TabPagamenti.SQL_RegistraPagamentiStampaPrimaRegistrazione(intIDPag, intIDDoc, strDescrizionePag, strDataRata, decImportoRata)
        Next
    End Sub
#End Region

#Region "TAB Dettagli Documento"
    ''' <summary>
    ''' The row-editing buttons (columns, move up, move down, insert blank row) are visible only
    ''' while the details tab is selected.
    ''' </summary>
    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        Dim myTAB As String
        myTAB = Me.TabControl1.SelectedTab.Name
        Select Case myTAB
            Case "TabDettagliDocumento"
                btnColonne.Visible = True
                btnSpostaRigaSu.Visible = True
                btnSpostaRigaGiù.Visible = True
                btnInsRigaVuota.Visible = True
            Case Else
                btnColonne.Visible = False
                btnSpostaRigaSu.Visible = False
                btnSpostaRigaGiù.Visible = False
                btnInsRigaVuota.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Loads one document by ID and copies its shipping fields into this form's controls. Only the
    ''' three listed document types are copied, and an ID that matches no row copies nothing.
    ''' </summary>
    Sub DuplicaDatiSpedizione(intIDDocumento As Integer)
        'Sub per il duplica
        Dim strSQL As String
        Dim DtsRecordset As DataSet
        Dim cn As SqlClient.SqlConnection
        Dim da As SqlClient.SqlDataAdapter
        Dim eI As Integer = Nothing
        ' Filtering on IDDocumento gives at most the single source row, so the loop below normally
        ' runs once or not at all.
        strSQL = "SELECT * FROM TabDocumenti WHERE IDDocumento = " & intIDDocumento & ""
        cn = New SqlConnection(GetConnectionString)
        da = New SqlDataAdapter(strSQL, cn)
        DtsRecordset = New DataSet
        ' The connection is opened only around Fill, and the copy below works on the disconnected
        ' DataSet.
        cn.Open()
        da.Fill(DtsRecordset, "TabDocumenti")
        cn.Close()

        For eI = 0 To (DtsRecordset.Tables(0).Rows.Count - 1)

            ' Any other document type leaves the shipping controls unchanged.
            Select Case CInt(DtsRecordset.Tables(0).Rows(eI)("TipoDocumento"))
                Case TipoDocumento.FATTURA_IMMEDIATA, TipoDocumento.PREVENTIVO, TipoDocumento.ORDINE_FORNITORE

                    ' A null OraTrasporto clears the field; otherwise the stored value is copied
                    ' in.
                    If DtsRecordset.Tables(0).Rows(eI)("OraTrasporto") Is System.DBNull.Value Then txtOraTrasporto.Text = Nothing Else txtOraTrasporto.Text = DtsRecordset.Tables(0).Rows(eI)("OraTrasporto")
                    cmbAMezzo.Text = Convert.ToString(DtsRecordset.Tables(0).Rows(eI)("SpedizioneMezzo"))
                    cmbCausale.Text = Convert.ToString(DtsRecordset.Tables(0).Rows(eI)("CausaleTrasporto"))
                    cmbPorto.Text = Convert.ToString(DtsRecordset.Tables(0).Rows(eI)("Porto"))
                    ' If a transport record exists for this ID, CaricaDatiInskTrasporto fills the
                    ' carrier data. Otherwise txtVettore takes the Vettore column.
                    If True = ModSQL_AggDocumenti.SQL_verEsistIDDocInTAb_SkTrasporto(intIDDocumento) Then CaricaDatiInskTrasporto(intIDDocumento) Else txtVettore.Text = Convert.ToString(DtsRecordset.Tables(0).Rows(eI)("Vettore"))
                    cmbAspetto.Text = Convert.ToString(DtsRecordset.Tables(0).Rows(eI)("ColliAspetto"))
                    txtNumColli.Text = Convert.ToString(DtsRecordset.Tables(0).Rows(eI)("ColliNum"))
                    txtPeso.Text = Convert.ToString(DtsRecordset.Tables(0).Rows(eI)("Peso"))
                    ' When DataTrasporto is null, the picker keeps whatever date it already had.
                    If DtsRecordset.Tables(0).Rows(eI)("DataTrasporto") IsNot System.DBNull.Value Then dteInizioTrasporto.Text = (DtsRecordset.Tables(0).Rows(eI)("DataTrasporto"))
            End Select

        Next

    End Sub

    ''' <summary>
    ''' Saves the checkbox state under the control name and form name, so the choice is remembered.
    ''' </summary>
    Private Sub opzMovimentaMagazzino_Click(sender As Object, e As EventArgs) Handles opzMovimentaMagazzino.Click
        Dim StatoCheckBox As Boolean
        If opzMovimentaMagazzino.Checked = True Then StatoCheckBox = True Else StatoCheckBox = False
        Dim NomeForm As String
        NomeForm = Me.Name

        'Aggiorno file configurazione
        Call _Agg_StatoCheckBox("opzMovimentaMagazzino", NomeForm, StatoCheckBox)

    End Sub

    ''' <summary>
    ''' Restores the white background and saves the trimmed text as the field's remembered value. An
    ''' empty combobox is saved as "".
    ''' </summary>
    Private Sub cmbAMezzo_LostFocus(sender As Object, e As EventArgs) Handles cmbAMezzo.LostFocus
        WhiteColor(cmbAMezzo)

        '===[SALVATAGGIO CONFIGURAZIONI FORM]================================================
        Dim NomeForm As String
        NomeForm = Me.Name
        Dim NomeCampo As String
        Dim StatoCampo As String
        NomeCampo = "cmbAMezzo"
        StatoCampo = ""
        'Verifica esistenza testo
        If Len2(cmbAMezzo.Text) <> 0 Then StatoCampo = Trim(cmbAMezzo.Text)
        'Aggiorno file configurazione
        Call _Agg_StatoCampoTesto(NomeCampo, NomeForm, StatoCampo)
        '====================================================================================

    End Sub

    ''' <summary>
    ''' Same pattern as cmbAMezzo: restore the colour, then save the trimmed text under
    ''' "cmbCausale".
    ''' </summary>
    Private Sub cmbCausale_LostFocus(sender As Object, e As EventArgs) Handles cmbCausale.LostFocus
        WhiteColor(cmbCausale)

        '===[SALVATAGGIO CONFIGURAZIONI FORM]================================================
        Dim NomeForm As String
        NomeForm = Me.Name
        Dim NomeCampo As String
        Dim StatoCampo As String
        NomeCampo = "cmbCausale"
        StatoCampo = ""
        'Verifica esistenza testo
        If Len2(cmbCausale.Text) <> 0 Then StatoCampo = Trim(cmbCausale.Text)
        'Aggiorno file configurazione
        Call _Agg_StatoCampoTesto(NomeCampo, NomeForm, StatoCampo)
        '====================================================================================

    End Sub

    ''' <summary>
    ''' Same save-on-leave pattern, stored under "cmbPorto".
    ''' </summary>
    Private Sub cmbPorto_LostFocus(sender As Object, e As EventArgs) Handles cmbPorto.LostFocus
        WhiteColor(cmbPorto)

        '===[SALVATAGGIO CONFIGURAZIONI FORM]================================================
        Dim NomeForm As String
        NomeForm = Me.Name
        Dim NomeCampo As String
        Dim StatoCampo As String
        NomeCampo = "cmbPorto"
        StatoCampo = ""
        'Verifica esistenza testo
        If Len2(cmbPorto.Text) <> 0 Then StatoCampo = Trim(cmbPorto.Text)
        'Aggiorno file configurazione
        Call _Agg_StatoCampoTesto(NomeCampo, NomeForm, StatoCampo)
        '====================================================================================

    End Sub

    ''' <summary>
    ''' Same save-on-leave pattern, stored under "cmbAspetto".
    ''' </summary>
    Private Sub cmbAspetto_LostFocus(sender As Object, e As EventArgs) Handles cmbAspetto.LostFocus
        WhiteColor(cmbAspetto)

        '===[SALVATAGGIO CONFIGURAZIONI FORM]================================================
        Dim NomeForm As String
        NomeForm = Me.Name
        Dim NomeCampo As String
        Dim StatoCampo As String
        NomeCampo = "cmbAspetto"
        StatoCampo = ""
        'Verifica esistenza testo
        If Len2(cmbAspetto.Text) <> 0 Then StatoCampo = Trim(cmbAspetto.Text)
        'Aggiorno file configurazione
        Call _Agg_StatoCampoTesto(NomeCampo, NomeForm, StatoCampo)
        '====================================================================================
    End Sub

    ''' <summary>
    ''' Lets through only digits (codes 48 to 57), backspace (8), comma (44), dot (46), and Ctrl+C,
    ''' Ctrl+V and Ctrl+X (3, 22, 24). Any other key is replaced with Chr(0).
    ''' </summary>
    Private Sub txtProvviggione_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtProvviggione.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> 44 And KeyAscii <> 46 And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        'Gestione Punto e Virgola'
        If CStr(e.KeyChar) = "." Then KeyAscii = 44
        ' A second comma is blocked when the text already contains one.
        If KeyAscii = 44 And txtProvviggione.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If

        ' Paste is allowed only when the clipboard text is numeric.
        If KeyAscii = 22 AndAlso Not IsNumeric(My.Computer.Clipboard.GetText) Then
            KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtProvviggione_GotFocus(sender As Object, e As EventArgs) Handles txtProvviggione.GotFocus
        YellowColor(txtProvviggione)

    End Sub

    Private Sub txtProvviggione_LostFocus(sender As Object, e As EventArgs) Handles txtProvviggione.LostFocus
        WhiteColor(txtProvviggione)

        ' Commissions are recalculated on leaving the field only when both an agent ID and a
        ' calculation mode are present.
        If Len2(txtIDAgente.Text) <> 0 AndAlso Len2(txtTipoCalcoloProvv.Text) <> 0 Then
            Call CalcolaProvvigioni()
        End If

    End Sub

    ''' <summary>
    ''' Spreads what is left of the invoice total evenly over the unpaid instalments. Example: total
    ''' 1000, one paid instalment of 400 and two unpaid ones leave 600, so each unpaid instalment
    ''' becomes 300. If the paid instalments already reach the total, the unpaid rows are removed.
    ''' </summary>
    Public Sub RIcalcolaRAteNonSaldate()
        Dim decImportoRata, decTotImportoRateNonSaldate, decNuovoImportoRata, decImportoTotaleEsistenteRateNonSaldate As Decimal
        ' The text is converted implicitly to Decimal, so txtTotIvato must hold a number.
        Dim decTotDaRegistrare As Decimal = txtTotIvato.Text
        Dim intNumRateNonSaldate As Integer = 0
        ' Unpaid rows are counted here, while decImportoTotaleEsistenteRateNonSaldate actually
        ' adds up the amounts of the rows marked paid.
        For i As Integer = (dgRatePagamenti.Rows.Count - 1) To 0 Step -1
            If dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                intNumRateNonSaldate += 1
            Else
                decImportoRata = (dgRatePagamenti.Item("dgImportoRata", i).Value)
                decImportoTotaleEsistenteRateNonSaldate += decImportoRata
            End If

        Next
        ' The amount still to be spread is the invoice total minus the paid instalments.
        decTotImportoRateNonSaldate = decTotDaRegistrare - decImportoTotaleEsistenteRateNonSaldate

        If decTotImportoRateNonSaldate > 0 And intNumRateNonSaldate <> 0 Then

            ' The division is not rounded. For example, 100 over 3 rows gives 33.333..., so the
            ' stored amounts can carry long fractions.
            decNuovoImportoRata = decTotImportoRateNonSaldate / intNumRateNonSaldate
            For i As Integer = (dgRatePagamenti.Rows.Count - 1) To 0 Step -1
                If dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                    dgRatePagamenti.Item("dgImportoRata", i).Value = decNuovoImportoRata
                    ' The residual is the new amount minus whatever part of that instalment is
                    ' already paid.
                    dgRatePagamenti.Item("dgImportoResiduo", i).Value = decNuovoImportoRata - dgRatePagamenti.Item("dgImportoSaldato", i).Value
                End If
            Next
        Else
            'Cancello le rate non saldate se l'importo è = o minore di 0
            For i As Integer = (dgRatePagamenti.Rows.Count - 1) To 0 Step -1
                ' Rows are removed from the end backwards, so removing one does not shift the
                ' index of a row still to be checked.
                If dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                    dgRatePagamenti.Rows.Remove(dgRatePagamenti.Rows(i))
                End If
            Next
        End If
        ' The payment balance is recalculated after either branch, so the totals reflect the new
        ' or removed instalments.
        Call RicalcolaSaldoPagamenti()

    End Sub

    ''' <summary>
    ''' Checking the box recalculates the package count at once. The state is saved in both cases.
    ''' </summary>
    Private Sub opzCalcolaColliAut_Click(sender As Object, e As EventArgs) Handles opzCalcolaColliAut.Click
        Dim StatoCheckBox As Boolean
        If opzCalcolaColliAut.Checked = True Then
            StatoCheckBox = True
            Call CalcNumColli()
        Else
            StatoCheckBox = False
        End If
        Dim NomeForm As String
        NomeForm = Me.Name

        'Aggiorno file configurazione
        Call _Agg_StatoCheckBox("opzCalcolaColliAut", NomeForm, StatoCheckBox)
    End Sub


    ''' <summary>
    ''' Marks the Quantità cell red when an article with GestQtaPerConfezione set has a fractional
    ''' package count, and white when the count is whole. Any exception is swallowed, leaving the
    ''' colour unchanged.
    ''' </summary>
    Public Sub VerificaInserimentoCorrettoNColliDaQtaInseritaPerRiga(ByVal numRiga As Integer)
        Try

            Dim IDArticolo As Integer

            ' The article ID is read through the column index nCol_IDarticolo. An ID of 0 skips
            ' the check.
            IDArticolo = dgDettagli.Item(nCol_IDarticolo, numRiga).Value

            If IDArticolo <> 0 Then

                ' Queries ARTICOLI each time, once for every row checked.
                If cl.sqlScalar_bit("SELECT GestQtaPerConfezione FROM ARTICOLI WHERE IDArticolo = " & IDArticolo) Then

                    If IsDBNull(dgDettagli.Item(ncol_NumColli, numRiga).Value) = False Then

                        Dim ContNColli As Single = dgDettagli.Item(ncol_NumColli, numRiga).Value

                        ' CInt rounds to a whole number, so any fractional count differs from it.
                        ' For example, 2.5 compared with CInt(2.5) = 2 turns the cell red, while 3
                        ' stays white.
                        If ContNColli <> CInt(ContNColli) Then
                            dgDettagli.Rows(numRiga).Cells("Quantità").Style.BackColor = Color.Red
                        Else
                            dgDettagli.Rows(numRiga).Cells("Quantità").Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
