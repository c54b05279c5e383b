Imports System.IO.StringWriter
Imports System.IO.StreamWriter
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports GalsaNor.VariabiliGlobali
Imports System.Web
Imports System.Text
Imports Bukimedia.PrestaSharp.Factories
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Runtime.Remoting

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True as soon as one field differs between the customer's ANAGRAFICA row and the open
    ''' document's TabDocumenti row. The recipient code and PEC are read from the screen text boxes
    ''' instead of the document row. Values from the two tables are compared exactly as stored,
    ''' without trimming. A missing row leaves that side's strings Nothing. VB string comparison
    ''' treats Nothing as equal to "", and a DBNull field's ToString also gives "", so a missing row
    ''' only counts as a difference against non-empty values.
    ''' </summary>
    Public Function DatiAnagraficaModificati(ByVal intIDAnagrafica As Integer) As Boolean

        Dim bitModificato As Boolean

        Dim RowIDDocum As Integer

        ' An empty document ID becomes 0, and the TabDocumenti lookup below is then run with 0.
        If Len2(txtIDFattura.Text) = 0 Then
            RowIDDocum = 0
        Else
            RowIDDocum = System.Convert.ToInt32(txtIDFattura.Text)
        End If

        Dim bitIVAsospesa As Boolean
        Dim strRagSoc_An, strDescrizioneNominativo_Anag, strIndirizzo_As, strCittà_As, strProvincia_As, strCAP_As, strNazione_As, strCodFiscale_Anag, strPiva_Anag, strCodUfficioPA_Anag As String
        Dim strPEC_Anag As String

        Dim dsAnagrafica As System.Data.DataSet = New System.Data.DataSet
        ' Only the last row returned is kept, because each pass of the loop overwrites the same
        ' variables. If no row matches, they all stay Nothing.
        dsAnagrafica = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDAnagrafica & "'", "ANAGRAFICA")


        For Row As Integer = 0 To dsAnagrafica.Tables(0).Rows.Count - 1
            strDescrizioneNominativo_Anag = dsAnagrafica.Tables(0).Rows(Row)("DescrizioneNominativo").ToString()
            strIndirizzo_As = dsAnagrafica.Tables(0).Rows(Row)("Indirizzo").ToString()
            strCittà_As = dsAnagrafica.Tables(0).Rows(Row)("Città").ToString()
            strProvincia_As = dsAnagrafica.Tables(0).Rows(Row)("Provincia").ToString()
            strCAP_As = dsAnagrafica.Tables(0).Rows(Row)("Cap").ToString()
            strNazione_As = dsAnagrafica.Tables(0).Rows(Row)("Nazione").ToString()
            strPiva_Anag = dsAnagrafica.Tables(0).Rows(Row)("Piva").ToString()
            strCodFiscale_Anag = dsAnagrafica.Tables(0).Rows(Row)("CodiceFiscale").ToString()
            strCodUfficioPA_Anag = dsAnagrafica.Tables(0).Rows(Row)("CodUfficioPA").ToString()
            strPEC_Anag = dsAnagrafica.Tables(0).Rows(Row)("PEC").ToString()

            ' IvaSospesa is read only for document types 2 and 12. For every other type it is
            ' forced to False here and in the document loop, so that flag can never cause a
            ' difference for those types.
            If intTipoDocumento = 2 Or intTipoDocumento = 12 Then
                If dsAnagrafica.Tables(0).Rows(Row)("IvaSospesa") Is DBNull.Value Then
                    bitIVAsospesa = False
                Else
                    bitIVAsospesa = CBool(dsAnagrafica.Tables(0).Rows(Row)("IvaSospesa"))
                End If
            Else
                bitIVAsospesa = False
            End If
        Next


        Dim strRagSoc_Doc, strDescrizioneNominativo_Doc, strIndirizzo_Doc, strCittà_Doc, strProvincia_Doc, strCAP_Doc, strNazione_Doc, strCodFiscale_Doc, strPiva_Doc As String
        Dim bitIVAsospesa_Doc As Boolean
        Dim dsDocum As New DataSet

        ' TabDocumenti holds the address fields but not CodUfficioPA or PEC. Those two are
        ' compared against the text boxes further down.
        dsDocum = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento = '" & RowIDDocum & "'", "TabDocumenti")

        For Row As Integer = 0 To dsDocum.Tables(0).Rows.Count - 1
            strDescrizioneNominativo_Doc = dsDocum.Tables(0).Rows(Row)("RagSociale_Nominativo").ToString()
            strIndirizzo_Doc = dsDocum.Tables(0).Rows(Row)("Indirizzo").ToString()
            strCittà_Doc = dsDocum.Tables(0).Rows(Row)("Città").ToString()
            strProvincia_Doc = dsDocum.Tables(0).Rows(Row)("Provincia").ToString()
            strCAP_Doc = dsDocum.Tables(0).Rows(Row)("Cap").ToString()
            strNazione_Doc = dsDocum.Tables(0).Rows(Row)("Nazione").ToString()
            strPiva_Doc = dsDocum.Tables(0).Rows(Row)("Piva").ToString()
            strCodFiscale_Doc = dsDocum.Tables(0).Rows(Row)("CodiceFiscale").ToString()

            If intTipoDocumento = 2 Or intTipoDocumento = 12 Then
                If dsDocum.Tables(0).Rows(Row)("IvaSospesa") Is DBNull.Value Then
                    bitIVAsospesa_Doc = False
                Else
                    bitIVAsospesa_Doc = CBool(dsDocum.Tables(0).Rows(Row)("IvaSospesa"))
                End If
            Else
                bitIVAsospesa_Doc = False
            End If
        Next

        ' The variable holds the trimmed text of txtCodiceDestinatario, not a tax code. It is
        ' compared with the customer's CodUfficioPA, so unsaved edits in that box count as a
        ' difference.
        Dim strCodFiscale As String
        strCodFiscale = Trim(txtCodiceDestinatario.Text)

        Dim strPEC_Doc As String
        strPEC_Doc = Trim(txtPEC.Text)

        ' The chain stops at the first mismatch, and only the Boolean result matters, so the order
        ' of the tests changes nothing. Example: customer Cap "00100" against document Cap "00100
        ' " gives True, because neither database value is trimmed.
        If strDescrizioneNominativo_Anag <> strDescrizioneNominativo_Doc Then
            bitModificato = True
        ElseIf strIndirizzo_As <> strIndirizzo_Doc Then
            bitModificato = True
        ElseIf strCittà_As <> strCittà_Doc Then
            bitModificato = True
        ElseIf strProvincia_As <> strProvincia_Doc Then
            bitModificato = True
        ElseIf strCAP_As <> strCAP_Doc Then
            bitModificato = True
        ElseIf strNazione_As <> strNazione_Doc Then
            bitModificato = True
        ElseIf strPiva_Anag <> strPiva_Doc Then
            bitModificato = True
        ElseIf strCodFiscale_Anag <> strCodFiscale_Doc Then
            bitModificato = True
        ElseIf strPEC_Anag <> strPEC_Doc Then
            bitModificato = True
        ElseIf strCodUfficioPA_Anag <> strCodFiscale Then
            bitModificato = True
        ElseIf bitIVAsospesa <> bitIVAsospesa_Doc Then
            bitModificato = True
        Else
            bitModificato = False
        End If

        Return bitModificato

    End Function

    ''' <summary>
    ''' Copies the customer's current master data into the open document's TabDocumenti row and onto
    ''' the screen fields. It then hides the update panel. txtIDCliente must hold an integer, or
    ''' Convert.ToInt32 throws before anything is written.
    ''' </summary>
    Private Sub lnk_AggiornaDatiAnagrafica_Click(sender As Object, e As EventArgs) Handles lnk_AggiornaDatiAnagrafica.Click

        Dim RowIDDocum As Integer

        If Len2(txtIDFattura.Text) = 0 Then
            RowIDDocum = 0
        Else
            RowIDDocum = System.Convert.ToInt32(txtIDFattura.Text)
        End If

        Dim intIDAnagrafica As Integer = System.Convert.ToInt32(txtIDCliente.Text)

        Dim bitIVAsospesa As Boolean
        Dim strRagSoc_An, strDescrizioneNominativo_Anag, strIndirizzo_As, strCittà_As, strProvincia_As, strCAP_As, strNazione_As, strCodFiscale_Anag, strPiva_Anag, strCodUfficioPA_Anag As String

        Dim dsAnagrafica As System.Data.DataSet = New System.Data.DataSet

        dsAnagrafica = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDAnagrafica & "'", "ANAGRAFICA")

        ' The UPDATE, the screen refresh and the confirmation message all run inside this loop,
        ' once per customer row returned. If no row matches, nothing is written and the panel
        ' stays visible.
        For Row As Integer = 0 To dsAnagrafica.Tables(0).Rows.Count - 1
            strDescrizioneNominativo_Anag = dsAnagrafica.Tables(0).Rows(Row)("DescrizioneNominativo").ToString()
            strIndirizzo_As = dsAnagrafica.Tables(0).Rows(Row)("Indirizzo").ToString()
            strCittà_As = dsAnagrafica.Tables(0).Rows(Row)("Città").ToString()
            strProvincia_As = dsAnagrafica.Tables(0).Rows(Row)("Provincia").ToString()
            strCAP_As = dsAnagrafica.Tables(0).Rows(Row)("Cap").ToString()
            strNazione_As = dsAnagrafica.Tables(0).Rows(Row)("Nazione").ToString()
            strPiva_Anag = dsAnagrafica.Tables(0).Rows(Row)("Piva").ToString()
            strCodFiscale_Anag = dsAnagrafica.Tables(0).Rows(Row)("CodiceFiscale").ToString()

            If intTipoDocumento = 2 Or intTipoDocumento = 12 Then
                If dsAnagrafica.Tables(0).Rows(Row)("IvaSospesa") Is DBNull.Value Then
                    bitIVAsospesa = False
                Else
                    bitIVAsospesa = CBool(dsAnagrafica.Tables(0).Rows(Row)("IvaSospesa"))
                End If
            Else
                bitIVAsospesa = False
            End If

            Dim Stringa As String

            ' The field values are passed as parameters, and only the document ID is concatenated
            ' into the WHERE clause. When the document ID text is empty, the WHERE clause uses 0.
            Stringa = "UPDATE TabDocumenti SET " _
                                       & "[RagSociale_Nominativo] = @RagSociale_Nominativo " _
                                       & ",[Indirizzo] = @Indirizzo " _
                                       & ",[Città] = @Città " _
                                       & ",[Provincia] = @Provincia " _
                                       & ",[Cap] = @Cap " _
                                       & ",[Nazione] = @Nazione " _
                                       & ",[Piva] = @Piva " _
                                       & ",[CodiceFiscale] = @CodiceFiscale " _
                                       & ",[IvaSospesa] = @IvaSospesa " _
                                       & " WHERE IDDocumento = '" & RowIDDocum & "'"

            ' The Using block disposes the connection even if ExecuteNonQuery throws. A failure is
            ' shown in a message and the method ends without overwriting the screen fields.
            Using SC As New SqlConnection(DB_connessione.GetConnectionString())
                Dim cmd As New SqlCommand(Stringa, SC)

                cmd.Parameters.AddWithValue("@RagSociale_Nominativo", strDescrizioneNominativo_Anag)
                cmd.Parameters.AddWithValue("@Indirizzo", strIndirizzo_As)
                cmd.Parameters.AddWithValue("@Città", strCittà_As)
                cmd.Parameters.AddWithValue("@Provincia", strProvincia_As)
                cmd.Parameters.AddWithValue("@Cap", strCAP_As)
                cmd.Parameters.AddWithValue("@Nazione", strNazione_As)
                cmd.Parameters.AddWithValue("@Piva", strPiva_Anag)
                cmd.Parameters.AddWithValue("@CodiceFiscale", strCodFiscale_Anag)

                ' For document types other than 2 and 12 this parameter is always False, so the
                ' update clears IvaSospesa on those documents.
                cmd.Parameters.AddWithValue("@IvaSospesa", bitIVAsospesa)

                Try
                    SC.Open()

                    Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    SC.Close()
                Catch ex As Exception
                    MessageBoxAutoClose.Show(ex.Message, "Attenzione")
                    Exit Sub
                End Try
            End Using

            txtRagSoc_D.Text = Trim(strDescrizioneNominativo_Anag)
            txtIndirizzo_D.Text = Trim(strIndirizzo_As)
            txtCittà_D.Text = Trim(strCittà_As)
            txtProvincia_D.Text = Trim(strProvincia_As)
            txtCap_D.Text = Trim(strCAP_As)
            cmbNazione_D.Text = Trim(strNazione_As)
            txtPIVA_D.Text = Trim(strPiva_Anag)
            txtCF_D.Text = Trim(strCodFiscale_Anag)
            opzIvaSospesa.Checked = bitIVAsospesa
            txtCliente.Text = Trim(strDescrizioneNominativo_Anag)


            Dim RowIDCliente As Integer

            If Len2(txtIDCliente.Text) = 0 Then
                RowIDCliente = 0
            Else
                RowIDCliente = CInt(txtIDCliente.Text)
            End If

            ' The recipient code and PEC are not part of the UPDATE. They are only reloaded into
            ' the text boxes. DatiAnagraficaModificati reads those boxes, so after this click its
            ' last comparisons match the customer record.
            txtCodiceDestinatario.Text = Trim(cl.sqlScalar_str("SELECT CodUfficioPA FROM ANAGRAFICA WHERE IDAnagrafica ='" & RowIDCliente & "'").ToString)
            txtPEC.Text = Trim(cl.sqlScalar_str("SELECT PEC FROM ANAGRAFICA WHERE IDAnagrafica ='" & RowIDCliente & "'").ToString)

            ' The ISO country code is looked up by matching the country description text exactly
            ' against Tab_CodiciISOStati.
            Dim strCodIsoStato As String = Trim(cl.sqlScalar_str("SELECT CodISO FROM Tab_CodiciISOStati WHERE Descrizione ='" & Apici(strNazione_As) & "'"))
            txtCodNazione_Committente.Text = strCodIsoStato

            ' Once the data are copied, the update prompt panel is hidden, Timer1 is stopped and
            ' btnAggiornaDatiAnagrafici is shown instead.
            pan_AggiornaDatiAnagrafici.Visible = False
            Timer1.Stop()
            btnAggiornaDatiAnagrafici.Visible = True

            MessageBoxAutoClose.Show("Dati Anagrafici modificati nel documento", "Attenzione")

        Next

    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it fires only when attached with AddHandler.
    ''' </summary>
    Private Sub lnk_ClienteGenerico_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        ImpostaXClienteGenerico()
    End Sub

    ''' <summary>
    ''' intElementoSel is reset to 0 before the quick-registration form opens. A nonzero value
    ''' afterwards is taken as the customer to load; 0 keeps the previous customer text. Any
    ''' exception is swallowed silently by the empty Catch.
    ''' </summary>
    Public Sub RegNuovoCLiente()

        Try

            intElementoSel = 0
            AperturaForm.ApriRegRapidaNOminativo(Me, intTipoDocumento, 1, True, 0)

            Dim strCliente As String
            strCliente = Trim(txtCliente.Text)

            ' For an Integer, comparing with Nothing is the same as comparing with 0, so both
            ' tests check the same condition.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                ' If the earlier text was blank it is set to Nothing, which a TextBox shows as an
                ' empty string. Otherwise the trimmed original text is put back.
                If Len2(strCliente) = 0 Then
                    txtCliente.Text = Nothing
                Else
                    txtCliente.Text = strCliente
                End If
            Else
                ' The customer data are loaded before the default payments are inserted, so the
                ' payments are built for the newly selected customer.
                FiltraDatiCliente(intElementoSel)
                InserisciPagamentiPredefinitiAutom()
            End If

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try

    End Sub

    ''' <summary>
    ''' The dialog is modal and owned by this form, so the sales screen waits until it is closed.
    ''' </summary>
    Private Sub lnkAssociaTasti_Click(sender As Object, e As EventArgs) Handles lnkAssociaTasti.Click
        Dim frmPulsantiPagamVB As New dlgPulsantiPagamVB
        frmPulsantiPagamVB.Owner = Me
        frmPulsantiPagamVB.ShowDialog()
    End Sub

    ''' <summary>
    ''' The article buttons are rebuilt for the current category with the newly committed price
    ''' list. Focus then returns to the barcode field.
    ''' </summary>
    Private Sub cmbListino_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbListino.SelectionChangeCommitted
        FiltraArticoliInPulsanti(intIDCategoriaSelez, chkConfigPulsanti.Checked)
        txtBarcode.Focus()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        ManualeWeb(Me, "Venditaabanco")
    End Sub

    ''' <summary>
    ''' Focus always goes back to txtBarcode, so keyboard input does not stay in the warehouse
    ''' combo.
    ''' </summary>
    Private Sub cmbMagazzino_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbMagazzino.LostFocus
        txtBarcode.Focus()
    End Sub

    Private Sub cmbMagazzino_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbMagazzino.SelectionChangeCommitted
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Uses the same intElementoSel handshake as RegNuovoCLiente. It is set to 0, the
    ''' DlgNoteDocumenti default instance is shown, and a nonzero result is resolved to note text
    ''' through SQL_FiltraInTabNoteDocumento. Otherwise the previous trimmed note is restored.
    ''' Exceptions are ignored.
    ''' </summary>
    Private Sub btnNoteDoc_Click(sender As Object, e As EventArgs) Handles btnNoteDoc.Click

        Try

            Dim strNoteDoc As String

            intElementoSel = 0
            strNoteDoc = Trim(txtNoteGeneriche.Text)

            DlgNoteDocumenti.ShowDialog()

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strNoteDoc) = 0 Then
                    txtNoteGeneriche.Text = Nothing
                Else
                    txtNoteGeneriche.Text = strNoteDoc
                End If
            Else
                Dim strNote As String = SQL_FiltraInTabNoteDocumento(intElementoSel)
                txtNoteGeneriche.Text = Trim(strNote)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Works the same way as btnNoteDoc_Click, but for footer notes. The selected note is written
    ''' into the cmbNotePieDiPagina text, and a cancelled choice restores the previous text.
    ''' </summary>
    Private Sub btnNotePièDiPagina_Click(sender As Object, e As EventArgs) Handles btnNotePièDiPagina.Click

        Try

            Dim strNoteDoc As String
            intElementoSel = 0
            strNoteDoc = Trim(cmbNotePieDiPagina.Text)

            DlgNotePieDiPagina.ShowDialog()

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strNoteDoc) = 0 Then
                    cmbNotePieDiPagina.Text = Nothing
                Else
                    cmbNotePieDiPagina.Text = strNoteDoc
                End If
            Else
                Dim strNote As String = SQL_FiltraInTabNotePieDiPagina(intElementoSel)
                cmbNotePieDiPagina.Text = Trim(strNote)

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The configuration form receives the current document type before it is shown modally. Focus
    ''' returns to the barcode field once it closes.
    ''' </summary>
    Private Sub btnCOnfig_Click(sender As Object, e As EventArgs) Handles btnCOnfig.Click

        Dim frmconfig As New frmConfigVBTouch
        frmconfig.Owner = Me
        frmconfig.intIDTipoDOc = intTipoDocumento
        frmconfig.ShowDialog()

        txtBarcode.Focus()

    End Sub

    ''' <summary>
    ''' Switches the detail grid between edit mode and locked full-row selection. Edit mode is shown
    ''' by a dark red and yellow checkbox. intRiga is always 0, so in both modes the Quantità cell
    ''' of the first row gets selected. The purchase voucher row is locked again at the end.
    ''' </summary>
    Private Sub chkAbilitaScritturaInDg_Click(sender As Object, e As EventArgs) Handles chkAbilitaScritturaInDg.Click
        Dim intRiga As Integer

        If dgDettagli.RowCount <> 0 Then
            Dim cellaCorrente As DataGridViewCell = dgDettagli.CurrentCell
            intRiga = 0
        End If

        Dim i As Integer

        If chkAbilitaScritturaInDg.Checked = True Then
            chkAbilitaScritturaInDg.BackColor = System.Drawing.Color.DarkRed
            chkAbilitaScritturaInDg.ForeColor = System.Drawing.Color.Yellow

            With dgDettagli
                .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
                .ReadOnly = False
                .Refresh()

                ' The RowCount guard keeps Item("Quantità", 0) from being read on an empty grid.
                If dgDettagli.RowCount <> 0 Then
                    .Item("Quantità", intRiga).Selected = True
                End If

                .Focus()
            End With
        Else
            chkAbilitaScritturaInDg.BackColor = System.Drawing.Color.WhiteSmoke
            chkAbilitaScritturaInDg.ForeColor = System.Drawing.Color.Black

            With dgDettagli
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .ReadOnly = True
                .Refresh()
                If dgDettagli.RowCount <> 0 Then
                    .Item("Quantità", intRiga).Selected = True
                    .CurrentRow.Selected = True
                End If
                .Focus()
            End With
            txtBarcode.Focus()
        End If

        'Imposto ReadOnly a true le righe relative alle rate dei Buoni Acquisto 

        Dim row As Integer = 0
        Dim intIDbuono As Integer

        ' After every toggle, the row carrying a voucher ID is made read-only again and
        ' recoloured, so it cannot be edited even when the grid is editable. An empty colIDBuono
        ' cell converts to 0, so article rows are skipped. The loop stops at the first voucher
        ' found, since InserisciBuonoInRiga allows only one per document.
        If Not dgDettagli.RowCount = 0 Then
            While Not row = dgDettagli.RowCount
                intIDbuono = System.Convert.ToInt32(dgDettagli.Item("colIDBuono", row).Value)
                If intIDbuono <> 0 Then
                    dgDettagli.Rows(row).ReadOnly = True
                    dgDettagli.Rows(row).DefaultCellStyle.BackColor = Color.Orange
                    dgDettagli.Rows(row).Cells(nCol_Descrizione).Style.ForeColor = Color.Green
                    Exit While
                End If
                row = row + 1
            End While
        End If

    End Sub

    ''' <summary>
    ''' On every resize the splitter distance is restored from the saved setting for
    ''' SplitContainerVB. Any conversion or range error is ignored, and the splitter stays where it
    ''' was.
    ''' </summary>
    Private Sub VBTouch_Screen_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            Dim strSplitterDist = _VisStatoCampoTesto("SplitContainerVB", "VBTouch_Screen")
            SplitContainerVB.SplitterDistance = CInt(strSplitterDist)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgDettagli_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.RowEnter
        If dgDettagli.RowCount <> 0 Then
            ScriviDescrizioneDisplay(e.RowIndex)
            ' This parses as (Checked = False) = True, so it is true only when grid editing is
            ' off. Only then does focus go back to the barcode field.
            If chkAbilitaScritturaInDg.Checked = False = True Then
                txtBarcode.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' With checkClienteLibero checked, the name goes to the manual customer field. Otherwise it
    ''' goes to txtCliente.
    ''' </summary>
    Private Sub txtRagSoc_D_TextChanged(sender As Object, e As EventArgs) Handles txtRagSoc_D.TextChanged
        If checkClienteLibero.Checked Then
            txtClienteManuale.Text = txtRagSoc_D.Text
        Else
            txtCliente.Text = txtRagSoc_D.Text
        End If
    End Sub

    ''' <summary>
    ''' Adds a purchase voucher, found by its barcode, as a locked line worth the voucher's residual
    ''' amount. Scanning a voucher that is already in the grid only selects its row. Any other
    ''' voucher already present blocks the insert. An exhausted voucher is refused, and an expired
    ''' one needs the user's confirmation.
    ''' </summary>
    Public Sub InserisciBuonoInRiga(ByVal strBarcode As String)

        Dim intIDBuonoInserito As Integer = cl._sqlScalar_int("SELECT IDBuono FROM TabRegBuonoAcquisti WHERE (Barcode = '" & Trim(Apici(strBarcode)) & "')", Nothing)
        If intIDBuonoInserito = 0 Then
            MessageBoxAutoClose.Show("Buono Acquisto non trovato!", "Attenzione")
            Exit Sub
        End If

        Dim intIDbuono As Integer
        Dim row As Integer = 0


        If Not dgDettagli.RowCount = 0 Then
            While Not row = dgDettagli.RowCount
                intIDbuono = System.Convert.ToInt32(dgDettagli.Item("colIDBuono", row).Value)
                ' The same-ID test runs before the other-voucher test, so re-scanning the same
                ' voucher selects it without a warning. A looked-up ID of 0 has already left
                ' above with a message, so an article row, whose colIDBuono is 0, never matches.
                If intIDBuonoInserito = intIDbuono Then
                    dgDettagli.Rows(row).Selected = True
                    Exit Sub
                End If

                If intIDbuono <> 0 Then
                    dgDettagli.Rows(row).Selected = True
                    MessageBoxAutoClose.Show("Non è possibile inserire più di un buono nel documento!", "Attenzione")
                    Exit Sub
                End If
                row = row + 1
            End While
        End If


        Dim intIDAnagrafica As Integer
        Dim intContoPredef As Integer
        Dim intIDTipobOLLO As Integer
        Dim strBollo As String
        Dim strCodArt As String
        Dim intIDCodiceIva As Integer
        Dim dblAliquotaIVA As Decimal
        Dim prcSconto1, prcSconto2, prcSconto3, prcSconto4, prcSconto5 As Decimal
        Dim NumeroDoc As String = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)
        Dim strDescrizione As String
        Dim strUnitadiMisura As String
        Dim intRighedaInserire As Integer
        Dim intIDCategorie As Integer
        Dim dblPrezzoForPieno As Decimal
        Dim dblPrezzoForSconto1 As Decimal
        Dim dblPrecentProvv As Decimal
        Dim dblpercentRic As Decimal
        Dim dblprezzoAcquisto As Decimal
        Dim dblprzAcquistoIvato As Decimal
        Dim dt As Date
        Dim intIDListino As Integer = 0


        ' These are form-level fields, overwritten here from the screen. txtIDCliente and DataDoc
        ' must hold a valid integer and date, because there is no Try in this method.
        intIDCliente = System.Convert.ToInt32(txtIDCliente.Text)
        DataDocumento = CDate(DataDoc.Text)
        intAnnoDocumento = System.Convert.ToInt32(DataDocumento.Year)

        Dim strCategoria As String
        Dim strCodiceArticAssociato As String = ""
        Dim strNomeArt As String = "++++ Buono Acquisto ++++"
        Dim strCodArtCliente As String = ""
        Dim strUnita As String = ""
        Dim codBarre As String
        Dim intIDArticolo As Integer
        Dim strIDCategoria As String
        Dim intIDCategoria As Integer = 0
        Dim strCategoriaNonPresente As String = ""
        Dim strIdSottoCategoria As String = ""
        Dim strSottoCategoria As String = ""
        Dim strIDMarca As String = ""
        Dim strMarca As String = ""
        Dim dblPerProv As Decimal = 0.0
        Dim prcRic As Decimal = 0.0
        Dim przFornitore As Decimal = 0.0
        Dim przAcquIvato As Decimal = 0.0
        Dim calcRitAcconto As Boolean

        Dim intIDCodiceIvaVariabile As Integer
        Dim dblAliquotaIVA_Variabile As Decimal


        Dim dbPrezzoResiduo As Decimal = 0.0
        Dim dbPrezzoResiduoIvato As Decimal = 0.0

        Dim strQuery As String

        ' The account for the line comes from TAB_PARAMETRI: the purchase account for type 4, and
        ' the sales account for every other type.
        If intTipoDocumento = 4 Then ' Ordini Acquisto
            intContoPredef = cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)
        Else                                        ' Ordini vendita

            intContoPredef = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)

        End If

        dt = Nothing
        strQuery = "SELECT IDAnagrafica, IDCodiceIva, AliquotaIva, TotaleResiduoIvato, DataScadenzaBuono FROM TabRegBuonoAcquisti WHERE IDBuono = '" & intIDBuonoInserito & "'"
        ' The reader closes its connection when it is closed. Only the last row read is kept. The
        ' residual for this document comes from CalcolaResiduoBuono, and CalcoloIVA then adds VAT
        ' using the voucher's VAT code. If no row is read, the residual stays 0 and the voucher is
        ' treated as exhausted below.
        Dim reader As SqlDataReader = cl._command_for_SqlDataReader(strQuery, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
        While reader.Read

            intIDCodiceIvaVariabile = reader.Item("IDCodiceIva")
            dblAliquotaIVA_Variabile = reader.Item("AliquotaIva")

            dbPrezzoResiduo = CalcolaResiduoBuono(intIDBuonoInserito, intIDFattura)
            dbPrezzoResiduoIvato = CalcoloIVA(dbPrezzoResiduo, intIDCodiceIvaVariabile)

            intIDAnagrafica = reader.Item("IDAnagrafica")

            If reader.Item("DataScadenzaBuono") Is DBNull.Value Then
                dt = Nothing
            Else
                dt = CDate(reader.Item("DataScadenzaBuono"))
            End If

        End While
        reader.Close()

        ' For document type 8, the document's customer is switched to the voucher's owner before
        ' the line is added.
        If intTipoDocumento = 8 Then
            FiltraDatiCliente(intIDAnagrafica)
        End If

        ' Only a negative residual goes on, so the line carries a negative amount. Zero or a
        ' positive value shows the exhausted message and adds nothing. Example: a residual of
        ' -25.00 becomes a unit price of -25.00 with quantity 1.
        If dbPrezzoResiduo >= 0 Then
            MessageBoxAutoClose.Show("Buono Acquisto Esaurito!", "Attenzione")
            Exit Sub
        End If

        ' This parses as (dt = Nothing) = False, meaning an expiry date exists. A DBNull expiry
        ' leaves dt at Nothing, so no check is made. Only an expiry strictly earlier than the
        ' document date asks for confirmation; the same day passes.
        If dt = Nothing = False Then
            If DateTime.Compare(dt, DataDocumento) < 0 Then
                If MessageBox.Show("Il buono acquisto è scaduto il " & dt & vbCrLf & vbCrLf & "Vuoi inserirlo nel documento?", "Attezione!", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        End If

        ' Setting a Decimal to Nothing gives 0, so the voucher line carries no discounts.
        prcSconto1 = Nothing
        prcSconto2 = Nothing
        prcSconto3 = Nothing
        prcSconto4 = Nothing
        prcSconto5 = Nothing

        ' Both branches end with the current RowCount, which is the index of the row appended by
        ' Rows.Add just below.
        If CollectionArtInDoc.Count = 0 Then
            intRighedaInserire = 0
            intRighedaInserire = dgDettagli.RowCount
        Else
            intRighedaInserire = dgDettagli.RowCount
        End If

        dgDettagli.Rows.Add()

        ' A nonzero colIDBuono is what marks a voucher row. The one-voucher check and the
        ' relocking in chkAbilitaScritturaInDg_Click both scan this column.
        dgDettagli.Item("colIDBuono", intRighedaInserire).Value = intIDBuonoInserito
        dgDettagli.Item(nCol_IDDocumento, intRighedaInserire).Value = intIDFattura
        dgDettagli.Item(nCol_NumDoc, intRighedaInserire).Value = NumeroDoc
        dgDettagli.Item(nCol_CodArticolo, intRighedaInserire).Value = strCodiceArticAssociato
        dgDettagli.Item(nCol_Descrizione, intRighedaInserire).Value = strNomeArt
        dgDettagli.Item(nCol_categoria, intRighedaInserire).Value = strCategoriaNonPresente
        dgDettagli.Item("col_SottoCategoria", intRighedaInserire).Value = strSottoCategoria
        dgDettagli.Item("col_Marca", intRighedaInserire).Value = strMarca
        dgDettagli.Item(nCol_UnitàM, intRighedaInserire).Value = strUnita

        ' An IVA code of 0 leaves a placeholder prompt in the rate cell instead of a rate
        ' description.
        If intIDCodiceIvaVariabile = 0 Then
            dgDettagli.Item(nCol_AliquotaIVA, intRighedaInserire).Value = "Selezionare Aliquota"
        Else
            dgDettagli.Item(nCol_AliquotaIVA, intRighedaInserire).Value = SQL_RicavaDescrIva(intIDCodiceIvaVariabile).ToString & "  (Apri...)"
        End If

        dgDettagli.Item(ncol_TipoConto, intRighedaInserire).Value = ""
        dgDettagli.Item(ncol_ModListino, intRighedaInserire).Value = ""
        dgDettagli.Item(nCol_Magazzino, intRighedaInserire).Value = ""
        ' The line gets no article, warehouse, price list, lot, size, colour or supplier
        ' reference. Its stock-unload flag is False.
        dgDettagli.Item(nCol_Listino, intRighedaInserire).Value = intIDListino
        dgDettagli.Item("colIDMagazzino", intRighedaInserire).Value = 0
        dgDettagli.Item(nCol_IDTipoConto, intRighedaInserire).Value = System.Convert.ToInt32(intContoPredef)
        ' Both VAT-exclusive price columns get the residual, and the VAT-inclusive column gets the
        ' value from CalcoloIVA.
        dgDettagli.Item(nCol_Quantità, intRighedaInserire).Value = Convert.ToString(1)
        dgDettagli.Item(nCol_PrzUnit4dec, intRighedaInserire).Value = dbPrezzoResiduo
        dgDettagli.Item(nCol_PrzIvaEscl, intRighedaInserire).Value = dbPrezzoResiduo
        dgDettagli.Item(ncol_PrzIvaIncl, intRighedaInserire).Value = dbPrezzoResiduoIvato
        dgDettagli.Item(nCol_Sconto1, intRighedaInserire).Value = prcSconto1
        dgDettagli.Item(nCol_Sconto2, intRighedaInserire).Value = prcSconto2
        dgDettagli.Item(nCol_Sconto3, intRighedaInserire).Value = prcSconto3
        dgDettagli.Item(nCol_Sconto4, intRighedaInserire).Value = prcSconto4
        dgDettagli.Item(nCol_Sconto5, intRighedaInserire).Value = prcSconto5

        dgDettagli.Item(nCol_IDarticolo, intRighedaInserire).Value = 0
        dgDettagli.Item(nCol_IDCodIva, intRighedaInserire).Value = intIDCodiceIvaVariabile
        dgDettagli.Item(nCol_Anno, intRighedaInserire).Value = intAnnoDocumento
        dgDettagli.Item(nCol_IDCategorie, intRighedaInserire).Value = intIDCategoria
        dgDettagli.Item(nCol_Provv, intRighedaInserire).Value = dblPerProv
        dgDettagli.Item(nCol_percentRic, intRighedaInserire).Value = prcRic
        dgDettagli.Item(nCol_prezzoAcquisto, intRighedaInserire).Value = przFornitore
        dgDettagli.Item(ncol_przAcquistoIvato, intRighedaInserire).Value = przAcquIvato

        dgDettagli.Item(nCol_CalcRitAcconto, intRighedaInserire).Value = calcRitAcconto
        dgDettagli.Item(nCol_ScaricaMagazzino, intRighedaInserire).Value = False
        dgDettagli.Item(ncol_Giacenza, intRighedaInserire).Value = 0
        dgDettagli.Item(ncol_SerialeLotto, intRighedaInserire).Value = ""
        dgDettagli.Item(ncol_DataScadLotto, intRighedaInserire).Value = ""
        dgDettagli.Item(ncol_IDTipologiaArt, intRighedaInserire).Value = 0
        dgDettagli.Item(ncol_IDTaglia, intRighedaInserire).Value = 0
        dgDettagli.Item(ncol_IDColore, intRighedaInserire).Value = 0
        dgDettagli.Item(ncol_Colore, intRighedaInserire).Value = ""
        dgDettagli.Item(ncol_Taglia, intRighedaInserire).Value = ""

        dgDettagli.Item(ncol_IdFornRif, intRighedaInserire).Value = 0
        dgDettagli.Item(ncol_NomeFornRif, intRighedaInserire).Value = ""
        dgDettagli.Item(nCol_DataProdLotto, intRighedaInserire).Value = ""

        ' Row totals are calculated and the row is selected before it is locked.
        CalcoliInDettagli(intRighedaInserire)
        SelezionaRigaInserita(intRighedaInserire)

        ' The locking and formatting below apply to the row just added.

        dgDettagli.Rows(intRighedaInserire).ReadOnly = True
        dgDettagli.Rows(intRighedaInserire).DefaultCellStyle.BackColor = Color.Orange
        dgDettagli.Rows(intRighedaInserire).Cells(nCol_Descrizione).Style.ForeColor = Color.Green

        FormattaCellaLottiEScadenze(intRighedaInserire, 0)
        FormattaCellaPrezziEImporti(intRighedaInserire)

    End Sub
    ''' <summary>
    ''' Acts only when bitEliminaArtSottoscortaDalDoc is True. It removes each grid row whose
    ''' Col_nPos equals a number in the selected collection, then updates totals and payment
    ''' instalments. Any exception is swallowed silently.
    ''' </summary>
    Public Sub ConfermaCreazioneOrdine(ByVal bitEliminaArtSottoscortaDalDoc As Boolean, ByVal collectionArtInSottoscortaSelezionati As Collection)

        Try

            If bitEliminaArtSottoscortaDalDoc = True Then

                Dim intRowCount As Integer = dgDettagli.RowCount
                Dim intRowindex As Integer = 0
                Dim nPos As Integer

                For Each number In collectionArtInSottoscortaSelezionati

                    Do While intRowindex < dgDettagli.RowCount

                        nPos = dgDettagli.Item("Col_nPos", intRowindex).Value

                        If number = nPos Then
                            dgDettagli.Rows.RemoveAt(intRowindex)
                        End If

                        intRowindex = intRowindex + 1

                    Loop
                    intRowindex = 0

                Next

                ' An emptied grid also clears the payment instalments. With no instalments the
                ' method only recalculates totals and exits. Example: if every row is removed, the
                ' instalments are cleared, RowCount is 0, and only CalcoloTotali runs.
                If dgDettagli.RowCount = 0 Then
                    dgRatePagamenti.Rows.Clear()
                End If

                If dgRatePagamenti.RowCount <> 0 Then
                    ' Totals are recomputed before the instalments are rebuilt, which happens only
                    ' when Registra is True, and recomputed once more afterwards.
                    CalcoloTotali()
                    If Registra = True Then
                        InserisciRateInCollection(False, False)
                    End If
                Else
                    CalcoloTotali()
                    Exit Sub
                End If

                CalcoloTotali()

            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Col_nPos is refreshed before the reorder is generated, because ConfermaCreazioneOrdine
    ''' removes rows by matching the selected numbers against that column.
    ''' </summary>
    Private Sub btnGeneraOrdineSottoscorta_Click(sender As Object, e As EventArgs) Handles btnGeneraOrdineSottoscorta.Click
        Update_nPos_inRow()
        GeneraOrdineDaArtSottoscorta(True)
    End Sub

End Class
