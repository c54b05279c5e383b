Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports ClosedXML.Excel
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form
    Public clFatt As New ClDatiDocumento 'dati generali fattura

    ''' <summary>
    ''' Waits half a second on the calling thread, then runs _VerificaSottoscorta through the
    ''' _VerSottoScorta delegate on the form's own thread with Invoke. The call is made only when
    ''' InvokeRequired is true, so when this method is called on the form's thread the delegate does
    ''' not run at all. Any exception raised during the invoke is caught and dropped, so a failure
    ''' in the check does not reach the caller.
    ''' </summary>
    Public Sub WorkVerificaSottoScorta()
        Dim myDelegate As New _VerSottoScorta(AddressOf _VerificaSottoscorta)


        ' The sleep blocks whichever thread called this method, and the delay comes before the
        ' delegate is marshalled.
        Threading.Thread.Sleep(500)

        If Me.InvokeRequired Then
            Try
                Me.Invoke(myDelegate)
            Catch ex As Exception

            End Try
        End If


    End Sub
    ''' <summary>
    ''' Writes each row's 0-based position into Col_nPos, so three detail rows get 0, 1 and 2. The
    ''' loop runs up to RowCount but leaves as soon as the index equals it, so only valid row
    ''' indexes are written and an empty grid is left unchanged.
    ''' </summary>
    Private Sub Update_nPos_inRow()
        Dim i As Integer
        Dim i2 = 0
        For i = 0 To dgDettagli.RowCount
            If i = dgDettagli.RowCount Then Exit For
            dgDettagli.Item("Col_nPos", i).Value = i2
            i2 = i2 + 1
        Next
    End Sub
    ''' <summary>
    ''' Checks the manual input for one referenced document and adds it to the e-invoice reference
    ''' grid. Nothing happens when no type is chosen. A bad date or an empty number shows an
    ''' auto-closing message and moves focus back to the field that needs fixing.
    ''' </summary>
    Private Sub btnInsDocRifFattPA_Click(sender As Object, e As EventArgs) Handles btnInsDocRifFattPA.Click

        If Len2(cmbDocRiferimento.Text) = 0 Then Exit Sub

        If VerificaInserimentoData(dteDataScadDocRIf.Text) = False Then
            MessageBoxAutoClose.Show("Data di riferimento non corretta o non inserita!", "Errore")
            dteDataScadDocRIf.Focus()
            Exit Sub
        End If

        Dim strNumDoc As String = Trim(txtIDNumDoc_Riferimento.Text)

        If Len2(strNumDoc) = 0 Then
            MessageBoxAutoClose.Show("Numero Documento di riferimento non inserito!", "Errore")
            txtIDNumDoc_Riferimento.Focus()
            Exit Sub
        End If

        ' The combo text is mapped to the numeric type stored with the row: 5 for a purchase
        ' order, 1 for a transport document and 2 for a linked invoice.
        Dim strTipoDoc As String = cmbDocRiferimento.Text
        Dim intIDTipoDoc As Integer

        Select Case strTipoDoc
            Case Is = "Ordine di acquisto"
                intIDTipoDoc = eTipoDoc.OrdiniCliente
            Case Is = "Doc. di trasporto"
                intIDTipoDoc = eTipoDoc.Ddt
            Case Is = "Fattura collegata"
                intIDTipoDoc = eTipoDoc.Fatture
            ' Any other text, such as the "Contratto" entry that
            ' AbilitaDIsabilitaCaselleRIferimento still enables, maps to 0, and
            ' InsIn_dgDocInclusiFattPA then adds no row and gives no message.
            Case Else
                intIDTipoDoc = 0
        End Select

        Dim dataRifDoc As String = dteDataScadDocRIf.Text
        Dim CodCommessa As String = Trim(txtCommessa_DocRiferimento.Text)
        Dim CodiceCup As String = Trim(txtCUP_DocRiferimento.Text)
        Dim CodiceCig As String = Trim(txtCIG_DocRiferimento.Text)
        Dim PosizRigaInDett As String = Trim(txtPosizInDettDoc_DocRiferimento.Text)

        ' An ID of 0 marks the row as not yet saved, and RegistraInTabElencoFatturePA later
        ' inserts it. An included-document ID of 0 means the reference is typed by hand and is not
        ' linked to a document stored in TabDocumenti.
        Dim intIDDoc As Integer = 0
        Dim intID As Integer = 0
        If Registra = True Then intIDDoc = 0

        ' The date goes into the grid as the text shown in the date picker.
        InsIn_dgDocInclusiFattPA(intID, intIDDoc, intIDTipoDoc, strTipoDoc, strNumDoc, dataRifDoc, PosizRigaInDett, CodCommessa, CodiceCup, CodiceCig)

    End Sub
    ''' <summary>
    ''' Appends one row to dgDocInclusiFattPA for a referenced document. It is used both for manual
    ''' entry and by RecuperoDocInterniDocIncluso. Only types 5, 1 and 2 are accepted, and any other
    ''' type returns without a row or a message. After the row is added, the manual input fields are
    ''' cleared.
    ''' </summary>
    Private Sub InsIn_dgDocInclusiFattPA(ByVal intID As Integer, ByVal intIDDocIncluso As Integer, ByVal intIDTipoDocIncluso As Integer,
                                         ByVal descrDoc As String, ByVal strNumDoc As String, ByVal dataDocRIf As String,
                                         ByVal PosizRigaInDettDoc As String,
                                         ByVal CodCommessa As String, ByVal codiceCup As String, ByVal codiceCig As String)

        If intIDTipoDocIncluso <> eTipoDoc.OrdiniCliente And intIDTipoDocIncluso <> eTipoDoc.Ddt And intIDTipoDocIncluso <> eTipoDoc.Fatture Then Exit Sub
        ' The row count is read before Rows.Add, so it is the index of the row that Add creates,
        ' and every cell below is written through that index.
        Dim index As Integer = dgDocInclusiFattPA.RowCount

        dgDocInclusiFattPA.Rows.Add()

        dgDocInclusiFattPA.Item("PA_ID", index).Value = intID
        ' The parent document ID comes from the form's intIDDocumento rather than from a
        ' parameter, so rows added before the document has an ID get that value until saving
        ' writes the real ID back.
        dgDocInclusiFattPA.Item("PA_IDDocumento", index).Value = intIDDocumento
        dgDocInclusiFattPA.Item("PA_IDDocIncluso", index).Value = intIDDocIncluso
        dgDocInclusiFattPA.Item("PA_IDTipoDoc", index).Value = intIDTipoDocIncluso
        dgDocInclusiFattPA.Item("PA_DescrizioneDoc", index).Value = descrDoc
        dgDocInclusiFattPA.Item("PA_NumDoc", index).Value = strNumDoc
        dgDocInclusiFattPA.Item("PA_DataDoc", index).Value = dataDocRIf
        dgDocInclusiFattPA.Item("PA_NumItem", index).Value = PosizRigaInDettDoc
        dgDocInclusiFattPA.Item("PA_CodCommessa", index).Value = CodCommessa
        dgDocInclusiFattPA.Item("PA_CodiceCup", index).Value = codiceCup
        dgDocInclusiFattPA.Item("PA_CodiceCIG", index).Value = codiceCig

        'Note per doc trasporto
        If intIDTipoDocIncluso = eTipoDoc.Ddt Then
            ' For transport documents the item position, job code, CUP and CIG cells are greyed
            ' out and made read-only. This matches the input fields that
            ' AbilitaDIsabilitaCaselleRIferimento disables for "Doc. di trasporto".
            dgDocInclusiFattPA.Rows(index).Cells("PA_NumItem").Style.BackColor = Color.LightGray
            dgDocInclusiFattPA.Rows(index).Cells("PA_NumItem").ReadOnly = True

            dgDocInclusiFattPA.Rows(index).Cells("PA_CodCommessa").Style.BackColor = Color.LightGray
            dgDocInclusiFattPA.Rows(index).Cells("PA_CodCommessa").ReadOnly = True

            dgDocInclusiFattPA.Rows(index).Cells("PA_CodiceCup").Style.BackColor = Color.LightGray
            dgDocInclusiFattPA.Rows(index).Cells("PA_CodiceCup").ReadOnly = True

            dgDocInclusiFattPA.Rows(index).Cells("PA_CodiceCIG").Style.BackColor = Color.LightGray
            dgDocInclusiFattPA.Rows(index).Cells("PA_CodiceCIG").ReadOnly = True
        End If


        'pulizia
        cmbDocRiferimento.Text = ""
        ' These fields are reset after every added row, including the rows added automatically by
        ' RecuperoDocInterniDocIncluso. Setting the combo text from code does not raise
        ' SelectionChangeCommitted, so the enabled state of the fields stays as it was.
        txtIDNumDoc_Riferimento.Text = ""
        dteDataScadDocRIf.Value = Date.Today
        txtCIG_DocRiferimento.Text = ""
        txtCUP_DocRiferimento.Text = ""
        txtCommessa_DocRiferimento.Text = ""
        txtPosizInDettDoc_DocRiferimento.Text = ""

    End Sub

    ''' <summary>
    ''' Removes a reference row when the delete column is clicked and the user confirms. The row and
    ''' column are taken from CurrentRow and CurrentCell, not from the event arguments, and a click
    ''' in any other column does nothing.
    ''' </summary>
    Private Sub dgDocInclusiFattPA_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDocInclusiFattPA.CellContentClick
        If dgDocInclusiFattPA.Rows.Count = 0 Then Exit Sub
        Dim iRow As Integer = dgDocInclusiFattPA.CurrentRow.Index
        Dim iCol As Integer = dgDocInclusiFattPA.CurrentCell.ColumnIndex
        ' The row ID is read before RemoveAt, because after the removal that index points to a
        ' different row or to none.
        Dim IDRiga As Integer = dgDocInclusiFattPA.Item("PA_ID", iRow).Value

        If dgDocInclusiFattPA.Rows(iRow).Cells("colElimina").ColumnIndex = iCol Then
            If MessageBox.Show("Vuoi eliminare il documento incluso selezionato?",
                         My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                ' The grid row is removed first, and the matching database record is deleted
                ' below.
                dgDocInclusiFattPA.Rows.RemoveAt(iRow)

                ' A nonzero ID means the row was already saved. Its record in
                ' TabDocInclusiFatturePA is deleted right away, so the deletion stands even if the
                ' document is never saved again. A row with ID 0 exists only in the grid.
                If IDRiga <> 0 Then
                    cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocInclusiFatturePA WHERE ID = " & IDRiga & "", Nothing)
                    cl._sql_comando("DELETE FROM TabDocInclusiFatturePA WHERE ID = " & IDRiga & "", "")
                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Every input of the reference panel turns yellow when it gets focus and back to white when it
    ''' loses focus, through YellowColor and WhiteColor. The handlers below repeat this pattern for
    ''' each control.
    ''' </summary>
    Private Sub txtCommessa_DocRiferimento_GotFocus(sender As Object, e As EventArgs) Handles txtCommessa_DocRiferimento.GotFocus
        YellowColor(txtCommessa_DocRiferimento)
    End Sub
    Private Sub txtCommessa_DocRiferimento_LostFocus(sender As Object, e As EventArgs) Handles txtCommessa_DocRiferimento.LostFocus
        WhiteColor(txtCommessa_DocRiferimento)
    End Sub
    Private Sub txtPosizInDettDoc_DocRiferimento_GotFocus(sender As Object, e As EventArgs) Handles txtPosizInDettDoc_DocRiferimento.GotFocus
        YellowColor(txtPosizInDettDoc_DocRiferimento)
    End Sub

    Private Sub txtPosizInDettDoc_DocRiferimento_LostFocus(sender As Object, e As EventArgs) Handles txtPosizInDettDoc_DocRiferimento.LostFocus
        WhiteColor(txtPosizInDettDoc_DocRiferimento)
    End Sub
    Private Sub cmbDocRiferimento_GotFocus(sender As Object, e As EventArgs) Handles cmbDocRiferimento.GotFocus
        YellowColor(cmbDocRiferimento)
    End Sub

    Private Sub cmbDocRiferimento_LostFocus(sender As Object, e As EventArgs) Handles cmbDocRiferimento.LostFocus
        WhiteColor(cmbDocRiferimento)
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user picks an entry, not when Text is set in
    ''' code, so the enabled state of the fields follows only user choices.
    ''' </summary>
    Private Sub cmbDocRiferimento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbDocRiferimento.SelectionChangeCommitted
        AbilitaDIsabilitaCaselleRIferimento()
    End Sub
    ''' <summary>
    ''' Enables the reference inputs that fit the chosen type. Orders, contracts, agreements,
    ''' receipts and linked invoices allow every field. A transport document allows only the number
    ''' and the date. Any other text disables everything.
    ''' </summary>
    Public Sub AbilitaDIsabilitaCaselleRIferimento()
        Dim strTipoDoc As String = Trim(cmbDocRiferimento.Text)
        Select Case strTipoDoc
            Case Is = "Ordine di acquisto", "Contratto", "Convenzione", "Ricezione", "Fattura collegata"
                txtIDNumDoc_Riferimento.Enabled = True
                dteDataScadDocRIf.Enabled = True
                dteDataScadDocRIf.Enabled = True
                txtCIG_DocRiferimento.Enabled = True
                txtCUP_DocRiferimento.Enabled = True
                txtCommessa_DocRiferimento.Enabled = True
                txtPosizInDettDoc_DocRiferimento.Enabled = True
            Case Is = "Doc. di trasporto"
                txtIDNumDoc_Riferimento.Enabled = True
                dteDataScadDocRIf.Enabled = True
                dteDataScadDocRIf.Enabled = True
                txtCIG_DocRiferimento.Enabled = False
                txtCUP_DocRiferimento.Enabled = False
                txtCommessa_DocRiferimento.Enabled = False
                txtPosizInDettDoc_DocRiferimento.Enabled = False
            ' For an empty or unknown type the number is also cleared and the date is set back to
            ' today, so stale values do not stay in disabled fields.
            Case Else
                txtIDNumDoc_Riferimento.Enabled = False
                dteDataScadDocRIf.Enabled = False
                dteDataScadDocRIf.Enabled = False
                txtCIG_DocRiferimento.Enabled = False
                txtCUP_DocRiferimento.Enabled = False
                txtCommessa_DocRiferimento.Enabled = False
                txtPosizInDettDoc_DocRiferimento.Enabled = False
                txtIDNumDoc_Riferimento.Text = Nothing
                dteDataScadDocRIf.Value = Date.Today
        End Select
    End Sub
    Private Sub txtIDDoc_Riferimento_GotFocus(sender As Object, e As EventArgs) Handles txtIDNumDoc_Riferimento.GotFocus
        YellowColor(txtIDNumDoc_Riferimento)
    End Sub

    Private Sub txtIDDoc_Riferimento_LostFocus(sender As Object, e As EventArgs) Handles txtIDNumDoc_Riferimento.LostFocus
        WhiteColor(txtIDNumDoc_Riferimento)
    End Sub

    Private Sub dteDataScad_GotFocus(sender As Object, e As EventArgs) Handles dteDataScadDocRIf.GotFocus
        YellowColor(dteDataScadDocRIf)
    End Sub

    Private Sub dteDataScad_LostFocus(sender As Object, e As EventArgs) Handles dteDataScadDocRIf.LostFocus
        WhiteColor(dteDataScadDocRIf)

    End Sub
    Private Sub txtCIG_DocRiferimento_GotFocus(sender As Object, e As EventArgs) Handles txtCIG_DocRiferimento.GotFocus
        YellowColor(txtCIG_DocRiferimento)
    End Sub

    Private Sub txtCIG_DocRiferimento_LostFocus(sender As Object, e As EventArgs) Handles txtCIG_DocRiferimento.LostFocus
        WhiteColor(txtCIG_DocRiferimento)
    End Sub
    Private Sub txtCUP_DocRiferimento_GotFocus(sender As Object, e As EventArgs) Handles txtCUP_DocRiferimento.GotFocus
        YellowColor(txtCUP_DocRiferimento)
    End Sub

    Private Sub txtCUP_DocRiferimento_LostFocus(sender As Object, e As EventArgs) Handles txtCUP_DocRiferimento.LostFocus
        WhiteColor(txtCUP_DocRiferimento)
    End Sub
    ''' <summary>
    ''' Given the ID of a stored document, adds a grid row for each distinct nonzero document
    ''' referenced on its detail lines, then a row for the document itself. Each row takes its
    ''' number, type and date from TabDocumenti. The job, CUP, CIG and item fields are left empty,
    ''' and PA_ID is 0, so the next save inserts these rows.
    ''' </summary>
    Private Sub RecuperoDocInterniDocIncluso(ByVal intIDDocIncluso As Integer)
        ' GROUP BY makes each included document appear only once, however many detail lines point
        ' to it.
        Dim str_N As String = "SELECT IDDocIncluso FROM TabDocumenti_Dettaglio WHERE (IDDocumento = " & intIDDocIncluso & ") GROUP BY IDDocIncluso"
        Dim cmd_N = cl._command_for_SqlDataReader(str_N, Nothing, Nothing, 0)
        Dim cmd_N2 As SqlDataReader = cmd_N.ExecuteReader(CommandBehavior.CloseConnection)
        Dim intIDDocIncluso_dett As Integer
        Dim strNumDoc As String
        Dim intIDTipoDoc As Integer, dataRifDoc As Date
        Dim strTipoDoc As String
        Dim CodCommessa As String = "", CodiceCup As String = "", CodiceCig As String = ""
        Dim PosizRigaInDett As String = ""

        ' A NULL IDDocIncluso, meaning a detail line not copied from another document, becomes 0
        ' and is skipped by the test below.
        Do While cmd_N2.Read
            If cmd_N2.Item("IDDocIncluso") Is System.DBNull.Value Then
                intIDDocIncluso_dett = 0
            Else
                intIDDocIncluso_dett = cmd_N2.Item("IDDocIncluso")
            End If
            If intIDDocIncluso_dett <> 0 Then
                ' Number, type and date are read with three separate scalar queries for each
                ' included document.
                strNumDoc = cl.sqlScalar_str("SELECT Numerazione FROM TabDocumenti WHERE IDDocumento = " & intIDDocIncluso_dett & "")
                intIDTipoDoc = cl._sqlScalar_int("SELECT TipoDocumento FROM TabDocumenti WHERE IDDocumento = " & intIDDocIncluso_dett & "", Nothing)
                dataRifDoc = cl.sqlScalar_date("SELECT DataDocumento FROM TabDocumenti WHERE IDDocumento = " & intIDDocIncluso_dett & "")
                ' Only types 5, 1 and 2 get a label. InsIn_dgDocInclusiFattPA rejects every other
                ' type, so such documents add no row.
                Select Case intIDTipoDoc
                    Case Is = eTipoDoc.OrdiniCliente
                        strTipoDoc = "Ordine di acquisto"
                    Case Is = eTipoDoc.Ddt
                        strTipoDoc = "Doc. di trasporto"
                    Case Is = eTipoDoc.Fatture
                        strTipoDoc = "Fattura collegata"
                End Select

                ' The Date value becomes text when passed to the String parameter, in the current
                ' culture's format. RegistraInTabElencoFatturePA later reads the cell back as a
                ' Date.
                InsIn_dgDocInclusiFattPA(0, intIDDocIncluso_dett, intIDTipoDoc, strTipoDoc, strNumDoc, dataRifDoc, PosizRigaInDett, CodCommessa, CodiceCup, CodiceCig)

            End If
        Loop
        cmd_N2.Close()
        'Inserimento rispecificando il numdoc e l'idDoc principali
        strNumDoc = cl.sqlScalar_str("SELECT Numerazione FROM TabDocumenti WHERE IDDocumento = " & intIDDocIncluso & "")
        ' The main document is added last, after the documents it includes, and it is read the
        ' same way.
        intIDTipoDoc = cl._sqlScalar_int("SELECT TipoDocumento FROM TabDocumenti WHERE IDDocumento = " & intIDDocIncluso & "", Nothing)
        dataRifDoc = cl.sqlScalar_date("SELECT DataDocumento FROM TabDocumenti WHERE IDDocumento = " & intIDDocIncluso & "")
        Select Case intIDTipoDoc
            Case Is = eTipoDoc.OrdiniCliente
                strTipoDoc = "Ordine di acquisto"
            Case Is = eTipoDoc.Ddt
                strTipoDoc = "Doc. di trasporto"
            Case Is = eTipoDoc.Fatture
                strTipoDoc = "Fattura collegata"
        End Select
        InsIn_dgDocInclusiFattPA(0, intIDDocIncluso, intIDTipoDoc, strTipoDoc, strNumDoc, dataRifDoc, PosizRigaInDett, CodCommessa, CodiceCup, CodiceCig)

    End Sub
    ''' <summary>
    ''' Undoes RecuperoDocInterniDocIncluso for the same document ID. It removes the rows for each
    ''' document referenced on its detail lines, and then the row for the document itself, from both
    ''' the grid and TabDocInclusiFatturePA.
    ''' </summary>
    Private Sub EliminaDocInterniDocIncluso(ByVal intIDDocIncluso As Integer)
        Dim str_N As String = "SELECT IDDocIncluso FROM TabDocumenti_Dettaglio WHERE (IDDocumento = " & intIDDocIncluso & ") GROUP BY IDDocIncluso"

        Dim cmd_N = cl._command_for_SqlDataReader(str_N, Nothing, Nothing, 0)
        Dim cmd_N2 As SqlDataReader = cmd_N.ExecuteReader(CommandBehavior.CloseConnection)
        Dim intIDDocIncluso_dett As Integer
        Do While cmd_N2.Read
            If cmd_N2.Item("IDDocIncluso") Is System.DBNull.Value Then
                intIDDocIncluso_dett = 0
            Else
                intIDDocIncluso_dett = cmd_N2.Item("IDDocIncluso")
            End If

            If intIDDocIncluso_dett <> 0 Then
                EliminaInRiga_dgDocInclusiFattPA(intIDDocIncluso_dett)
            End If
        Loop
        cmd_N2.Close()
        ' The document itself is removed last, in the same order that RecuperoDocInterniDocIncluso
        ' added it.
        EliminaInRiga_dgDocInclusiFattPA(intIDDocIncluso)

    End Sub
    ''' <summary>
    ''' For each grid row whose included-document ID matches, deletes the row's own database record
    ''' and then removes the row from the grid.
    ''' </summary>
    Private Sub EliminaInRiga_dgDocInclusiFattPA(ByVal intIDDocIncluso As Integer)
        Dim index As Integer
        For index = dgDocInclusiFattPA.Rows.Count - 1 To 0 Step -1
            Dim row1 As DataGridViewRow = dgDocInclusiFattPA.Rows(index)
            If row1.Cells("PA_IDDocIncluso").Value = intIDDocIncluso Then
                ' The DELETE filters on the row's own ID, so only this invoice's saved reference
                ' is removed.
                cl._sql_comando("DELETE FROM TabDocInclusiFatturePA WHERE ID = " & row1.Cells("PA_ID").Value & "", "")
                dgDocInclusiFattPA.Rows.RemoveAt(index)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Opens the menu of extra e-invoice line fields just below the button. The menu's X is the
    ''' button's X, and its Y is the options panel's Y plus the button height. For a panel at Y 400
    ''' and a button 23 pixels high, the menu appears at Y 423 in form coordinates.
    ''' </summary>
    Private Sub btnCampiFattElttr_Click(sender As Object, e As EventArgs) Handles btnCampiFattElttr.Click
        Dim intHeigth As Integer = btnCampiFattElttr.Height
        Dim intLeft As Integer = btnCampiFattElttr.Location.X
        Dim intY As Integer = PanDettagliOpzioni.Location.Y

        intY = intY + intHeigth
        MnuAltriCampiInFattPA.Show(Me, intLeft, intY)
    End Sub

    ''' <summary>
    ''' Each menu item passes the tag of the e-invoice node that the extra-fields dialog will edit
    ''' for the current detail line.
    ''' </summary>
    Private Sub NodoCodArt_Click(sender As Object, e As EventArgs) Handles NodoCodArt.Click
        InsCampiInFattPA("<CodiceArticolo>")
    End Sub
    Private Sub NodoAltriDatiGestionali_Click(sender As Object, e As EventArgs) Handles NodoAltriDatiGestionali.Click
        InsCampiInFattPA("<AltriDatiGestionali>")
    End Sub
    ''' <summary>
    ''' Opens frmAddCampi modally for the selected detail line, so the user can add the node given
    ''' by strTipo. The dialog receives the line's ID, its grid index, the node tag and the document
    ''' ID. Owner is set to this form.
    ''' </summary>
    Private Sub InsCampiInFattPA(ByVal strTipo As String)
        ' Registra being true means the document is not saved yet, as the message states. Its
        ' lines have no database IDs in that state, so the dialog is refused.
        If Registra = True Then
            MessageBoxAutoClose.Show("Funzione disponibile solo dopo la registrazione del documento", "Attenzione")
            Exit Sub
        End If

        ' An empty grid exits without a message, while a missing current cell shows one.
        If dgDettagli.Rows.Count = 0 Then Exit Sub

        Dim Actualcell As DataGridViewCell = dgDettagli.CurrentCell
        If Actualcell Is Nothing Then
            MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
            Exit Sub
        End If

        Dim iCol As Integer = Actualcell.ColumnIndex

        Dim iRow As Integer = dgDettagli.CurrentRow.Index
        ' A detail line with IDRiga 0 has not been saved yet, so it is treated the same as having
        ' no line selected.
        Dim intIDRiga As Integer = dgDettagli.Item("IDRiga", iRow).Value
        If intIDRiga = 0 Then
            MessageBoxAutoClose.Show("Riga non selezionata!", "Attenzione")
            Exit Sub
        End If

        Dim frm As New frmAddCampi With {.Owner = Me, .intIDRiga = intIDRiga, .intIndex = iRow, ._TipoDettaglio = strTipo, .intIDDocumento = intIDDocumento}
        frm.ShowDialog()

    End Sub
    ''' <summary>
    ''' Saves the e-invoice header to TabElencoFatturePA and the reference grid to its detail table.
    ''' It runs only for document type 12, or for type 2 when strTipoFatt is FIMM, FACC or FNDA.
    ''' Header values come from the form controls. Several sender, transport and ritenuta fields are
    ''' always passed empty.
    ''' </summary>
    Private Sub RegistraInTabElencoFatturePA()
        If intTipoDocumento <> eTipoDoc.Fatture And intTipoDocumento <> eTipoDoc.notediAccredito Then Exit Sub
        If intTipoDocumento = eTipoDoc.Fatture Then
            If strTipoFatt <> "FIMM" And strTipoFatt <> "FACC" And strTipoFatt <> "FNDA" Then Exit Sub
        End If

        Dim strRagSocFatt As String = Trim(txtRagSoc_D.Text)
        ' Today's date is formatted as a short date and read back with CDate, which drops the
        ' time. All four dates therefore hold today at midnight. Only _dataUltimoAgg and
        ' _dataModifica are passed on.
        Dim strNow As String = Now.ToShortDateString()

        Dim _dataUltimoAgg As Date = CDate(strNow)
        Dim _dataCreazione As Date = CDate(strNow)
        Dim _dataModifica As Date = CDate(strNow)
        Dim _dataInvio As Date = CDate(strNow)

        Dim strFormatoTrasm As String = cmbFormatoTrasmissione.Text
        ' When no transmission format is chosen, "FPR12" is used.
        If Len2(strFormatoTrasm) = 0 Then strFormatoTrasm = "FPR12"

        Dim strCausale As String = Trim(txtCausaleDocumento.Text)
        Dim strCodiceFiscMittente As String = "", strPIvaMittente As String = ""
        Dim strCondPag As String = Trim(lblCondizioniPagamento.Text)

        Dim strCodiceCausaleLettTrasp As String = "", strNumDDT As String = "", strNumDDT_RifNEW As String = ""
        Dim strEsigibiliIVA As String = Trim(cmbEsigibilitàIVA.Text)

        '---------------------------------------------
        Dim strDescMezzoSpline As String = ""
        Dim strCodiceRitenuta As String = Trim(cmbCodiceRit.Text)
        Dim strCodTipoRitenuta As String = Trim(cmbTipoRItenuta.Text)
        Dim strTipoFattAccomp As String = ""
        Dim datadocumento As Date = DataDoc.Value.Date
        Dim strDataDoc As String = datadocumento.ToShortDateString
        Dim intRifTipoDoc As Integer = 0
        ' CInt raises an error when the text box is empty or not numeric, so the document ID must
        ' already be shown there before this method runs.
        Dim intIDDoc As Integer = CInt(txtIDDoc.Text)
        Dim flgBloccoDoc As Boolean = False
        Dim FlgAnnullato As Boolean = False
        Dim CodiceValuta As String = cmbCodiceValuta.Text

        Dim strBollaVirtuale As String = txtBollaVirtuale.Text
        Dim numImportoBollo, numDatoAliquotaCassa, numDatoImportoCassa, numDatoImponibileCassa, numDatoAliquotaContribCassa As Decimal
        ' An empty amount field counts as 0. Any other text is converted with CDec under the
        ' current culture, so text that is not a number raises an error and stops the save.
        If Len2(txtImportoBollo.Text) = 0 Then numImportoBollo = 0 Else numImportoBollo = CDec(txtImportoBollo.Text)
        If Len2(txtAliqCassaAppart.Text) = 0 Then numDatoAliquotaCassa = 0 Else numDatoAliquotaCassa = CDec(txtAliqCassaAppart.Text)
        If Len2(txtImportoCOntrCassa.Text) = 0 Then numDatoImportoCassa = 0 Else numDatoImportoCassa = CDec(txtImportoCOntrCassa.Text)
        If Len2(txtAliqContribCassa.Text) = 0 Then numDatoAliquotaContribCassa = 0 Else numDatoAliquotaContribCassa = CDec(txtAliqContribCassa.Text)
        If Len2(txtImponibileCassa.Text) = 0 Then numDatoImponibileCassa = 0 Else numDatoImponibileCassa = CDec(txtImponibileCassa.Text)
        Dim strTipoCassa As String = Trim(txtTipoCassa.Text)
        Dim strRitenutaCassa As String = txtRitenutaCassa.Text
        Dim strValutaEU As String = Trim(txtRifAmmininstraz.Text)
        Dim vdatoq As String = ""
        Dim strRifAmmin As String = Trim(txtRiferimentoAmministrazione.Text)
        Dim strCodificaInterna_FatturaPA As String = Trim(txtCodificaTipoDoc_FattPA.Text)

        Dim intIdDocumentoPart As Integer
        ' For a new document the header is inserted, and the ID it returns is used to set Anno.
        ' For an existing document the header is updated when a row for the document exists.
        ' Otherwise it is inserted the same way as for a new document.
        If Registra = True Then
            intIdDocumentoPart = clFatt.RegistrafatturaPA(intIDDoc, Trim(strNomeDocumento), datadocumento,
                   txtNumDoc.Text, FlgAnnullato, flgBloccoDoc,
                   _dataUltimoAgg,
                   _dataModifica,
                   clFatt.NuovoNumProgressivo(Nothing),
                   strTipoFattAccomp,
                   strCausale,
                   strCodiceFiscMittente,
                   strPIvaMittente,
                   strCondPag, strCodiceCausaleLettTrasp,
                   strEsigibiliIVA, strDescMezzoSpline,
                   strCodiceRitenuta, strCodTipoRitenuta, strNumDDT, strNumDDT_RifNEW, strFormatoTrasm,
                   CodiceValuta, strBollaVirtuale,
                   numImportoBollo, strTipoCassa, numDatoAliquotaCassa, numDatoImportoCassa, numDatoImponibileCassa, numDatoAliquotaContribCassa,
                   strRitenutaCassa,
                   vdatoq, strValutaEU, strRifAmmin, strCodificaInterna_FatturaPA)
            ' Anno is set by SQL YEAR() from the DataDoc stored in the table, not from the date on
            ' the form.
            Dim filter As String = "UPDATE TabElencoFatturePA SET [Anno] = YEAR(DataDoc) WHERE ID = " & intIdDocumentoPart & ""
            cl._sql_comando(filter, "")
        Else
            'controllo che non ci siano già dati
            If cl.sqlScalar_bit("SELECT COUNT(*) AS CONTA FROM TabElencoFatturePA WHERE IDDocumento = " & intIDDoc & "") = True Then
                ' Unlike the insert call, the update call receives no annulled or blocked flags,
                ' progressive number or update dates.
                clFatt.ModificafatturaPA(intIDDoc, Trim(strNomeDocumento), datadocumento,
                    txtNumDoc.Text,
                    strTipoFattAccomp,
                    strCausale, strCodiceFiscMittente, strPIvaMittente,
                    strCondPag, strCodiceCausaleLettTrasp,
                    strEsigibiliIVA, strDescMezzoSpline,
                    strCodiceRitenuta, strCodTipoRitenuta, strNumDDT, strNumDDT_RifNEW, strFormatoTrasm,
                    CodiceValuta, strBollaVirtuale,
                    numImportoBollo, strTipoCassa, numDatoAliquotaCassa, numDatoImportoCassa, numDatoImponibileCassa, numDatoAliquotaContribCassa,
                    strRitenutaCassa,
                    vdatoq, strValutaEU, strRifAmmin, strCodificaInterna_FatturaPA)
            Else
                ' This branch inserts a header for an already saved document that had no e-invoice
                ' header yet, and then sets Anno the same way as the first branch.
                intIdDocumentoPart = clFatt.RegistrafatturaPA(intIDDoc, Trim(strNomeDocumento), datadocumento,
                    txtNumDoc.Text, FlgAnnullato, flgBloccoDoc,
                    _dataUltimoAgg,
                    _dataModifica,
                    clFatt.NuovoNumProgressivo(Nothing),
                    strTipoFattAccomp,
                    strCausale,
                    strCodiceFiscMittente, strPIvaMittente,
                    strCondPag, strCodiceCausaleLettTrasp,
                    strEsigibiliIVA, strDescMezzoSpline,
                    strCodiceRitenuta, strCodTipoRitenuta, strNumDDT, strNumDDT_RifNEW, strFormatoTrasm,
                    CodiceValuta, strBollaVirtuale,
                    numImportoBollo, strTipoCassa, numDatoAliquotaCassa, numDatoImportoCassa, numDatoImponibileCassa, numDatoAliquotaContribCassa,
                    strRitenutaCassa,
                    vdatoq, strValutaEU, strRifAmmin, strCodificaInterna_FatturaPA)
                Dim filter As String = "UPDATE TabElencoFatturePA SET [Anno] = YEAR(DataDoc) WHERE ID = " & intIdDocumentoPart & ""
                cl._sql_comando(filter, "")
            End If
        End If
        'Doc inclusi in fatt-PA
        For i As Integer = 0 To dgDocInclusiFattPA.RowCount - 1
            ' Each grid row is read back through implicit conversions to build the detail record.
            ' The row's PA_ID decides below whether the record is inserted or updated.
            Dim intIDDettFattPA As Integer = dgDocInclusiFattPA.Item("PA_ID", i).Value
            Dim idDocReference As Integer = dgDocInclusiFattPA.Item("PA_IDDocIncluso", i).Value
            Dim idDocTypeReference As Integer = dgDocInclusiFattPA.Item("PA_IDTipoDoc", i).Value
            Dim strDescTypeDocReference As String = dgDocInclusiFattPA.Item("PA_DescrizioneDoc", i).Value
            Dim DocNumberReference As String = dgDocInclusiFattPA.Item("PA_NumDoc", i).Value
            Dim itemPosReference As String = dgDocInclusiFattPA.Item("PA_NumItem", i).Value
            Dim strCodCup As String = dgDocInclusiFattPA.Item("PA_CodiceCup", i).Value
            Dim strCodCig As String = dgDocInclusiFattPA.Item("PA_CodiceCIG", i).Value
            Dim strCodCommessa As String = dgDocInclusiFattPA.Item("PA_CodCommessa", i).Value

            Dim datDocReference As Date
            'CONTROLLO DBNULL
            If Not IsDBNull(dgDocInclusiFattPA.Item("PA_DataDoc", i).Value) Then
                ' The cell may hold the text that InsIn_dgDocInclusiFattPA stored, and assigning
                ' it to a Date parses it under the current culture.
                datDocReference = dgDocInclusiFattPA.Item("PA_DataDoc", i).Value
            Else
                ' A DBNull date becomes Nothing, which for a Date is its default minimum value.
                datDocReference = Nothing
            End If


            ' A row with ID 0 is inserted. The new ID and the document ID are then written back
            ' into the grid, so a later save updates the record instead of inserting it a second
            ' time.
            If intIDDettFattPA = 0 Then
                intIDDettFattPA = clFatt.Registra_DettagliFatturaPA(intIDDoc, idDocReference, idDocTypeReference, strDescTypeDocReference, DocNumberReference,
                                                                     datDocReference,
                                                                     itemPosReference, strCodCommessa, strCodCup, strCodCig)
                dgDocInclusiFattPA.Item("PA_IDDocumento", i).Value = intIDDoc
                dgDocInclusiFattPA.Item("PA_ID", i).Value = intIDDettFattPA
            Else
                ' A row that already has an ID updates its record by that ID, using the current
                ' values of its cells.
                clFatt.Modifica_DettagliFatturaPA(intIDDoc, idDocReference, idDocTypeReference, strDescTypeDocReference, DocNumberReference,
                                                  datDocReference,
                                                  itemPosReference, strCodCommessa, strCodCup, strCodCig, intIDDettFattPA)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Shows the given e-invoice document code and looks up its description in TabCodificaFattPA.
    ''' </summary>
    Public Sub GetCodificaFattPA(ByVal strTipoCodifica As String)
        Dim DescCodifica As String

        txtCodificaTipoDoc_FattPA.Text = strTipoCodifica
        ' Single quotes in the code are doubled, so a code that contains an apostrophe stays
        ' inside the SQL string literal.
        DescCodifica = cl.sqlScalar_str("SELECT Descrizione FROM TabCodificaFattPA WHERE Codifica ='" & Replace(strTipoCodifica, "'", "''") & "'")
        txtDescrizioneDoc_FattPA.Text = DescCodifica

    End Sub

End Class
