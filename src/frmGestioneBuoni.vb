Imports System.Data.SqlClient
Imports System.Threading.Tasks
Imports System.Text

''' <summary>
''' Backs the voucher management window, where a filter panel drives two grids: the voucher list and
''' the documents that used each voucher. Every filter change (barcode text, customer picked through
''' dlgAnagrafica or the customer list) reloads whichever grid is visible, and the voucher list is
''' always reloaded when its page is shown again. The documents grid is loaded when its page is shown
''' after the voucher list was reloaded or a load failed, and otherwise by the refresh button or a filter change.
''' FIltraElencoBuoni keeps the loaded DataSet in _dsPerStampa, so the list print and the barcode
''' labels always work on the rows currently displayed. Residual balances are recomputed per
''' voucher, written to TabRegBuonoAcquisti.TotaleResiduoIvato and copied into the grid cell.
''' </summary>
Public Class frmGestioneBuoni

    ''' <summary>
    ''' Barcodes already put into the label table during the current btnCreaBarcode run. The array
    ''' is cleared at the start of each run, and VerificaBarcodeInserito checks against it so each
    ''' barcode gets only one label.
    ''' </summary>
    Private _ArrayBarcode As New ArrayList

    Private Sub frmGestioneBuoni_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' With flat buttons, fixed sizing and a 1-pixel item height, the tab headers are
        ' effectively hidden. PanelElenco and PanelDocumentiCorrelati act as the page switchers
        ' instead.
        TabElencoBuoni.Appearance = TabAppearance.FlatButtons
        TabElencoBuoni.ItemSize = New Size(0, 1)
        TabElencoBuoni.SizeMode = TabSizeMode.Fixed

        ' Set DefaultCellStyle for numeric columns
        colTotaleResiduo.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecPrz())
        ' The decimal count comes from settings. For example, if SQL_intNumDecPrz returns 2, the
        ' format is "N2" and 1234.5 shows as 1,234.50.
        colTotaleCredito.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecPrz())
        colTotaleResiduoIvato.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecPrz())
        colTotaleCreditoIvato.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecPrz())
        ' Document totals use their own decimal setting, separate from voucher amounts.
        colTotDocumento.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecTotDoc())

        FIltraElencoBuoni()
        ' Attached in code after the first list load rather than through Handles. It is not
        ' detached anywhere in this class.
        AddHandler TabElencoBuoni.SelectedIndexChanged, AddressOf TabElencoBuoni_SelectedIndexChanged

    End Sub
    Private Sub lblRegNuovo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click

        Me.Close()

    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click

        ' Opens the insert form modally with this form as owner. This handler does not reload the
        ' list itself.
        Dim framm As New frmInsBuono()
        framm.Owner = Me
        framm.Text = My.Application.Info.Title & " - Inserisci Buono"
        framm.ShowDialog()

    End Sub

#Region "SALDO RESIDUO BUONO"

    ''' <summary>
    ''' Recomputes the residual for every row of the TabRegBuonoAcquisti table in the given DataSet.
    ''' Each result is saved to the database, then the matching grid row (found by IDBuono) is
    ''' updated. IDBuono and IDCodiceIva must be non-null, because Convert.ToInt32 throws on DBNull.
    ''' There is no Catch here, so an error stops the loop and the updates already executed stay
    ''' saved.
    ''' </summary>
    Public Sub CalcolaSaldoResiduoBuono(_ds As DataSet)

        Dim intBuono As Integer
        Dim intIDCodiceIVa As Integer
        Dim decTotale As Decimal
        Dim dr As DataRow

        For Each dr In _ds.Tables("TabRegBuonoAcquisti").Rows

            intBuono = Convert.ToInt32(dr("IDBuono"))
            intIDCodiceIVa = Convert.ToInt32(dr("IDCodiceIva"))

            ' The value from CalcoloIVA is negated and floored at zero. For example, -24.40
            ' becomes 24.40 and is stored, while 3.00 becomes -3.00 and is stored as 0.
            decTotale = CalcoloIVA(CalcolaResiduoBuono(intBuono, 0), intIDCodiceIVa) * -1

            If decTotale < 0 Then decTotale = 0

            Dim strUpd As String = "UPDATE TabRegBuonoAcquisti SET [TotaleResiduoIvato] = @TotaleResiduoIvato WHERE IDBuono = @IDBuono"

            ' Each voucher uses its own command, and the connection is opened and closed around
            ' that single update, so there is one round trip per row.
            cl.UpdateQuery(strUpd, New Dictionary(Of String, Object) From {{"@TotaleResiduoIvato", decTotale}, {"@IDBuono", intBuono}})

            ' Aggiornare il saldo del residuo nella griglia dgElencoBuoni
            For Each row As DataGridViewRow In dgElencoBuoni.Rows
                ' Linear search of the grid. Only the first row with the same IDBuono is updated.
                If Convert.ToInt32(row.Cells("colIDBuono").Value) = intBuono Then
                    row.Cells("colTotaleResiduoIvato").Value = decTotale
                    Exit For
                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' Does the same recomputation as CalcolaSaldoResiduoBuono, but walks the grid rows by index
    ''' instead of a DataSet. Any exception ends the loop and is reported: rows before the failing one are
    ''' already saved, and the rows after it are left unchanged.
    ''' </summary>
    Public Sub Calcola_SaldoResiduoBuono()

        Try
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()

            Dim intBuono As Integer
            Dim intIDCodiceIVa As Integer
            Dim decTotale As Decimal

            Dim y As Integer = 0
            ' AllowUserToAddRows is off, so RowCount has no placeholder row and every index is a
            ' real voucher.
            While y <> dgElencoBuoni.RowCount
                ' The cell values are converted implicitly to Integer. A DBNull here throws and
                ' ends up in the Catch below.
                intBuono = dgElencoBuoni("colIDBuono", y).Value
                intIDCodiceIVa = dgElencoBuoni("colIDCodiceIva", y).Value

                decTotale = CalcoloIVA(CalcolaResiduoBuono(intBuono, 0), intIDCodiceIVa) * -1

                If decTotale < 0 Then decTotale = 0

                Dim strUpd As String = "UPDATE TabRegBuonoAcquisti SET[TotaleResiduoIvato] = @TotaleResiduoIvato  WHERE IDBuono = @IDBuono"
                cl.UpdateQuery(strUpd, New Dictionary(Of String, Object) From {{"@TotaleResiduoIvato", decTotale}, {"@IDBuono", intBuono}})

                dgElencoBuoni("colTotaleResiduoIvato", y).Value = decTotale

                y += 1
            End While

            ' The outer Try has no Finally, so the cursor reset and the wait-window close are repeated in
            ' the Catch.
            Me.Cursor = Cursors.Default
            Attendere.Close()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show("Errore durante il calcolo del residuo: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Single-row version, called when the "Calcola Residuo" image cell is clicked. The argument is
    ''' a grid row index, not a voucher ID.
    ''' </summary>
    Public Sub Calcola_SaldoResiduoBuonoInRow(contaRigheDaIns As Integer)

        Try
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()


            Dim intBuono As Integer
            Dim intIDCodiceIVa As Integer
            Dim decTotale As Decimal


            intBuono = dgElencoBuoni("colIDBuono", contaRigheDaIns).Value
            intIDCodiceIVa = dgElencoBuoni("colIDCodiceIva", contaRigheDaIns).Value

            decTotale = CalcoloIVA(CalcolaResiduoBuono(intBuono, 0), intIDCodiceIVa) * -1

            If decTotale < 0 Then decTotale = 0

            Dim strUpd As String = "UPDATE TabRegBuonoAcquisti SET[TotaleResiduoIvato] = @TotaleResiduoIvato  WHERE IDBuono = @IDBuono"
            cl.UpdateQuery(strUpd, New Dictionary(Of String, Object) From {{"@TotaleResiduoIvato", decTotale}, {"@IDBuono", intBuono}})
            dgElencoBuoni("colTotaleResiduoIvato", contaRigheDaIns).Value = decTotale


            Me.Cursor = Cursors.Default
            Attendere.Close()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show("Errore durante il calcolo del residuo: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

    Private Sub PanelElenco_Click(sender As Object, e As EventArgs) Handles PanelElenco.Click, LBL_PanElenco.Click

        ' Because the tab headers are hidden, this click performs the page switch. The page change
        ' then raises SelectedIndexChanged, which reloads the list.
        TabElencoBuoni.SelectedTab = TabPageElencoBuoni
        ' Slides the coloured underline bar horizontally under the clicked panel and keeps its Y
        ' position. With the designer layout it moves from X 673 back to 538.
        PanelBTnPanel.Location = New Point(PanelElenco.Location.X, PanelBTnPanel.Location.Y)

    End Sub
    Private Sub PanelArticoliVenduti_Click(sender As Object, e As EventArgs) Handles PanelDocumentiCorrelati.Click, LBL_PanDocumentiCorrelati.Click

        TabElencoBuoni.SelectedTab = TabPageDocumentiCorrelati
        ' Moves the underline bar under "Documenti Correlati". Selecting this page triggers the
        ' documents load in TabElencoBuoni_SelectedIndexChanged.
        PanelBTnPanel.Location = New Point(PanelDocumentiCorrelati.Location.X, PanelBTnPanel.Location.Y)

    End Sub

    Private Sub dgElencoBuoni_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoBuoni.CellDoubleClick

    End Sub

    ''' <summary>
    ''' Decides the action from CurrentRow and CurrentCell rather than from e. The checks run in
    ''' order: delete, recompute residual, then pick the expiry date. Delete exits early because the
    ''' row index is no longer valid after removal.
    ''' </summary>
    Private Sub dgElencoBuoni_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoBuoni.CellContentClick

        If dgElencoBuoni.Rows.Count = 0 Then Exit Sub

        Dim intRigaSelezionata As Integer = dgElencoBuoni.CurrentRow.Index
        Dim intColSelezionata As Integer = dgElencoBuoni.CurrentCell.ColumnIndex

        ' A null ID becomes 0, which the delete and update calls then receive as is.
        Dim intIDBuono As Integer = If(IsDBNull(dgElencoBuoni("colIDBuono", intRigaSelezionata).Value),
                                   0, dgElencoBuoni("colIDBuono", intRigaSelezionata).Value)

        'Se faccio click su elimina:
        If dgElencoBuoni.Rows(intRigaSelezionata).Cells("colElimina").ColumnIndex = intColSelezionata Then

            If MessageBox.Show("Vuoi eliminare il buono selezionato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ' Counts document detail lines that reference this voucher. If any exist, a second
                ' confirmation is required before deleting.
                Dim Cont As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti_Dettaglio WHERE IDBuono = '" & intIDBuono & "'", Nothing)
                If Cont > 0 Then
                    If MessageBox.Show("Attenzione, il buono è utilizzato nei documenti, vuoi eliminarlo comunque?", My.Application.Info.Title,
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
                End If

                Try
                    SQL_DeleteBuono(intIDBuono)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
                ' The row is removed from the grid first, then the whole list is reloaded from the
                ' database.
                dgElencoBuoni.Rows.RemoveAt(intRigaSelezionata)

                FIltraElencoBuoni()
                Exit Sub
            End If
        End If

        If dgElencoBuoni.Rows(intRigaSelezionata).Cells("colCalcTotResiduo").ColumnIndex = intColSelezionata Then
            Calcola_SaldoResiduoBuonoInRow(intRigaSelezionata)
        End If

        ' Reached after a residual recompute or any other cell click. This guard stops the expiry
        ' lookup when the grid has no rows.
        If dgElencoBuoni.Rows.Count = 0 Then Exit Sub

        Dim strDataScadenzaBuono As String = If(IsDBNull(dgElencoBuoni("colDataScadenzaBuono", intRigaSelezionata).Value),
                                            "", dgElencoBuoni("colDataScadenzaBuono", intRigaSelezionata).Value)

        If dgElencoBuoni.Rows(intRigaSelezionata).Cells("colDataScadenzaBuono").ColumnIndex = intColSelezionata Then
            'Apro form per scegliere data di scadenza...
            Dim frm As New SelezionaData
            frm.Owner = Me
            ' The dialog's btnCancella is shown only when Len2 judges that the current expiry text
            ' is set.
            If Len2(strDataScadenzaBuono) Then frm.btnCancella.Visible = True
            frm.ShowDialog()
            Dim data As String = frm.data
            frm.Dispose()
            ' "esci" is the value SelezionaData returns when nothing is chosen. Any other value,
            ' including what its cancel button yields, is written to both the grid cell and the
            ' database.
            If data <> "esci" Then
                'Aggiorno valore nella griglia e nella tabella buoni
                dgElencoBuoni("colDataScadenzaBuono", intRigaSelezionata).Value = data
                SQL_UPDATE_DataScadenza(intIDBuono, data)
            End If
        End If

    End Sub

#Region "FILTRA BUONO PER NOMINATIVO"
    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress

        ' Backspace and Space are ignored here, because KeyDown handles Backspace. The box is
        ' read-only, so typed characters never enter it; they only open the search dialog.
        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            If e.KeyChar = Convert.ToChar(13) Then
                ' Enter opens the dialog with an empty search. Any other key seeds the search with
                ' that character.
                ApriDLgRicerca(Nothing)
            Else
                ApriDLgRicerca(e.KeyChar)
            End If
        End If

    End Sub
    Public Sub ApriDLgRicerca(strCarattere As String)

        ' Only one dropdown can be open at a time. intElementoSel is the shared selection result
        ' and is reset to 0 so an earlier pick is not reused.
        If VerificaFormAperto("dlgAnagrafica") = False Then
            intElementoSel = 0
            VisualizzaFormDlgAnagrafica(strCarattere)
        End If

    End Sub
    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click

        ApriDLgRicerca(Nothing)

    End Sub

    ''' <summary>
    ''' Shows dlgAnagrafica without blocking (Show, not ShowDialog), placed over txtCercaXNominativo
    ''' with the same width and a height of 300. This method returns before any selection is made,
    ''' and frmGestioneBuoni_Move closes the dialog if this form moves.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)
        Dim frm As New dlgAnagrafica

        frm.txtCercaXRagSociale.Text = strCarattere & ""
        ' Puts the caret after the seed character so further typing continues the search.
        frm.txtCercaXRagSociale.SelectionStart = frm.txtCercaXRagSociale.Text.Length

        ' The coordinates come back as strings and are converted implicitly when the Point is
        ' built.
        Dim x As String = Recuperacoordinate_Oggetto(Me.txtCercaXNominativo, "X")
        Dim y As String = Recuperacoordinate_Oggetto(Me.txtCercaXNominativo, "Y")

        Dim largh As Integer
        largh = Me.txtCercaXNominativo.Width

        frm.ClientSize = New Size(largh, 300)
        frm.Owner = Me
        frm.Location = New Point(x, y)
        frm.Visualizza(Me, 0, 1, "Rag Sociale")
        frm.Show()
    End Sub
#End Region

    Private Sub dgElencoDocumentiBuoni_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoDocumentiBuoni.CellDoubleClick

        ' Only a double click on the "Documento" link column of a row with IDDocumento greater
        ' than 0 opens the document.
        Dim intRigaSelezionata As Integer = dgElencoDocumentiBuoni.CurrentCell.RowIndex
        Dim intColSelezionata As Integer = dgElencoDocumentiBuoni.CurrentCell.ColumnIndex
        Dim intIDDoc As Integer = dgElencoDocumentiBuoni("colIDdoc", intRigaSelezionata).Value

        If dgElencoDocumentiBuoni.Rows(intRigaSelezionata).Cells("colDescrDoc").ColumnIndex = intColSelezionata AndAlso intIDDoc > 0 Then
            Dim intRowSel As Integer = dgElencoDocumentiBuoni.CurrentRow.Index
            VisualizzaDoc(intIDDoc)
            ' After the document form returns, selection is reset so only the row that was opened
            ' stays highlighted.
            dgElencoDocumentiBuoni.Rows(0).Selected = False
            dgElencoDocumentiBuoni.Rows(intRowSel).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Opens the right editor for a document. The type is taken from the current row's
    ''' TipoDocumento, so intIDDoc must come from that same row. For example, type 8 opens
    ''' ApriVenditaBanco, type 2 first looks up the invoice subtype, and any type not listed falls
    ''' back to ApriDocumentoDiVendita.
    ''' </summary>
    Public Sub VisualizzaDoc(intIDDoc As Integer)

        If dgElencoDocumentiBuoni.RowCount = 0 Then
            MessageBox.Show("Nessun documento selezionato!")
            Exit Sub
        End If

        Dim intColSelezionata As Integer = dgElencoDocumentiBuoni.CurrentCell.ColumnIndex
        Dim intRowSelected As Integer = dgElencoDocumentiBuoni.CurrentRow.Index

        Dim intTipoDocumento As Integer
        Dim strTipoFatt As String = Nothing

        ' Implicit conversion from the cell value. A null type throws here.
        intTipoDocumento = dgElencoDocumentiBuoni("colTipoDocumento", intRowSelected).Value

        If intIDDoc = 0 Then
            MessageBox.Show("Selezionare un documento!")
            Exit Sub
        End If

        Dim intRowSelect As Integer = dgElencoDocumentiBuoni.CurrentRow.Index

        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()

        'Controllo che form devo aprire in base al tipo di documento
        Select Case intTipoDocumento

            Case 12 'Preventivo
                ApriDocumentoDiVendita(Me, intIDDoc, intTipoDocumento, Nothing)

            Case 2 'Fatture immediate

                ' Immediate invoices need their subtype before ApriDocumentoDiVendita can pick the
                ' right layout.
                strTipoFatt = SQL_RicavaTipoFatt(intIDDoc)
                ApriDocumentoDiVendita(Me, intIDDoc, intTipoDocumento, strTipoFatt)

            Case 8 'VendiTe

                ApriVenditaBanco(Me, intIDDoc)

            Case 10 'MOV. carico
                ApriRegFattCarico(Me, intIDDoc, intTipoDocumento)

            Case 15 'Mov di carico non fiscale
                ApriMovCaricoNonFiscale(Me, intIDDoc, intTipoDocumento)

            Case 11 'Ddt da fornitore

                ApriDDTDaFornitore(Me, intIDDoc)

            Case 3 'Fatture da fornitore
                ApriFatturaFornitore(Me, intIDDoc)

            Case 13 'Registrazione N. Credito
                ApriRegNotaAccFornitore(Me, intIDDoc)

            Case 16 'Reso cliente
                ApriResoDaCliente(Me, intIDDoc, intTipoDocumento)

            Case 20 'Docuemnto Spostamento Magazzino
                ApriDocSpostamentoMagazzino(Me, intIDDoc, False)


            Case 21 '### DOCUMENTO DI SCARICO NON FISCALE
                AperturaForm.ApriDocScarico_NonFiscale(Me, intIDDoc, intTipoDocumento)

            Case Else

                ApriDocumentoDiVendita(Me, intIDDoc, intTipoDocumento, Nothing)

        End Select

        Me.Cursor = Cursors.Default
        Attendere.Close()

    End Sub

    ''' <summary>
    ''' Builds a label table with the same columns as an article label run, one row per distinct,
    ''' non-empty voucher barcode in the loaded list, and hands it to the label printer. Only
    ''' Barcode, a fixed description and the VAT-inclusive credit are filled in; the other fields
    ''' are blank or zero, and the quantity is always 1.
    ''' </summary>
    Private Sub btnCreaBarcode_Click(sender As Object, e As EventArgs) Handles btnCreaBarcode.Click
        Me.Cursor = Cursors.WaitCursor

        Dim dsPerStampa As DataSet = New DataSet
        Dim dt_TabletPerStampa As DataTable = New DataTable

        ' Auto-increment, unique, non-null key for the label rows.
        Dim pkTidretta As DataColumn = dt_TabletPerStampa.Columns.Add("ID", Type.GetType("System.Int32"))
        pkTidretta.AllowDBNull = False
        pkTidretta.Unique = True
        pkTidretta.AutoIncrement = True

        dt_TabletPerStampa.Columns.Add(New DataColumn("IDArticolo", GetType(Integer)))
        dt_TabletPerStampa.Columns.Add(New DataColumn("SelezionatoPerStampa", GetType(Boolean)))
        dt_TabletPerStampa.Columns.Add(New DataColumn("nEticDaStampare", GetType(Integer)))
        dt_TabletPerStampa.Columns.Add(New DataColumn("CodiceArticolo", GetType(String)))
        dt_TabletPerStampa.Columns.Add(New DataColumn("Descrizione", GetType(String)))
        dt_TabletPerStampa.Columns.Add(New DataColumn("Barcode", GetType(String)))
        dt_TabletPerStampa.Columns.Add(New DataColumn("PrezzoUnitario", GetType(Decimal)))
        dt_TabletPerStampa.Columns.Add(New DataColumn("Taglia", GetType(String)))
        dt_TabletPerStampa.Columns.Add(New DataColumn("Colore", GetType(String)))
        dt_TabletPerStampa.Columns.Add(New DataColumn("IDTaglia", GetType(String)))
        dt_TabletPerStampa.Columns.Add(New DataColumn("IDColore", GetType(String)))
        dt_TabletPerStampa.Columns.Add(New DataColumn("PrezzoAcquisto", GetType(Decimal)))

        _ArrayBarcode.Clear()

        ' Reads _dsPerStampa, the DataSet last bound to the voucher grid, so the labels follow the
        ' current filter.
        For y As Integer = 0 To _dsPerStampa.Tables(0).Rows.Count - 1

            Dim strCodArticolo As String = ""
            Dim strDescr As String = "++++ Buono Acquisto ++++"
            ' The printed price is TotaleCreditoIvato, the original credit, not the residual.
            Dim decPrezzo As Decimal = _dsPerStampa.Tables(0).Rows(y)("TotaleCreditoIvato")
            Dim decPrezzoAcquisto As Decimal = 0
            Dim strTaglia As String = ""
            Dim strColore As String = ""
            Dim intIDTaglia As Integer = 0
            Dim intIDColore As Integer = 0
            Dim intIDArticolo = 0

            Dim strBArcode As String = _dsPerStampa.Tables(0).Rows(y)("Barcode")
            Dim intQta As Integer = 1

            ' The check must run before the row is added. Otherwise a barcode appearing twice (for
            ' example on rows 3 and 7) would print two labels.
            Dim send As Boolean = VerificaBarcodeInserito(strBArcode)

            If Len2(strBArcode) <> False And send = False Then
                Dim row As DataRow = dt_TabletPerStampa.NewRow()
                row("IDArticolo") = intIDArticolo
                row("SelezionatoPerStampa") = True
                row("nEticDaStampare") = intQta
                row("CodiceArticolo") = strCodArticolo
                row("Descrizione") = strDescr
                row("Barcode") = strBArcode
                row("PrezzoUnitario") = decPrezzo
                row("Taglia") = strTaglia
                row("Colore") = strColore
                row("IDTaglia") = intIDTaglia
                row("IDColore") = intIDColore
                row("PrezzoAcquisto") = decPrezzoAcquisto
                _ArrayBarcode.Add(strBArcode)
                dt_TabletPerStampa.Rows.Add(row)
            End If

        Next

        dsPerStampa.Tables.Add(dt_TabletPerStampa)

        Me.Cursor = Cursors.Default

        If dsPerStampa.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("Nessun Barcode associato", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim dtPerControlli As Date

            ' Today's date without the time is passed to the label form together with the data.
            dtPerControlli = DataNow.Date

            AperturaForm.visCreaEtichetteDaGestioneBuoni(Me, dsPerStampa, dt_TabletPerStampa, dtPerControlli, 0, 0)

        End If

    End Sub

    ''' <summary>
    ''' Linear scan of _ArrayBarcode using the VB = string comparison. Returns True if the barcode
    ''' was already queued in this run, and False for a new one or an empty array.
    ''' </summary>
    Public Function VerificaBarcodeInserito(ByVal strCOdiceABarre As String) As Boolean
        Dim arrayValue As String
        Dim esisteGia As Boolean = False
        For Each arrayValue In _ArrayBarcode
            If strCOdiceABarre = arrayValue Then
                esisteGia = True
            End If
        Next
        Return esisteGia

    End Function

    ''' <summary>
    ''' Replaced by FIltraElencoBuoni on every list reload. It is shared by the list print and the
    ''' barcode labels.
    ''' </summary>
    Private _dsPerStampa As New DataSet

    Private Sub btnStampaElenco_Click(sender As Object, e As EventArgs) Handles btnStampaElenco.Click

        Dim FORM As New StampaElencoBuoni
        FORM.Owner = Me
        ' Gives the print form the same DataSet shown in the grid, so the printout matches the
        ' current filter.
        FORM.fk(_dsPerStampa)
        FORM.ShowDialog()

    End Sub

    Private Sub frmGestioneBuoni_Move(sender As Object, e As EventArgs) Handles MyBase.Move

        ' The dropdown is positioned on screen coordinates of txtCercaXNominativo, so it is closed
        ' whenever this form moves.
        If VerificaFormAperto("dlgAnagrafica") Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If

    End Sub

    Private Sub dgDettagli_EditingContgdfrolShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgElencoBuoni.EditingControlShowing, dgElencoDocumentiBuoni.EditingControlShowing

        ' Assumes the editing control is a TextBox; DirectCast throws for any other editor. Hooks
        ' the key filter so grid cells cannot be typed into.
        RemoveHandler DirectCast(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress
        AddHandler DirectCast(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress

    End Sub
    ''' <summary>
    ''' Every key except Ctrl+C (character code 3) is replaced with character 0, which the TextBox
    ''' ignores. For example, "a" (97) becomes 0 while Ctrl+C passes, so cell text can be copied but
    ''' not changed.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)

        Dim tb As TextBox = CType(sender, TextBox)

        AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
        Dim c As Short = Asc(e.KeyChar)
        If c <> 3 Then c = 0
        e.KeyChar = Chr(c)
        RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress

    End Sub
    Private Sub btnUpdateSaldo_Click(sender As Object, e As EventArgs) Handles btnUpdateSaldo.Click

        Calcola_SaldoResiduoBuono()

    End Sub

    ''' <summary>
    ''' Set after a successful documents load and cleared whenever the voucher list reloads, so page
    ''' switches query again only then. Filter changes and the refresh button reload explicitly.
    ''' </summary>
    Dim datiCaricati As Boolean = False

    Private Async Sub TabElencoBuoni_SelectedIndexChanged(sender As Object, e As EventArgs)

        If TabElencoBuoni.SelectedTab Is TabPageDocumentiCorrelati Then
            If Not datiCaricati Then
                Await FIltraElencoDocumentiBuoniAsync()
            End If

            ' The refresh button only makes sense on the documents page, because the voucher list
            ' reloads every time its page is shown.
            btnRefreshDoc.Visible = True ' Assicurati che sia visibile quando necessario

        ElseIf TabElencoBuoni.SelectedTab Is TabPageElencoBuoni Then
            FIltraElencoBuoni()
            btnRefreshDoc.Visible = False

        Else
            btnRefreshDoc.Visible = True ' Mostra il pulsante in altre schede se necessario

        End If

    End Sub

    ''' <summary>
    ''' Reloads the voucher list. It starts from WHERE 1=1 so each optional filter can be appended
    ''' as " AND …". Every appended placeholder must get a parameter under the exact same condition,
    ''' or the query fails on an undeclared variable. Callers do not await it, so code after a call
    ''' runs before the data arrives.
    ''' </summary>
    Public Async Sub FIltraElencoBuoni()

        Try

            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()

            datiCaricati = False

            Dim whereClauseBuilder As New System.Text.StringBuilder

            If Trim(txtBarcode.Text) <> String.Empty Then
                ' Exact match on the barcode, not a partial search.
                whereClauseBuilder.Append(" AND TabRegBuonoAcquisti.Barcode = @Barcode")
            End If

            ' Filters by customer only when a name is shown and the hidden ID is not "0".
            If Len2(txtCercaXNominativo.Text) <> False And txtIDAnagr.Text <> "0" Then
                whereClauseBuilder.Append(" AND TabRegBuonoAcquisti.IDAnagrafica = @IDAnagrafica")
            End If

            Dim strSQL As String = "SELECT TabRegBuonoAcquisti.*, ANAGRAFICA.DescrizioneNominativo " &
                                   "FROM TabRegBuonoAcquisti INNER JOIN ANAGRAFICA ON TabRegBuonoAcquisti.IDAnagrafica = ANAGRAFICA.IDAnagrafica " &
                                   "WHERE 1=1 " & whereClauseBuilder.ToString() & " ORDER BY Data DESC"

            Dim dsDocumentiVenita As New DataSet

            Using cn As New SqlConnection(GetConnectionString())
                Using sqlDaStampe As New SqlDataAdapter(strSQL, cn)

                    If Trim(txtBarcode.Text) <> String.Empty Then
                        ' Unlike the documents query, the barcode is passed through Apici before
                        ' binding.
                        sqlDaStampe.SelectCommand.Parameters.AddWithValue("@Barcode", Trim(Apici(txtBarcode.Text)))
                    End If
                    If Len2(txtCercaXNominativo.Text) <> False And txtIDAnagr.Text <> "0" Then
                        sqlDaStampe.SelectCommand.Parameters.AddWithValue("@IDAnagrafica", Trim(txtIDAnagr.Text))
                    End If

                    ' Assigned before Fill, but it is the same object that Fill populates, so the
                    ' print and label code see the rows once loading completes.
                    _dsPerStampa = dsDocumentiVenita ' save dataset to use for dataset for printing

                    ' Fill leaves an already open connection open, hence the explicit Close. After
                    ' each Await, execution returns to the UI thread, so the grid can be bound
                    ' safely.
                    Await cn.OpenAsync()

                    ' Eseguire la query in modo asincrono in un Task
                    Await Task.Run(Sub()
                                       sqlDaStampe.Fill(dsDocumentiVenita, "TabRegBuonoAcquisti")
                                   End Sub)
                    cn.Close()

                    ' Only the designer columns with a DataPropertyName are bound. The image
                    ' columns for recompute and delete stay unbound.
                    dgElencoBuoni.AutoGenerateColumns = False
                    dgElencoBuoni.DataSource = dsDocumentiVenita
                    dgElencoBuoni.DataMember = "TabRegBuonoAcquisti"

                End Using
            End Using

            Me.Cursor = Cursors.Default
            Attendere.Close()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show("Errore durante il caricamento dei dati: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Async Sub btnRefreshDoc_Click(sender As Object, e As EventArgs) Handles btnRefreshDoc.Click

        Await FIltraElencoDocumentiBuoniAsync()

    End Sub

    ''' <summary>
    ''' Loads one row per document detail line that uses a voucher, joined to the document header
    ''' and the voucher barcode. A document using vouchers on two lines appears twice. The customer
    ''' filter here matches the document's customer (TabDocumenti.IDAnagrafica), not the voucher's
    ''' owner.
    ''' </summary>
    Private Async Function FIltraElencoDocumentiBuoniAsync() As Task

        Try

            Dim whereClauseBuilder As New System.Text.StringBuilder

            If Trim(txtBarcode.Text) <> String.Empty Then
                whereClauseBuilder.Append(" AND TabRegBuonoAcquisti.Barcode = @Barcode")
            End If

            If Len2(txtCercaXNominativo.Text) <> False And txtIDAnagr.Text <> "0" Then
                whereClauseBuilder.Append(" AND TabDocumenti.IDAnagrafica = @IDAnagrafica")
            End If

            Dim strSQL As String = " SELECT TabDocumenti_Dettaglio.IDBuono, TabDocumenti.IDAnagrafica, TabDocumenti.IDDocumento," &
                " TabDocumenti.RagSociale_Nominativo, TabDocumenti.DataDocumento, TabDocumenti.NettoAPagare,  " &
                " TabDocumenti.TipoDocumento, TabRegBuonoAcquisti.Barcode, TabDocumenti.DescrizioneDoc " &
                " FROM TabDocumenti INNER JOIN " &
                " TabDocumenti_Dettaglio ON TabDocumenti.IDDocumento = TabDocumenti_Dettaglio.IDDocumento INNER JOIN " &
                " TabRegBuonoAcquisti ON TabDocumenti_Dettaglio.IDBuono = TabRegBuonoAcquisti.IDBuono " &
                " WHERE (TabDocumenti_Dettaglio.IDBuono <> 0) " &
                whereClauseBuilder.ToString.Substring(0) & " " &
                " ORDER BY TabDocumenti.DataDocumento DESC"

            Using cn As New SqlConnection(GetConnectionString())
            Dim sqlDaStampe = New SqlDataAdapter(strSQL, cn)
            Dim dsDocumentiVenita = New DataSet

            If Trim(txtBarcode.Text) <> String.Empty Then
                sqlDaStampe.SelectCommand.Parameters.AddWithValue("@Barcode", Trim(txtBarcode.Text))
            End If
            If Len2(txtCercaXNominativo.Text) <> False And txtIDAnagr.Text <> "0" Then
                sqlDaStampe.SelectCommand.Parameters.AddWithValue("@IDAnagrafica", Trim(txtIDAnagr.Text))
            End If

            Await cn.OpenAsync()

            ' Eseguire la query in modo asincrono in un Task
            Await Task.Run(Sub()
                               ' The result table is named "TabRegBuonoAcquisti" to match the
                               ' DataMember set below.
                               sqlDaStampe.Fill(dsDocumentiVenita, "TabRegBuonoAcquisti")
                           End Sub)
            cn.Close()

            dgElencoDocumentiBuoni.AutoGenerateColumns = False
            dgElencoDocumentiBuoni.DataSource = dsDocumentiVenita
            dgElencoDocumentiBuoni.DataMember = "TabRegBuonoAcquisti"
            datiCaricati = True
            End Using

        Catch ex As Exception
            MessageBox.Show("Errore durante il caricamento dei documenti: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    Private Async Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown

        ' Enter reloads whichever page is visible, so both pages always honour the same barcode
        ' text.
        If e.KeyData = Keys.Return Then

            If TabElencoBuoni.SelectedTab Is TabPageElencoBuoni Then
                FIltraElencoBuoni()
            ElseIf TabElencoBuoni.SelectedTab Is TabPageDocumentiCorrelati Then
                Await FIltraElencoDocumentiBuoniAsync()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to LinkCancBarcode and clears the barcode filter.
    ''' </summary>
    Private Async Sub lnkDelFiltroNominativi_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCancBarcode.LinkClicked

        txtBarcode.Clear()

        If TabElencoBuoni.SelectedTab Is TabPageElencoBuoni Then
            FIltraElencoBuoni()
        ElseIf TabElencoBuoni.SelectedTab Is TabPageDocumentiCorrelati Then
            Await FIltraElencoDocumentiBuoniAsync()
        End If

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to lnkDelFiltroNominativi and clears both the
    ''' visible name and the hidden customer ID.
    ''' </summary>
    Private Async Sub LinkCancBarcode_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelFiltroNominativi.LinkClicked

        txtCercaXNominativo.Clear()
        txtIDAnagr.Clear()

        If TabElencoBuoni.SelectedTab Is TabPageElencoBuoni Then
            FIltraElencoBuoni()
        ElseIf TabElencoBuoni.SelectedTab Is TabPageDocumentiCorrelati Then
            Await FIltraElencoDocumentiBuoniAsync()
        End If

    End Sub

    Private Async Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click

        Try

            intElementoSel = 0
            ' The customer list reports its choice through the shared intElementoSel, which is
            ' reset to 0 beforehand so that 0 afterwards means nothing was picked.
            visElencoNominativiPerDoc(Me, 0, 1)

            Dim strNominativo As String = Trim(txtCercaXNominativo.Text)

            If intElementoSel = 0 Or intElementoSel = 0 Then
                ' Nothing was chosen, so the previous name is kept and no reload happens.
                If Len2(strNominativo) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = strNominativo
                End If
            Else
                ' Stores the picked ID in the hidden box used by both queries, then shows the
                ' customer's name read from ANAGRAFICA.
                Me.txtIDAnagr.Text = intElementoSel
                Dim strSQL As String = "SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica='" & intElementoSel & "'"
                strNominativo = cl.sqlScalar_str(strSQL)
                txtCercaXNominativo.Text = Trim(strNominativo)
                If TabElencoBuoni.SelectedTab Is TabPageElencoBuoni Then
                    FIltraElencoBuoni()
                ElseIf TabElencoBuoni.SelectedTab Is TabPageDocumentiCorrelati Then
                    Await FIltraElencoDocumentiBuoniAsync()
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante la selezione del cliente: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Async Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown

        Select Case e.KeyCode
            ' Down arrow opens the dropdown, seeded with the current name if there is one.
            Case Keys.Down
                If Len2(txtCercaXNominativo.Text) = False Then
                    ApriDLgRicerca(Nothing)
                Else
                    ApriDLgRicerca(txtCercaXNominativo.Text)
                End If
            ' Backspace clears the whole customer filter at once rather than one character, then
            ' reloads the visible page.
            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDAnagr.Text = Nothing
                If TabElencoBuoni.SelectedTab Is TabPageElencoBuoni Then
                    FIltraElencoBuoni()
                ElseIf TabElencoBuoni.SelectedTab Is TabPageDocumentiCorrelati Then
                    Await FIltraElencoDocumentiBuoniAsync()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Public entry point that reloads whichever page is visible using the current filters.
    ''' </summary>
    Public Async Sub FiltraInTab()

        If TabElencoBuoni.SelectedTab Is TabPageElencoBuoni Then
            FIltraElencoBuoni()
        ElseIf TabElencoBuoni.SelectedTab Is TabPageDocumentiCorrelati Then
            Await FIltraElencoDocumentiBuoniAsync()
        End If

    End Sub

End Class
