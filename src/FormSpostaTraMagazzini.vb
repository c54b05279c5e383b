Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' Lets the user move stock from a source warehouse to a destination warehouse and records the move
''' as a numbered document with one unloading and one loading movement per line. The upper grid
''' lists each article in the chosen source warehouse with its stock per size, colour and warehouse,
''' and can be filtered by code, description or barcode. Picking rows or scanning a barcode fills
''' the lower grid, whose rows carry everything needed to write the movements; every change to that
''' grid refreshes the quantity and value totals kept in the form's total fields. The caller must
''' set the public Registra flag and intIDDocumento before the form loads: True starts a new
''' document with the next free number, False reloads the saved document for editing. Saving writes
''' or rewrites the document header, deletes the old movements when editing, writes SCARICO then
''' CARICO for each line, and finally recomputes stock.
''' </summary>
Public Class FormSpostaTraMagazzini

    Dim collectArtDaSpostare As New Collection
    ''' <summary>
    ''' True means the next save creates a new document; False means it updates the document in
    ''' intIDDocumento. The caller sets it before Load, and NuovoDocumento sets it back to True.
    ''' </summary>
    Public Registra As Boolean
    ''' <summary>
    ''' Key of the document being edited. VisualizzaInModifica reads it, a first save replaces it
    ''' with the key of the new document, and NuovoDocumento sets it to zero.
    ''' </summary>
    Public intIDDocumento As Integer
    ''' <summary>
    ''' Document type code passed to numbering, document saving and movement deletion, so all of
    ''' them work on the same document series.
    ''' </summary>
    Dim intTipoDocumento As Integer = 20
    Dim DataDocumento As Date
    ''' <summary>
    ''' Source warehouse last accepted for the lower grid. The source combo is set back to it when
    ''' the user tries to change warehouse while lines exist.
    ''' </summary>
    Private _intIDMagPrelievo As Integer
    ''' <summary>
    ''' Totals filled by CalcoloTotaliInMagDest and passed to the document save. There are no
    ''' discounts, so the net to pay always equals the VAT-inclusive total.
    ''' </summary>
    Private _valTotImponibile As Decimal
    Private _valTotIVA As Decimal
    Private _valTotIvato As Decimal
    Private _valNettoAPagare As Decimal
    ''' <summary>
    ''' Year of the document, taken from the operation date. It scopes the progressive number
    ''' returned by SQL_NuovoNumeroDoc and is shown as "/year" next to the number.
    ''' </summary>
    Dim intAnnoDocumento As Integer

    Private Sub FormSpostaTraMagazzini_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        ' Both combos are bound before ImpostazioniInizialiMagazzino sets the source by
        ' SelectedValue. That must happen before FiltraRecord, which reads the selected source to
        ' query stock.
        PopolaCmbMagazzinoPrelievo()
        PopolaCmbMagazzinoDestinazione()
        dgMagazzinoDest.Rows.Clear()
        txtDataScadenza.Text = Nothing
        txtSerialeLotto.Text = Nothing
        lblTotQta.Text = "Tot. Qtà: " & FormatNumber(0, SQL_intNumDecQta)
        ' With the size and colour module off, the size and colour columns of both grids are
        ' hidden, but the values are still copied into each line.
        If ModuloTaglieEColori = 1 Then
            dgMagazzinoOrigine.Columns.Item("colOrigine_Taglia").Visible = True
            dgMagazzinoOrigine.Columns.Item("colOrigine_Colore").Visible = True
            dgMagazzinoDest.Columns.Item("Taglia_2").Visible = True
            dgMagazzinoDest.Columns.Item("Colore_2").Visible = True
        Else
            dgMagazzinoOrigine.Columns.Item("colOrigine_Taglia").Visible = False
            dgMagazzinoOrigine.Columns.Item("colOrigine_Colore").Visible = False
            dgMagazzinoDest.Columns.Item("Taglia_2").Visible = False
            dgMagazzinoDest.Columns.Item("Colore_2").Visible = False
        End If

        ' Lot and expiry columns are shown only when lot or serial management is on; the values
        ' are stored in the lines either way.
        If _GestLottiSeriali() <> True Then
            dgMagazzinoDest.Columns.Item("SerialeLotto_2").Visible = False
            dgMagazzinoDest.Columns.Item("DataScadLotto_2").Visible = False
        Else
            dgMagazzinoDest.Columns.Item("SerialeLotto_2").Visible = True
            dgMagazzinoDest.Columns.Item("DataScadLotto_2").Visible = True
        End If

        ImpostazioniInizialiMagazzino()
        FiltraRecord()
        ' The numbering combo must be bound before NuovoDocumento writes the default numbering
        ' into its text and uses that text to fetch the next number.
        PopolaNumSecondaria()

        ' New mode prepares an empty document with the next number. Edit mode clears the grid and
        ' reloads the stored document identified by intIDDocumento.
        If Registra = True Then
            NuovoDocumento()
        Else
            PulisciCampi()
            VisualizzaInModifica()
        End If

    End Sub

    Public Sub ImpostazioniInizialiMagazzino()
        Dim intIDMagazz As Integer
        ' A user tied to a warehouse can move stock only out of that warehouse, so the combo is
        ' disabled and set to the user's IDMagazzino.
        If MagazzinoAssociatoUtente() <> 0 Then
            cmbMagazzinoPrelievo.Enabled = False
            intIDMagazz = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'")
            cmbMagazzinoPrelievo.SelectedValue = intIDMagazz
        Else
            ' Otherwise the default warehouse from TAB_PARAMETRI is used. When that value is 0,
            ' the combo falls back to the warehouse with ID 1.
            intIDMagazz = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI")
            If intIDMagazz <> 0 Then
                cmbMagazzinoPrelievo.SelectedValue = intIDMagazz
            Else
                cmbMagazzinoPrelievo.SelectedValue = 1
            End If
        End If
    End Sub

    Private Sub txtCodArt_GotFocus(sender As Object, e As EventArgs) Handles txtCodArt.GotFocus
        YellowColor(txtCodArt)
    End Sub

    Private Sub txtCodArt_LostFocus(sender As Object, e As EventArgs) Handles txtCodArt.LostFocus
        WhiteColor(txtCodArt)
    End Sub

    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        YellowColor(txtBarcode)
    End Sub

    Private Sub txtBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtBarcode.LostFocus
        WhiteColor(txtBarcode)
        ' Leaving an empty barcode box also hides the "not found" warning left by the last scan.
        If Len2(txtBarcode.Text) = 0 Then
            lblMsgBarcode.Visible = False
        End If
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged
        ' Every keystroke in the description filter reruns the stock query against the database.
        FiltraRecord()
    End Sub

    Private Sub txtCodArt_TextChanged(sender As Object, e As EventArgs) Handles txtCodArt.TextChanged
        ' Same for the code filter; the radio buttons decide whether the text is a prefix or a
        ' substring.
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Binds the warehouse list with the name shown and IDMagazzino as the value. Every
    ''' SelectedValue read and write in the form uses that value.
    ''' </summary>
    Sub PopolaCmbMagazzinoPrelievo()
        Dim tab As DataSet
        tab = SQL_DSTabMagazzini(Nothing)
        cmbMagazzinoPrelievo.DataSource = tab.Tables("TabMagazzini")
        cmbMagazzinoPrelievo.DisplayMember = "Magazzino"
        cmbMagazzinoPrelievo.ValueMember = "IDMagazzino"
    End Sub

    ''' <summary>
    ''' Same binding for the destination list. The save compares both SelectedValues to refuse a
    ''' transfer into the same warehouse.
    ''' </summary>
    Sub PopolaCmbMagazzinoDestinazione()
        Dim tab As DataSet
        tab = SQL_DSTabMagazzini(Nothing)
        cmbMagazzinoDest.DataSource = tab.Tables("TabMagazzini")
        cmbMagazzinoDest.DisplayMember = "Magazzino"
        cmbMagazzinoDest.ValueMember = "IDMagazzino"
    End Sub

    Private Sub btnAggiungi_Click(sender As Object, e As EventArgs) Handles btnAggiungi.Click
        ' Adding a line does not recalculate totals by itself, so the button refreshes them after
        ' the add.
        VerificaTipologia_E_Aggiungi()
        CalcoloTotaliInMagDest()
    End Sub

    ''' <summary>
    ''' Adds the current row of the upper grid to the lower grid. For every type except 2, 3 and 4,
    ''' it first tries to merge with an existing line.
    ''' </summary>
    Sub VerificaTipologia_E_Aggiungi()

        Dim intArt As Integer
        Dim IntIDTipologiaArt As Integer
        ' An empty result list leaves nothing to add, and CurrentRow would be Nothing below.
        If dgMagazzinoOrigine.Rows.Count = 0 Then Exit Sub

        Dim intIDMagPrel As Integer = cmbMagazzinoPrelievo.SelectedValue
        intArt = dgMagazzinoOrigine.CurrentRow.Index

        ' The type comes from the hidden col_IDTipologiaArticolo column, which is bound to
        ' ARTICOLI.IDTipologiaArticolo.
        IntIDTipologiaArt = dgMagazzinoOrigine.Item("col_IDTipologiaArticolo", intArt).Value

        ' Checked here and again at save, so equal warehouses stop the add before any lot or
        ' serial picker opens.
        If cmbMagazzinoPrelievo.SelectedValue = cmbMagazzinoDest.SelectedValue Then
            MessageBox.Show("I Magazzini coincidono!," & vbCrLf & "Selezinare magazzini diversi", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Type 2, 3 and 4 rows are always added as new lines. The merge check compares only article
        ' and source warehouse, so merging would fold different lots, serials, sizes and colours
        ' into one line. Other types go through VerificaArticoloInserito, which adds one to a
        ' matching line.
        If IntIDTipologiaArt = 2 Or IntIDTipologiaArt = 3 Or IntIDTipologiaArt = 4 Then
            Aggiungi_In_dgMagazzinoDest()
        Else
            ' With an empty lower grid there is nothing to merge with, and
            ' VerificaArticoloInserito would read row 0 of an empty grid.
            If dgMagazzinoDest.RowCount = 0 Then
                Aggiungi_In_dgMagazzinoDest()
            Else

                ' Column 0 of the upper grid is the hidden IDArticolo_ column; this index depends
                ' on the designer column order.
                Dim intIDArt As Integer = dgMagazzinoOrigine.Item(0, intArt).Value

                ' The quantity to add is 1, matching the starting quantity of a new line.
                VerificaArticoloInserito(intIDArt, 1, intIDMagPrel)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the current upper-grid row into a new lower-grid line with quantity 1. When the
    ''' article type needs a lot or serial, the picker is asked first.
    ''' </summary>
    Sub Aggiungi_In_dgMagazzinoDest()
        Dim IntIDTipologiaArt As Integer
        Dim DataScadLotto As String
        Dim SerialeLotto As String
        If dgMagazzinoOrigine.Rows.Count = 0 Then Exit Sub

        Dim intArt As Integer = dgMagazzinoOrigine.CurrentRow.Index
        ' Both hidden boxes are cleared before visElencoSerialiLotto is called, and whatever that
        ' call leaves in them becomes this line's lot. A box nobody writes gives an empty lot
        ' rather than the previous line's.
        txtDataScadenza.Text = Nothing
        txtSerialeLotto.Text = Nothing

        ' Positional reads: index 0 is IDArticolo_ and index 2 is CodiceArticolo_ in the designer
        ' column order. Reordering the columns changes what is read here.
        Dim IntIDArt As Integer = dgMagazzinoOrigine.Item(0, intArt).Value
        Dim strCodArt As String = dgMagazzinoOrigine.Item(2, intArt).Value
        Dim strDescrArt As String = dgMagazzinoOrigine.Item(3, intArt).Value
        Dim intIDMagPrelievo As Integer = cmbMagazzinoPrelievo.SelectedValue
        ' Remembers the source in use, so cmbMagazzinoPrelievo_SelectionChangeCommitted can
        ' restore it if the user tries to switch while lines exist.
        _intIDMagPrelievo = intIDMagPrelievo
        Dim intIDMagDest As Integer = System.Convert.ToInt32(cmbMagazzinoDest.SelectedValue)

        IntIDTipologiaArt = dgMagazzinoOrigine.Item("col_IDTipologiaArticolo", intArt).Value

        ' The article's supplier price becomes the line's unit price. Both the value totals and
        ' the saved movements use it.
        Dim valPrezzoUnitario As Decimal = dgMagazzinoOrigine.Item("PrezzoFornitore_", intArt).Value

        ' Type 2 takes both a lot code from txtSerialeLotto and an expiry date from
        ' txtDataScadenza.
        If IntIDTipologiaArt = 2 Then
            visElencoSerialiLotto(Me, IntIDArt, IntIDTipologiaArt, 0, strDescrArt)
            SerialeLotto = Trim(txtSerialeLotto.Text)
            DataScadLotto = Trim(txtDataScadenza.Text)

        ElseIf IntIDTipologiaArt = 3 Then

            ' Type 3 takes only the serial or lot code; the expiry stays empty.
            visElencoSerialiLotto(Me, IntIDArt, IntIDTipologiaArt, 0, strDescrArt)
            SerialeLotto = Trim(txtSerialeLotto.Text)
            DataScadLotto = Nothing

        ElseIf IntIDTipologiaArt = 4 Then

            'Aggiunta nuova riga per la gestione delle taglie e colori
            Dim strColoreArt As String = dgMagazzinoOrigine.Item("colOrigine_Colore", intArt).Value
            ' Type 4 lines carry the variant's own size and colour IDs and texts. The upper grid
            ' groups stock by size and colour, so the same article can appear once per variant and
            ' each pick keeps its variant.
            Dim strTagliaArt As String = dgMagazzinoOrigine.Item("colOrigine_Taglia", intArt).Value
            Dim IntIDTaglia As Integer = dgMagazzinoOrigine.Item("colOrigine_IDTaglia", intArt).Value
            Dim IntIDColore As Integer = dgMagazzinoOrigine.Item("colOrigine_IDColore", intArt).Value
            Dim intRigaSelez As Integer = 0
            ' RowCount read before Rows.Add is the index the new row will take, because
            ' AllowUserToAddRows is off and there is no placeholder row. With 3 lines, the new one
            ' is row 3.
            intRigaSelez = dgMagazzinoDest.RowCount
            dgMagazzinoDest.Rows.Add()
            dgMagazzinoDest.Item("IDArticolo_2", intRigaSelez).Value = IntIDArt
            dgMagazzinoDest.Item("Descrizione_2", intRigaSelez).Value = strDescrArt
            dgMagazzinoDest.Item("CodArt_2", intRigaSelez).Value = strCodArt
            dgMagazzinoDest.Item("Qta_2", intRigaSelez).Value = 1
            dgMagazzinoDest.Item("IDMagPrelievo_2", intRigaSelez).Value = intIDMagPrelievo
            dgMagazzinoDest.Item("IDMagDestinazione_2", intRigaSelez).Value = intIDMagDest
            dgMagazzinoDest.Item("SerialeLotto_2", intRigaSelez).Value = SerialeLotto
            dgMagazzinoDest.Item("DataScadLotto_2", intRigaSelez).Value = DataScadLotto
            dgMagazzinoDest.Item("IDTipologiaArt_2", intRigaSelez).Value = IntIDTipologiaArt
            dgMagazzinoDest.Item("IDTaglia_2", intRigaSelez).Value = IntIDTaglia
            dgMagazzinoDest.Item("Taglia_2", intRigaSelez).Value = strTagliaArt
            dgMagazzinoDest.Item("IDColore_2", intRigaSelez).Value = IntIDColore
            dgMagazzinoDest.Item("Colore_2", intRigaSelez).Value = strColoreArt
            ' Type 4 lines get the same fixed account type 0 and the text "Spostamento Merce" as
            ' the other branches.
            dgMagazzinoDest.Item("IDTipoConto_2", intRigaSelez).Value = 0
            dgMagazzinoDest.Item("TipoLogiaConto_2", intRigaSelez).Value = "Spostamento Merce"
            dgMagazzinoDest.Item("PrezzoUnitario_2", intRigaSelez).Value = valPrezzoUnitario
            DataScadLotto = Nothing
            SerialeLotto = Nothing

        Else
            DataScadLotto = Nothing
            SerialeLotto = Nothing
        End If

        ' Type 4 has already added its line above. Every other type gets a line here with size and
        ' colour IDs set to 0 and empty texts.
        If IntIDTipologiaArt = 4 Then
            'Non fare nulla riga aggiunta prima
        Else
            Dim intRigaSelez As Integer = 0
            intRigaSelez = dgMagazzinoDest.RowCount
            dgMagazzinoDest.Rows.Add()
            dgMagazzinoDest.Item("IDArticolo_2", intRigaSelez).Value = IntIDArt
            dgMagazzinoDest.Item("Descrizione_2", intRigaSelez).Value = strDescrArt
            dgMagazzinoDest.Item("CodArt_2", intRigaSelez).Value = strCodArt
            dgMagazzinoDest.Item("Qta_2", intRigaSelez).Value = 1
            dgMagazzinoDest.Item("IDMagPrelievo_2", intRigaSelez).Value = intIDMagPrelievo
            dgMagazzinoDest.Item("IDMagDestinazione_2", intRigaSelez).Value = intIDMagDest
            dgMagazzinoDest.Item("SerialeLotto_2", intRigaSelez).Value = SerialeLotto
            dgMagazzinoDest.Item("DataScadLotto_2", intRigaSelez).Value = DataScadLotto
            dgMagazzinoDest.Item("IDTipologiaArt_2", intRigaSelez).Value = IntIDTipologiaArt
            dgMagazzinoDest.Item("IDTaglia_2", intRigaSelez).Value = 0
            dgMagazzinoDest.Item("Taglia_2", intRigaSelez).Value = ""
            dgMagazzinoDest.Item("IDColore_2", intRigaSelez).Value = 0
            dgMagazzinoDest.Item("Colore_2", intRigaSelez).Value = ""
            dgMagazzinoDest.Item("IDTipoConto_2", intRigaSelez).Value = 0
            dgMagazzinoDest.Item("TipoLogiaConto_2", intRigaSelez).Value = "Spostamento Merce"
            dgMagazzinoDest.Item("PrezzoUnitario_2", intRigaSelez).Value = valPrezzoUnitario
        End If
    End Sub

    ''' <summary>
    ''' Sorts a VB Collection ascending in place: the values are copied into a 1-based array, sorted
    ''' by swapping pairs, then written back.
    ''' </summary>
    Sub OrdinaCollection(ByRef COLLDAORDINARE As Collection)

        Dim i As Integer
        Dim j As Integer
        Dim temp As Object

        Dim intNumElementi As Integer
        Dim Valori() As Object
        intNumElementi = COLLDAORDINARE.Count

        ' ReDim to Count gives indices 0 to Count. Slot 0 stays unused and the loops start at 1,
        ' matching the 1-based Collection.
        ReDim Valori(intNumElementi)

        For i = 1 To intNumElementi
            Valori(i) = COLLDAORDINARE.Item(i)
        Next

        ' For each position i, every later value smaller than it is swapped in. For example, 3,1,2
        ' becomes 1,3,2 after i=1 and 1,2,3 after i=2.
        For i = 1 To UBound(Valori) - 1
            For j = i + 1 To UBound(Valori)

                If Valori(j) < Valori(i) Then
                    temp = Valori(i)
                    Valori(i) = Valori(j)
                    Valori(j) = temp
                End If
            Next
        Next

        ' Each pass removes the current first item and appends the next sorted value. After Count
        ' passes, only the sorted values remain, in order.
        For i = 1 To UBound(Valori)
            COLLDAORDINARE.Remove(1)
            COLLDAORDINARE.Add((Valori(i)))
        Next
    End Sub

    ''' <summary>
    ''' Clicking a cell of the Elimina link column deletes that line and refreshes the totals;
    ''' clicks in other columns do nothing here.
    ''' </summary>
    Private Sub dgMagazzinoDest_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMagazzinoDest.CellClick
        Dim intColCorrente As Integer
        Dim intRigaCorrente As Integer

        If e.RowIndex < 0 Then Exit Sub
        Dim dgcCell As DataGridViewCell = dgMagazzinoDest.CurrentCell
        intColCorrente = dgcCell.ColumnIndex
        intRigaCorrente = dgcCell.RowIndex

        ' The Elimina column index is looked up by name, so moving the column in the designer
        ' keeps this test working.
        If dgMagazzinoDest.Rows.Item(intRigaCorrente).Cells("Elimina").ColumnIndex = intColCorrente Then
            dgMagazzinoDest.Rows.RemoveAt(intRigaCorrente)
            CalcoloTotaliInMagDest()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Adds qtaDaInserire to the line that holds the same article from the same source warehouse.
    ''' When no line matches, it adds a new line instead.
    ''' </summary>
    Sub VerificaArticoloInserito(ByVal intIDArt As Integer, ByVal qtaDaInserire As Integer, ByVal intIDMag As Integer)

        Dim intRigaArticoloDest As Integer
        Dim intIdArtDest As Integer
        Dim sngQta As Single
        Dim intIDMagDest As Integer = 0
        intRigaArticoloDest = 0
        intIdArtDest = 0

        ' RilevaNumRigaArtIns returns 0 both for "found in row 0" and for "not found", so the
        ' returned row's article and warehouse are checked again here. Example with lines A and B
        ' from warehouse 1: adding B returns 1 and its quantity goes from 1 to 2. Adding C returns
        ' 0, row 0 holds A, and a new line is added.
        intRigaArticoloDest = RilevaNumRigaArtIns(intIDArt, intIDMag)

        intIdArtDest = dgMagazzinoDest.Item("IDArticolo_2", intRigaArticoloDest).Value

        intIDMagDest = dgMagazzinoDest.Item("IDMagPrelievo_2", intRigaArticoloDest).Value

        If intIDArt = intIdArtDest And intIDMag = intIDMagDest Then
            'se è stato inserito, prendo il valore della quantità e incremento di 1
            sngQta = dgMagazzinoDest.Item("Qta_2", intRigaArticoloDest).Value
            ' The quantity is handled as a Single, so a line edited to 2,5 becomes 3,5 after one
            ' more add.
            sngQta = sngQta + (qtaDaInserire)
            dgMagazzinoDest.Item("Qta_2", intRigaArticoloDest).Value = sngQta
        Else
            'Se non corrispondono lo inserisco normalmente nella nuova riga
            Aggiungi_In_dgMagazzinoDest()
        End If

    End Sub

    ''' <summary>
    ''' Scans every lower-grid line and returns the index of the last line whose article and source
    ''' warehouse both match, or 0 when none does.
    ''' </summary>
    Function RilevaNumRigaArtIns(ByVal intArt As Integer, ByVal intIDMag As Integer)
        Dim intRigaDaTornare As Integer = 0
        Dim intArtDest As Integer
        Dim intIDMagDest As Integer
        Dim intRiga As Integer = 0
        While Not intRiga = dgMagazzinoDest.RowCount
            ' Convert.ToInt32 turns an empty cell into 0, so a line without an article compares as
            ' article 0.
            intArtDest = System.Convert.ToInt32(dgMagazzinoDest.Item("IDArticolo_2", intRiga).Value)
            intIDMagDest = System.Convert.ToInt32(dgMagazzinoDest.Item("IDMagPrelievo_2", intRiga).Value)
            If intArt = intArtDest And intIDMag = intIDMagDest Then
                intRigaDaTornare = intRiga
            End If
            intRiga = intRiga + 1
        End While
        Return intRigaDaTornare
    End Function

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click

        Try
            ' Nothing is written unless there is at least one line and the two warehouses differ.
            If dgMagazzinoDest.Rows.Count = 0 Then
                MessageBox.Show("Nessun articolo aggiunto" & vbCrLf & "Inserire almeno un articolo da spostare", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If cmbMagazzinoPrelievo.SelectedValue = cmbMagazzinoDest.SelectedValue Then
                MessageBox.Show("I Magazzini coincidono!" & vbCrLf & "Selezionare magazzini diversi", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The confirmation wording depends on whether the save creates a new document or
            ' updates an existing one.
            If Registra = True Then
                If MessageBox.Show("Confermi l'operazione di trasferimento della merce?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Exit Sub
                End If
            Else
                If MessageBox.Show("Aggiornare i movimenti effettuati?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            Me.Cursor = Cursors.WaitCursor
            ' The waiting window stays up until the save ends. Both the success path and the catch
            ' close it and restore the cursor.
            Attendere.Show()

            Dim strNumeroRegistrDoc As String
            Dim strNumerazSec As String

            ' An empty numbering combo gives Nothing, which Trim turns into an empty string in the
            ' composed number.
            If Len2(cmbNr2.Text) = 0 Then
                strNumerazSec = Nothing
            Else
                strNumerazSec = Trim(cmbNr2.Text)
            End If

            strNumeroRegistrDoc = Trim(txtNumerazAnno.Text)

            ' The full document number joins the progressive number, the "/year" text and the
            ' secondary numbering. For example, number 15, year text "/Y" and numbering "B" give
            ' "15/YB".
            Dim strNumDocumento As String = Trim(txtNumDoc.Text) & strNumeroRegistrDoc & Trim(strNumerazSec)

            ' The document year is taken from the picker date at save time, not from the value
            ' stored when the number was generated.
            DataDocumento = CDate(dteDataOperazione.Text)

            Dim strDataDocum As String = DataDocumento.ToShortDateString
            intAnnoDocumento = System.Convert.ToInt32(DataDocumento.Year)

            ' Identifier of the cash point. It is written into the header and also used after the
            ' insert to find the key of the document just written.
            Dim identificClienteAtt As String = Trim(_IdentificativoCASSA)
            ' A transfer has no customer, discounts, payment or transport costs, so all these
            ' header values are fixed zeros, Falses or empty strings.
            Dim SpeseTrasportoGenerale As Decimal = 0
            Dim SpeseIncassoGenerale As Decimal = 0
            Dim ScontoCorpoPercentuale As Decimal = 0
            Dim ScontoCorpoValore As Decimal = 0
            Dim NumFatturaRiferimento As Integer = 0

            Dim ArrivoConDDV As String = ""
            Dim PagamentoAnticipato As Boolean = False
            Dim DocumentoArrivato As Boolean = False
            Dim ModalitaPag As Integer = 0
            Dim ProtocolloUtente As String = ""
            Dim intIDMagDest As Integer
            If Len2(cmbMagazzinoDest.Text) = 0 Then intIDMagDest = 0 Else intIDMagDest = System.Convert.ToInt32(cmbMagazzinoDest.SelectedValue)
            Dim intIDNoScrAzienda As Integer = 0
            Dim intIDDocSelezConsegna As Integer = 0
            Dim strNumDOC_OC As String = ""
            Dim strTipoMovimento As String = "Spostamento Merce"

            ' The header's destination data is the current company's own name, address and tax
            ' codes, read from AZIENDA.
            Dim strMySQL2 As String = "SELECT * FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "'"
            Dim schiere2 As New DataSet
            schiere2 = cl._DataSet(strMySQL2, "AZIENDA")

            Dim strDenominazDestinaz As String
            Dim strIndirizzoDestinaz As String
            Dim strCAPDestinaz As String
            Dim strCittàDestinaz As String
            Dim strProvinciaDestinaz As String
            Dim strNazioneDestinaz As String
            Dim strPIVADestinaz As String
            Dim strCodFiscDestinaz As String

            Dim strDenominazCliente As String
            Dim strIndirizzoCliente As String
            Dim strCittàCliente As String
            Dim strProvinciaCliente As String
            Dim strCAPCliente As String
            Dim strNazioneCliente As String

            Dim IntIDCliente As Integer
            Dim IntIDListino As Integer
            Dim strPercSconto As String

            ' If several rows came back, the last one would win. The customer fields are always
            ' set to blanks and zeros.
            For r = 0 To (schiere2.Tables(0).Rows.Count) - 1

                strDenominazDestinaz = schiere2.Tables(0).Rows(r)("Denominazione")

                If schiere2.Tables(0).Rows(r)("Indirizzo") Is System.DBNull.Value Then
                    strIndirizzoDestinaz = Nothing
                Else
                    strIndirizzoDestinaz = schiere2.Tables(0).Rows(r)("Indirizzo")
                End If

                ' An empty postcode, province or country is stored as Nothing, the same as a
                ' database null.
                If schiere2.Tables(0).Rows(r)("Cap") Is System.DBNull.Value Then
                    strCAPDestinaz = Nothing
                Else
                    If schiere2.Tables(0).Rows(r)("Cap") = "" Then
                        strCAPDestinaz = Nothing
                    Else
                        strCAPDestinaz = schiere2.Tables(0).Rows(r)("Cap")
                    End If
                End If

                If schiere2.Tables(0).Rows(r)("Città") Is System.DBNull.Value Then
                    strCittàDestinaz = Nothing
                Else
                    strCittàDestinaz = schiere2.Tables(0).Rows(r)("Città")
                End If

                If schiere2.Tables(0).Rows(r)("Provincia") Is System.DBNull.Value Then
                    strProvinciaDestinaz = Nothing
                Else
                    If schiere2.Tables(0).Rows(r)("Provincia") = "" Then
                        strProvinciaDestinaz = Nothing
                    Else
                        strProvinciaDestinaz = Trim(schiere2.Tables(0).Rows(r)("Provincia"))
                    End If
                End If

                If schiere2.Tables(0).Rows(r)("Nazione") Is System.DBNull.Value Then
                    strNazioneDestinaz = Nothing
                Else
                    If schiere2.Tables(0).Rows(r)("Nazione") = "" Then
                        strNazioneDestinaz = Nothing
                    Else
                        strNazioneDestinaz = Trim(schiere2.Tables(0).Rows(r)("Nazione"))
                    End If
                End If

                If schiere2.Tables(0).Rows(r)("PartitaIVA") Is System.DBNull.Value Then
                    strPIVADestinaz = Nothing
                Else
                    ' VAT number and tax code use Len2 for the empty test, so a blank value also
                    ' becomes Nothing.
                    If Len2(schiere2.Tables(0).Rows(r)("PartitaIVA")) = 0 Then
                        strPIVADestinaz = Nothing
                    Else
                        strPIVADestinaz = Trim(schiere2.Tables(0).Rows(r)("PartitaIVA"))
                    End If
                End If

                If schiere2.Tables(0).Rows(r)("CodiceFiscale") Is System.DBNull.Value Then
                    strCodFiscDestinaz = Nothing
                Else
                    If Len2(schiere2.Tables(0).Rows(r)("CodiceFiscale")) = 0 Then
                        strCodFiscDestinaz = Nothing
                    Else
                        strCodFiscDestinaz = Trim(schiere2.Tables(0).Rows(r)("CodiceFiscale"))
                    End If
                End If

                strDenominazCliente = ""
                strIndirizzoCliente = ""
                strCittàCliente = ""
                strProvinciaCliente = ""
                strCAPCliente = ""
                strNazioneCliente = ""

                IntIDCliente = 0
                IntIDListino = 0
                strPercSconto = ""
            Next

            Dim valSpeseTrasportoMG As Decimal = 0
            Dim Causale_1 As String = ""
            Dim Causale_2 As String = ""
            Dim strMatrTarg As String = ""
            Dim intIDAgenzia As Integer = 0
            Dim valTotImponibileRiga As Decimal
            Dim valAccontoRiga As Decimal
            Dim valPercSC1 As Decimal
            Dim valPercSC2 As Decimal
            Dim valPercExtra As Decimal

            ' New mode inserts the header and then fetches its key with SQL_UltimoIDDocRegistrato
            ' by document type and cash point. The movements written below need that key to link
            ' to the document.
            If Registra = True Then

                ' Convert.ToInt32 of the number box throws when the box is empty or not numeric.
                ' That happens before the insert runs, so the catch only shows the message and
                ' nothing is saved.
                SQL_RegistraNuovoDoc(intTipoDocumento, strNumDOC_OC, 0, 0, 0, Trim(strDenominazDestinaz), Trim(strIndirizzoDestinaz), Trim(strCittàDestinaz), Trim(strProvinciaDestinaz), Trim(strCAPDestinaz), Trim(strNazioneDestinaz), Trim(strPIVADestinaz), Trim(strCodFiscDestinaz), Trim(strDenominazCliente), Trim(strIndirizzoCliente), Trim(strCittàCliente), Trim(strProvinciaCliente), Trim(strCAPCliente), Trim(strNazioneCliente), intIDDocSelezConsegna, System.Convert.ToInt32(Trim(txtNumDoc.Text)), strNumerazSec, strNumDocumento, intAnnoDocumento, CDate(strDataDocum), "", "", strTipoMovimento, "", "", "", CType(0, String), 0, _valTotImponibile, _valTotIVA, _valTotIvato, _valNettoAPagare, "", Trim(txtNote.Text), Nothing, "", IntIDCliente, intIDUtenteConnesso, IntIDListino, strPercSconto, valTotImponibileRiga, valAccontoRiga, "", SpeseTrasportoGenerale, SpeseIncassoGenerale, 0, 0, 0, ScontoCorpoPercentuale, ScontoCorpoValore, valPercSC1, valPercSC2, valPercExtra, True, "", Nothing, "", Nothing, identificClienteAtt, ArrivoConDDV, False, NumFatturaRiferimento, PagamentoAnticipato, DocumentoArrivato, ModalitaPag, ProtocolloUtente, intIDNoScrAzienda, intIDMagDest, 0, valSpeseTrasportoMG, 0, False, Causale_1, Causale_2, strMatrTarg, intIDAgenzia, "")
                intIDDocumento = SQL_UltimoIDDocRegistrato(intTipoDocumento, identificClienteAtt)
            Else
                SQL_ModificaDoc(intIDDocumento, intTipoDocumento, strNumDOC_OC, 0, 0, 0, Trim(strDenominazDestinaz), Trim(strIndirizzoDestinaz), Trim(strCittàDestinaz), Trim(strProvinciaDestinaz), Trim(strCAPDestinaz), Trim(strNazioneDestinaz), Trim(strPIVADestinaz), Trim(strCodFiscDestinaz), Trim(strDenominazCliente), Trim(strIndirizzoCliente), Trim(strCittàCliente), Trim(strProvinciaCliente), Trim(strCAPCliente), Trim(strNazioneCliente), intIDDocSelezConsegna, System.Convert.ToInt32(Trim(txtNumDoc.Text)), strNumerazSec, strNumDocumento, intAnnoDocumento, CDate(strDataDocum), "", "", strTipoMovimento, "", "", "", CType(0, String), 0, _valTotImponibile, _valTotIVA, _valTotIvato, _valNettoAPagare, "", Trim(txtNote.Text), Nothing, "", IntIDCliente, intIDUtenteConnesso, IntIDListino, strPercSconto, valTotImponibileRiga, valAccontoRiga, "", SpeseTrasportoGenerale, SpeseIncassoGenerale, 0, 0, 0, ScontoCorpoPercentuale, ScontoCorpoValore, valPercSC1, valPercSC2, valPercExtra, True, "", Nothing, "", Nothing, identificClienteAtt, ArrivoConDDV, False, NumFatturaRiferimento, PagamentoAnticipato, DocumentoArrivato, ModalitaPag, ProtocolloUtente, intIDNoScrAzienda, intIDMagDest, 0, valSpeseTrasportoMG, 0, False, Causale_1, Causale_2, strMatrTarg, intIDAgenzia, "")

                ' Edit mode rewrites the header under the same key and then deletes every movement
                ' of the document. The loop below recreates the movements from the grid as it
                ' stands, so lines removed in the grid disappear from stock.
                SQL_EliminaMovimento(intIDDocumento, intTipoDocumento, Nothing)
            End If

            'Aggiorno la Qta ricevuta con la qta di Carico di tutti gli articoli inseriti
            Dim intRigaArticolo As Integer = 0
            ' The operation date without its time part, used for every movement of the document.
            Dim datDataOp As Date = (CDate(dteDataOperazione.Value.ToShortDateString))

            ' Each line produces an unloading movement in its source warehouse followed by a
            ' loading movement in its destination, both with the same quantity. Total stock is
            ' unchanged; only its location moves.
            While Not intRigaArticolo = dgMagazzinoDest.RowCount

                Dim IntIDArt As Integer = dgMagazzinoDest.Item("IDArticolo_2", intRigaArticolo).Value
                ' Convert.ToSingle turns an empty quantity cell into 0, so such a line still
                ' writes a pair of zero movements.
                Dim valQta As Single = System.Convert.ToSingle(dgMagazzinoDest.Item("Qta_2", intRigaArticolo).Value)

                Dim intIDMagPrelievoArt As Integer = System.Convert.ToInt32(dgMagazzinoDest.Item("IDMagPrelievo_2", intRigaArticolo).Value)
                Dim intIDMagDestinazArt As Integer = System.Convert.ToInt32(dgMagazzinoDest.Item("IDMagDestinazione_2", intRigaArticolo).Value)

                ' Lot, expiry, type, account, size and colour come from the line rather than the
                ' article, so they reflect what was chosen when the line was added.
                Dim strSerialeLotto As String = dgMagazzinoDest.Item("SerialeLotto_2", intRigaArticolo).Value
                Dim strdataScadLotto As String = dgMagazzinoDest.Item("DataScadLotto_2", intRigaArticolo).Value
                Dim IntIDTipoArt As Integer = dgMagazzinoDest.Item("IDTipologiaArt_2", intRigaArticolo).Value

                Dim IntIDTipoConto As Integer = dgMagazzinoDest.Item("IDTipoConto_2", intRigaArticolo).Value
                Dim strTipologiaConto As String = dgMagazzinoDest.Item("TipoLogiaConto_2", intRigaArticolo).Value

                Dim IntIDTaglia As Integer = dgMagazzinoDest.Item("IDTaglia_2", intRigaArticolo).Value
                Dim strTaglia As String = dgMagazzinoDest.Item("Taglia_2", intRigaArticolo).Value
                Dim IntIDColore As Integer = dgMagazzinoDest.Item("IDColore_2", intRigaArticolo).Value
                Dim strColore As String = dgMagazzinoDest.Item("Colore_2", intRigaArticolo).Value

                ' The unit price captured when the line was added, or the stored price when
                ' editing.
                Dim valPrezzoUnitario As Decimal = dgMagazzinoDest.Item("PrezzoUnitario_2", intRigaArticolo).Value

                'Aggiornamento Giacenza 
                Dim dsArt As DataSet
                Dim intIDArtAtt As String = "AND IDArticolo = '" & IntIDArt & "' "
                ' Description, code, category and VAT are reread from ARTICOLI. The movements
                ' therefore carry the current article data, not the texts shown in the grid.
                dsArt = SQL_DSArticoli(intIDArtAtt, IntIDArt)

                'Gestione della CATEGORIA
                Dim intIDcategAtt As Integer
                Dim strCategoria As String
                Dim valPercIVAAtt As Decimal
                Dim IDCodiceIVAAtt As Integer
                Dim strCodArt As String
                Dim strDescart As String

                For f = 0 To (dsArt.Tables(0).Rows.Count) - 1

                    intIDcategAtt = dsArt.Tables(0).Rows(f)("IDcategorie")

                    ' A category ID that no longer exists is written as 0 with an empty name.
                    If Not SQL_VerifEsistenzaCategoria(intIDcategAtt) Then
                        intIDcategAtt = 0
                        strCategoria = ""
                    Else
                        strCategoria = SQL_RicavacategoriaXID(intIDcategAtt)
                    End If

                    strCodArt = dsArt.Tables(0).Rows(f)("CodiceArticolo")
                    strDescart = dsArt.Tables(0).Rows(f)("Descrizione")
                    ' The VAT code comes from the article, and the rate is derived from that code,
                    ' so both movements of the pair use the same rate.
                    IDCodiceIVAAtt = dsArt.Tables(0).Rows(f)("IDCodiceIva")

                    'gestione dell'aliquota iva
                    valPercIVAAtt = SQL_RicavaAliqIva(IDCodiceIVAAtt)
                Next

                'Aggiornamento giacenza
                MovimentoDIScarico("SCARICO", valQta, IntIDArt, datDataOp, intIDMagPrelievoArt, intIDMagDestinazArt, strDescart, strCodArt, IDCodiceIVAAtt, valPercIVAAtt, intIDcategAtt, strCategoria, IntIDTipoArt, strSerialeLotto, strdataScadLotto, IntIDTipoConto, strTipologiaConto, IntIDTaglia, strTaglia, IntIDColore, strColore, valPrezzoUnitario, intIDDocumento, intTipoDocumento)

                'Aggiornamento giacenza
                MovimentoDiCarico("CARICO", valQta, IntIDArt, datDataOp, intIDMagPrelievoArt, intIDMagDestinazArt, strDescart, strCodArt, IDCodiceIVAAtt, valPercIVAAtt, intIDcategAtt, strCategoria, IntIDTipoArt, strSerialeLotto, strdataScadLotto, IntIDTipoConto, strTipologiaConto, IntIDTaglia, strTaglia, IntIDColore, strColore, valPrezzoUnitario, intIDDocumento, intTipoDocumento)
                ' The index moves only after both movements of the line are written.
                intRigaArticolo = intRigaArticolo + 1

            End While
            ' Stock and average cost are recomputed once, after all pairs are written;
            ' SQL_AggiornaDoveGiacenzaENUlla runs after that.
            SQL_AggiornaGiacenzaECostoMedio()
            SQL_AggiornaDoveGiacenzaENUlla()

            Me.Cursor = Cursors.Default
            Attendere.Close()
            ' After a new save, the form resets for the next document with a fresh number. After
            ' an update, it stays on the same document in edit mode.
            If Registra = True Then
                MessageBox.Show("Spostamento eseguito correttamente", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                NuovoDocumento()
            Else
                MessageBox.Show("Il documento N° " & strNumDocumento & " di spostamento merce è stato modificato correttamente! ")
                Registra = False
                btnConferma.Text = "Aggiorna Documento"
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Attendere.Close()
            ' Any failure, including date or number conversion, ends up here. Movements written
            ' before the failure are not removed by this code.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the loading half of a transfer line: the quantity enters the destination warehouse,
    ''' and the origin text names the source warehouse.
    ''' </summary>
    Sub MovimentoDiCarico(ByVal strTipoMOvimento As String, ByVal qtaCarico As Single, ByVal intIDArt As Integer, ByVal dteDataOperaz As Date, ByVal intIDMagPrel As Integer, ByVal intIDMagDest As Integer, ByVal strDescrizione As String, ByVal strCodArt As String, ByVal intIDCodIva As Integer, _
        ByVal Aliq_IVA As Decimal, ByVal intIDCateg As Integer, ByVal strCategoria As String, ByVal intIDTipologiaArt As Integer, _
        ByVal strNumSerialeLotto As String, ByVal strDataScad As String, ByVal intIDtipoCOnto As Integer, ByVal strTipologiaConto As String, ByVal intIDTaglia As Integer, ByVal strTaglia As String, ByVal intIDColore As Integer, ByVal strColore As String, ByVal valPrezzoUnitario As Decimal, ByVal intIDDoc As Integer, ByVal intIDTipoDoc As Integer)

        Dim strNomeMagazz As String = SQL_RicavaNomeMagazzino(intIDMagPrel)
        Dim strNomeMagazzDest As String = SQL_RicavaNomeMagazzino(intIDMagDest)
        Dim scarico As Single = 0
        Dim OrigineMovim As String

        ' For example, the origin reads "Carico merci dal Magazzino : " followed by the source
        ' name.
        OrigineMovim = "Carico merci dal Magazzino : " & strNomeMagazz
        Dim Anno As Integer = System.Convert.ToInt32(dteDataOperaz.Year)
        Dim costoMexZTab As Single = 0
        Dim QtaAcc As Integer = 0
        Dim intIDMagCarico As Integer = 0

        Dim intIDOperatore As Integer = intIDUtenteConnesso
        Dim intIDRiSpeGen As Integer = 0
        Dim intIDMovim As Integer = 0
        Dim intIDMapperProprieta As Integer = 0
        ' The document note is copied onto every movement.
        Dim strNote_2 As String = Trim(txtNote.Text).ToString

        ' A blank expiry text gives a null date. Any other text goes through CDate; an unreadable
        ' one throws and is reported by the save's catch.
        Dim datScadenza As Date? = Nothing
        If Not String.IsNullOrWhiteSpace(strDataScad) Then datScadenza = CDate(strDataScad)

        ' Compared with MovimentoDIScarico, the quantity and the zero swap places, and the
        ' warehouse ID and name passed are the destination's.
        SQL_InserisciMovimentiInMagazzino(dteDataOperaz, intIDCateg, strCategoria, intIDArt, strCodArt, strDescrizione, 0, "", qtaCarico, scarico, valPrezzoUnitario, OrigineMovim, Anno, costoMexZTab, _
        QtaAcc, intIDDoc, intIDTipoDoc, intIDMagCarico, intIDMagDest, intIDOperatore, intIDCodIva, Aliq_IVA, intIDtipoCOnto, strTipoMOvimento, _
        strNumSerialeLotto, datScadenza, intIDTipologiaArt, 0, 0, 0, 0, Nothing, Nothing, 0, strNomeMagazzDest, intIDRiSpeGen, strTipologiaConto, intIDMapperProprieta, _
        intIDTaglia, intIDColore, strTaglia, strColore, 0, "", Nothing, False, strNote_2, intIDMovim)

    End Sub

    ''' <summary>
    ''' Writes the unloading half of a transfer line: the quantity leaves the source warehouse, and
    ''' the origin text names the destination.
    ''' </summary>
    Sub MovimentoDIScarico(ByVal strTipoMOvimento As String, ByVal qtaScarico As Single, ByVal intIDArt As Integer, _
    ByVal dteDataOperaz As Date, ByVal intIDMagPrel As Integer, ByVal intIDMagDest As Integer, ByVal strDescrizione As String, ByVal strCodArt As String, ByVal intIDCodIva As Integer, _
    ByVal Aliq_IVA As Decimal, ByVal intIDCateg As Integer, ByVal strCategoria As String, ByVal intIDTipologiaArt As Integer, _
    ByVal strNumSerialeLotto As String, ByVal strDataScad As String, ByVal intIDtipoCOnto As Integer, ByVal strTipologiaConto As String, ByVal intIDTaglia As Integer, ByVal strTaglia As String, ByVal intIDColore As Integer, ByVal strColore As String, ByVal valPrezzoUnitario As Decimal, ByVal intIDDoc As Integer, ByVal intIDTipoDoc As Integer)

        Dim strNomeMagazzDest As String = SQL_RicavaNomeMagazzino(intIDMagDest)
        Dim strNomeMagazz As String = SQL_RicavaNomeMagazzino(intIDMagPrel)
        Dim scarico As Single = 0
        Dim intIDMovim As Integer = 0
        Dim OrigineMovim As String

        ' For example, the origin reads "Spostamento merci al Magazzino : " followed by the
        ' destination name.
        OrigineMovim = "Spostamento merci al Magazzino : " & strNomeMagazzDest
        Dim Anno As Integer = System.Convert.ToInt32(dteDataOperaz.Year)
        Dim costoMexZTab As Single = 0
        Dim QtaAcc As Integer = 0
        Dim intIDMagCarico As Integer = 0

        Dim intIDOperatore As Integer = intIDUtenteConnesso
        Dim intIDRiSpeGen As Integer = 0
        Dim intIDMapperProprieta As Integer = 0
        Dim strNote_2 As String = Trim(txtNote.Text).ToString

        Dim datScadenza As Date? = Nothing
        If Not String.IsNullOrWhiteSpace(strDataScad) Then datScadenza = CDate(strDataScad)

        ' The same call as the loading half, with the quantity and zero in mirrored positions and
        ' the source warehouse ID and name.
        SQL_InserisciMovimentiInMagazzino(dteDataOperaz, intIDCateg, strCategoria, intIDArt, strCodArt, strDescrizione, 0, "", scarico, qtaScarico, valPrezzoUnitario, OrigineMovim, Anno, costoMexZTab, _
        QtaAcc, intIDDoc, intIDTipoDoc, intIDMagCarico, intIDMagPrel, intIDOperatore, intIDCodIva, Aliq_IVA, intIDtipoCOnto, strTipoMOvimento, _
        strNumSerialeLotto, datScadenza, intIDTipologiaArt, 0, 0, 0, 0, Nothing, Nothing, 0, strNomeMagazz, intIDRiSpeGen, strTipologiaConto, intIDMapperProprieta, _
        intIDTaglia, intIDColore, strTaglia, strColore, 0, "", Nothing, False, strNote_2, intIDMovim)

        ' Only the unloading half refreshes the article's stock in ARTICOLI. The full recompute
        ' runs after the whole loop in btnConferma_Click.
        SQL_AggiornaGiacenzaInTabArticoli(intIDArt)

    End Sub

    Private Sub txtBarcode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyUp
        ' Hides the warning as soon as the box is emptied by typing.
        If Len2(txtBarcode.Text) = 0 Then
            lblMsgBarcode.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' On Enter, resolves the scanned barcode to an article, and for size and colour articles to a
    ''' variant. It then hands InserisciDaBarcode a filter for the source-warehouse stock query.
    ''' </summary>
    Private Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown
        Dim sb As New StringBuilder
        Dim intIDArt As Integer
        Dim intIDColore As Integer
        Dim intIDTaglia As Integer
        Dim strColore As String
        Dim strTaglia As String
        Dim DS As DataSet
        Dim intIDTipologiaArt As Integer

        If e.KeyData = Keys.Enter Then

            lblMsgBarcode.Visible = False

            ' An empty box is ignored.
            If Len2(txtBarcode.Text) = 0 Then Exit Sub

            DS = Nothing
            ' When several rows come back, the values of the last one are kept. With no rows,
            ' intIDArt stays 0 and the filter below is built with that ID.
            DS = DsQueryUnioneBarcode(Trim(txtBarcode.Text))
            For f = 0 To (DS.Tables(0).Rows.Count) - 1

                If DS.Tables(0).Rows(f)("IDArticolo") Is System.DBNull.Value Then
                    intIDArt = Nothing
                Else
                    intIDArt = DS.Tables(0).Rows(f)("IDArticolo")
                End If

                If DS.Tables(0).Rows(f)("IDColore") Is System.DBNull.Value Then
                    intIDColore = Nothing
                Else
                    ' A non-empty IDColore marks a variant barcode, and only then are size and
                    ' colour read. A plain article barcode leaves intIDColore at 0.
                    If Len2(DS.Tables(0).Rows(f)("IDColore")) = 0 Then
                        intIDColore = Nothing
                    Else
                        intIDColore = DS.Tables(0).Rows(f)("IDColore")
                        intIDTaglia = DS.Tables(0).Rows(f)("IDTaglia")
                        strColore = DS.Tables(0).Rows(f)("Colore").ToString
                        strTaglia = DS.Tables(0).Rows(f)("Taglia").ToString
                    End If
                End If

            Next

            ' The article's type decides whether the size and colour texts are added to the
            ' filter.
            intIDTipologiaArt = cl._sqlScalar_int("SELECT IDTipologiaArticolo FROM ARTICOLI WHERE IDArticolo ='" & intIDArt & "'")

            ' A variant barcode of a type 4 article filters by article, size text and colour text,
            ' so one variant row is expected. A plain barcode filters by article only, and
            ' InserisciDaBarcode refuses the result when it matches several variants.
            If intIDTipologiaArt = 4 Then
                If intIDColore <> 0 Then
                    sb.Append(" AND ARTICOLI.IDArticolo = '" & intIDArt & "' AND Taglia ='" & Apici(strTaglia) & "' AND Colore ='" & Apici(strColore) & "'")
                    InserisciDaBarcode(sb, intIDArt, intIDTipologiaArt)
                Else
                    'filtra e inserisce solo se unico!!!
                    sb.Append(" AND ARTICOLI.IDArticolo = '" & intIDArt & "'")
                    InserisciDaBarcode(sb, intIDArt, intIDTipologiaArt)
                End If
            Else
                'filtra e inserisce solo se unico!!!
                sb.Append(" AND ARTICOLI.IDArticolo = '" & intIDArt & "'")
                InserisciDaBarcode(sb, intIDArt, intIDTipologiaArt)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the source-warehouse stock query with the given filter and adds one new line with
    ''' quantity 1 from the result. Unlike the button path, it never merges with an existing line.
    ''' </summary>
    Sub InserisciDaBarcode(ByVal sb As StringBuilder, ByVal intIDart As Integer, ByVal intIDTipologiaArt As Integer)

        Dim intIDMagPrelievo As Integer = cmbMagazzinoPrelievo.SelectedValue
        Dim intIDMagDest As Integer = System.Convert.ToInt32(cmbMagazzinoDest.SelectedValue)
        Dim strCodArt As String, strDescArt As String
        Dim intIDColore As Integer
        Dim intIDTaglia As Integer
        Dim strColore As String
        Dim strTaglia As String
        Dim valPrezzoUnitario As Decimal
        Dim DataScadLotto As String
        Dim SerialeLotto As String

        Dim DS As DataSet = New DataSet
        DS = _FiltraDatagridOrigine(sb)
        ' Code, description, size, colour and price come from the last result row. Type 4 stops
        ' below when more than one row comes back, so this matters only for other types.
        For e = 0 To (DS.Tables(0).Rows.Count) - 1

            strCodArt = DS.Tables(0).Rows(e)("CodiceArticolo").ToString
            strDescArt = DS.Tables(0).Rows(e)("Descrizione").ToString
            intIDColore = If(IsDBNull(DS.Tables(0).Rows(e)("IDColore")), 0, CInt(DS.Tables(0).Rows(e)("IDColore")))
            intIDTaglia = If(IsDBNull(DS.Tables(0).Rows(e)("IDTaglia")), 0, CInt(DS.Tables(0).Rows(e)("IDTaglia")))
            strColore = DS.Tables(0).Rows(e)("Colore").ToString
            strTaglia = DS.Tables(0).Rows(e)("Taglia").ToString
            valPrezzoUnitario = DS.Tables(0).Rows(e)("PrezzoFornitore")

        Next

        ' No rows means the filter found no stock rows for that article in the source warehouse.
        ' The warning label stays visible until the barcode box is emptied.
        If DS.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("Barcode inesistente!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            lblMsgBarcode.Visible = True
            Exit Sub
        End If

        ' Lot prompts work as in Aggiungi_In_dgMagazzinoDest: type 2 asks for lot and expiry, type
        ' 3 only for the lot.
        txtDataScadenza.Text = Nothing
        txtSerialeLotto.Text = Nothing
        If intIDTipologiaArt = 2 Then
            visElencoSerialiLotto(Me, intIDart, intIDTipologiaArt, 0, strDescArt)
            SerialeLotto = Trim(txtSerialeLotto.Text)
            DataScadLotto = Trim(txtDataScadenza.Text)
        ElseIf intIDTipologiaArt = 3 Then
            visElencoSerialiLotto(Me, intIDart, intIDTipologiaArt, 0, strDescArt)
            SerialeLotto = Trim(txtSerialeLotto.Text)
            DataScadLotto = Nothing
        ElseIf intIDTipologiaArt = 4 Then

            DataScadLotto = Nothing
            SerialeLotto = Nothing

            ' A type 4 article found by its plain barcode has one row per size and colour in
            ' stock, and the line cannot tell which variant is meant.
            If DS.Tables(0).Rows.Count > 1 Then
                MessageBox.Show("Il codice inserito appartiene a più varianti!" & vbCrLf & "Inserire quello specifico della taglia e colore", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtBarcode.Text = Nothing
                txtBarcode.Focus()
                Exit Sub
            End If
        Else
            DataScadLotto = Nothing
            SerialeLotto = Nothing
        End If

        Dim intRigaSelez As Integer = 0
        ' Row index taken before the add, as in Aggiungi_In_dgMagazzinoDest.
        intRigaSelez = dgMagazzinoDest.RowCount
        dgMagazzinoDest.Rows.Add()
        dgMagazzinoDest.Item("IDArticolo_2", intRigaSelez).Value = intIDart
        dgMagazzinoDest.Item("Descrizione_2", intRigaSelez).Value = strDescArt
        dgMagazzinoDest.Item("CodArt_2", intRigaSelez).Value = strCodArt
        dgMagazzinoDest.Item("Qta_2", intRigaSelez).Value = 1
        dgMagazzinoDest.Item("IDMagPrelievo_2", intRigaSelez).Value = intIDMagPrelievo
        dgMagazzinoDest.Item("IDMagDestinazione_2", intRigaSelez).Value = intIDMagDest
        dgMagazzinoDest.Item("SerialeLotto_2", intRigaSelez).Value = SerialeLotto
        dgMagazzinoDest.Item("DataScadLotto_2", intRigaSelez).Value = DataScadLotto
        dgMagazzinoDest.Item("IDTipologiaArt_2", intRigaSelez).Value = intIDTipologiaArt
        dgMagazzinoDest.Item("IDTaglia_2", intRigaSelez).Value = intIDTaglia
        dgMagazzinoDest.Item("Taglia_2", intRigaSelez).Value = strTaglia
        dgMagazzinoDest.Item("IDColore_2", intRigaSelez).Value = intIDColore
        dgMagazzinoDest.Item("Colore_2", intRigaSelez).Value = strColore
        dgMagazzinoDest.Item("IDTipoConto_2", intRigaSelez).Value = 0
        dgMagazzinoDest.Item("TipoLogiaConto_2", intRigaSelez).Value = "Spostamento Merce"
        dgMagazzinoDest.Item("PrezzoUnitario_2", intRigaSelez).Value = valPrezzoUnitario

        ' The box is cleared and refocused so the next scan can follow straight away.
        txtBarcode.Text = Nothing
        txtBarcode.Focus()

        ' Totals are refreshed here because this path does not go through btnAggiungi_Click.
        CalcoloTotaliInMagDest()

    End Sub

    ''' <summary>
    ''' Recomputes the quantity, taxable value, VAT and VAT-inclusive totals from all lower-grid
    ''' lines and shows them in the labels. It is called after every add, delete, quantity edit and
    ''' reload.
    ''' </summary>
    Sub CalcoloTotaliInMagDest()

        Dim intRiga As Integer = 0
        Dim valQta As Decimal
        Dim valTotQta As Decimal
        Dim valImponibileRiga As Decimal
        Dim valTotaleImposta As Decimal
        Dim IntIDArt As Integer
        Dim IntIDCodIva As Integer

        ' The taxable and VAT fields start from zero on every call. valTotaleImposta is a local,
        ' so it also starts at 0.
        _valTotImponibile = 0
        _valTotIVA = 0
        _valNettoAPagare = 0

        'Calcolo della qta totale
        While Not intRiga = dgMagazzinoDest.RowCount
            IntIDArt = dgMagazzinoDest.Item("IDArticolo_2", intRiga).Value
            ' The VAT code is fetched from the database for each line, so the rate follows the
            ' current article data.
            IntIDCodIva = SQL_RecuperaIDCodIvaArt(IntIDArt)
            valQta = dgMagazzinoDest.Item("Qta_2", intRiga).Value
            ' Example: price 10,00 and quantity 3 give 30,00 taxable. With rate 22,
            ' CalcImpostaRiga adds 6,60, and 36,60 is shown as VAT included.
            valImponibileRiga = CDec(dgMagazzinoDest.Item("PrezzoUnitario_2", intRiga).Value) * valQta
            _valTotImponibile = _valTotImponibile + valImponibileRiga
            valTotaleImposta = valTotaleImposta + CalcImpostaRiga(IntIDCodIva, valImponibileRiga)
            valTotQta = valTotQta + valQta
            intRiga = intRiga + 1
        End While

        ' The quantity is shown with SQL_intNumDecQta decimals; amounts use SQL_intNumDecPrz.
        lblTotQta.Text = "Tot. Qtà: " & FormatNumber(valTotQta, SQL_intNumDecQta)
        _valTotIVA = valTotaleImposta
        _valTotIvato = _valTotImponibile + _valTotIVA
        _valNettoAPagare = _valTotIvato

        lblValoreMerce.Text = "Valore Merce Iva escl.: " & FormatNumber(_valTotImponibile, SQL_intNumDecPrz)
        lblValoreMerceIvato.Text = "Valore Merce Iva incl.: " & FormatNumber(_valTotIvato, SQL_intNumDecPrz)

    End Sub

    ''' <summary>
    ''' The VAT of one line is taxable × rate / 100, with the rate read for the VAT code and no
    ''' rounding. For example, 12,50 at rate 10 gives 1,25.
    ''' </summary>
    Public Function CalcImpostaRiga(ByVal IntIDCodIva As Integer, ByVal valImponibileRiga As Decimal) As Decimal

        Dim valImponibileRiga_ As Decimal = valImponibileRiga
        Dim valAliq_IVA As Decimal
        Dim valImportoIVA As Decimal

        valAliq_IVA = SQL_RicavaAliqIva(IntIDCodIva)
        valImportoIVA = valImponibileRiga_ * valAliq_IVA / 100

        Return valImportoIVA

    End Function

    ''' <summary>
    ''' Rebuilds the upper grid from the source-warehouse stock query, adding LIKE conditions for
    ''' the code and description boxes.
    ''' </summary>
    Sub FiltraRecord()

        Try
            Dim sb As New StringBuilder

            ' "Che inizia per" puts % only at the end, while "che contiene" wraps the text. For
            ' example, "AB" becomes 'AB%' or '%AB%'.
            If Len2(txtCodArt.Text) <> 0 Then
                If opzCheIniziaPerCodArt.Checked = True Then
                    ' The text goes through Apici before being placed between quotes, and both
                    ' filters are joined with AND when both boxes have text.
                    sb.Append(" AND ARTICOLI.CodiceArticolo LIKE '" & Trim(Apici(txtCodArt.Text)) & "%'")
                ElseIf opzCheContieneCodArt.Checked = True Then
                    sb.Append(" AND ARTICOLI.CodiceArticolo LIKE '%" & Trim(Apici(txtCodArt.Text)) & "%'")
                End If
            End If

            If Len2(txtDescrizione.Text) <> 0 Then
                If opzCheiniziaPerDescr.Checked = True Then
                    sb.Append(" AND ARTICOLI.Descrizione LIKE '" & Trim(Apici(txtDescrizione.Text)) & "%'")
                ElseIf opzCheContieneDescr.Checked = True Then
                    sb.Append(" AND ARTICOLI.Descrizione LIKE '%" & Trim(Apici(txtDescrizione.Text)) & "%'")
                End If
            End If

            Dim DS As DataSet = New DataSet
            DS = _FiltraDatagridOrigine(sb)
            ' AutoGenerateColumns is off, which keeps the designer columns; they bind by
            ' DataPropertyName to query aliases such as Giacenza. DataMember must equal the table
            ' name used in Fill.
            dgMagazzinoOrigine.AutoGenerateColumns = False
            dgMagazzinoOrigine.DataSource = DS
            dgMagazzinoOrigine.DataMember = "MovimentazioneArticoli"

        Catch ex As Exception
            dgMagazzinoOrigine.DataSource = Nothing
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub lnkRimuoviFiltro_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkRimuoviFiltro.LinkClicked
        Dim sb As New StringBuilder
        ' Clearing the code and description boxes raises their TextChanged events, which rerun
        ' FiltraRecord without filters. The barcode box is only emptied.
        txtCodArt.Clear()
        txtDescrizione.Clear()
        txtBarcode.Clear()
    End Sub

    ''' <summary>
    ''' Returns, for the selected source warehouse, one row per article, size, colour and warehouse,
    ''' with stock and values summed from its movements. The conditions in sb are appended to the
    ''' WHERE clause, so each must start with " AND".
    ''' </summary>
    Public Function _FiltraDatagridOrigine(ByVal sb As StringBuilder) As DataSet
        Dim DS As DataSet = Nothing
        Dim Sql As String
        Dim intIDMagPrelievo As Integer = System.Convert.ToInt32(cmbMagazzinoPrelievo.SelectedValue)
        ' Giacenza is the sum of Caricato minus Scaricato; movements loading 10 and unloading 4
        ' give 6. Valore_Totale multiplies each net quantity by the article's average cost, and
        ' Totale_Imposta is the VAT part of that value at each movement's rate. The WHERE tests a
        ' column of the joined movements table, so articles with no movements in that warehouse
        ' are left out despite the LEFT OUTER JOIN.
        Sql = "SELECT  ARTICOLI.IDArticolo, ARTICOLI.IDcategorie, ARTICOLI.CodiceArticolo, ARTICOLI.IDTipologiaArticolo, " &
        "ARTICOLI.Descrizione, ARTICOLI.UM, MAX(MovimentazioneArticoli.DataOperazione) AS DataOperazione, SUM(MovimentazioneArticoli.Caricato - " &
        "MovimentazioneArticoli.Scaricato) AS Giacenza, SUM(ARTICOLI.CostoMedio * (MovimentazioneArticoli.Caricato - " &
        "MovimentazioneArticoli.Scaricato)) AS [Valore_Totale], SUM(ARTICOLI.CostoMedio * (MovimentazioneArticoli.Caricato - " &
        "MovimentazioneArticoli.Scaricato) * MovimentazioneArticoli.AliqIva / 100) AS [Totale_Imposta], SUM(MovimentazioneArticoli.Caricato) " &
        "AS Caricato, SUM(MovimentazioneArticoli.Scaricato) AS Scaricato, ARTICOLI.IDAnagraficaFornitore, ARTICOLI.PrezzoFornitore, " &
        "ARTICOLI.CostoMedio, ARTICOLI.Barcode, MovimentazioneArticoli.Taglia,  MovimentazioneArticoli.Colore, MovimentazioneArticoli.IDTaglia, " &
        "MovimentazioneArticoli.IDColore, MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Magazzino " &
        "FROM ARTICOLI LEFT OUTER JOIN MovimentazioneArticoli ON ARTICOLI.IDArticolo = MovimentazioneArticoli.IDArticolo " &
        " WHERE MovimentazioneArticoli.IDMagazzino = '" & intIDMagPrelievo & "' " & sb.ToString.Substring(0) &
        " GROUP BY ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.IDTipologiaArticolo, ARTICOLI.IDcategorie, ARTICOLI.Descrizione, " &
        "ARTICOLI.UM, ARTICOLI.IDAnagraficaFornitore, ARTICOLI.PrezzoFornitore, ARTICOLI.CostoMedio, ARTICOLI.Barcode, MovimentazioneArticoli.Taglia, " &
        "MovimentazioneArticoli.Colore, MovimentazioneArticoli.IDTaglia, MovimentazioneArticoli.IDColore, MovimentazioneArticoli.IDMagazzino, " &
        "MovimentazioneArticoli.Magazzino " &
        " ORDER BY ARTICOLI.Descrizione "

        ' The connection is opened for the single Fill into the table named
        ' "MovimentazioneArticoli" and closed afterwards.
        Dim connessione As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sqlDC As New SqlDataAdapter(Sql, connessione)
        DS = New DataSet
        Try
            connessione.Open()
            sqlDC.Fill(DS, "MovimentazioneArticoli")
        Finally
            connessione.Close()
            connessione.Dispose()
        End Try

        Return DS

    End Function

    Private Sub txtNote_GotFocus(sender As Object, e As EventArgs) Handles txtNote.GotFocus
        YellowColor(txtNote)
    End Sub

    Private Sub txtNote_LostFocus(sender As Object, e As EventArgs) Handles txtNote.LostFocus
        WhiteColor(txtNote)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtBarcode_TextChanged(sender As Object, e As EventArgs) Handles txtBarcode.TextChanged
    End Sub

    ''' <summary>
    ''' After a quantity edit, an empty cell or a lone "," or "-" becomes 0. The value is written
    ''' back and the totals are refreshed.
    ''' </summary>
    Private Sub dgMagazzinoDest_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgMagazzinoDest.CellEndEdit
        If dgMagazzinoDest.RowCount = 0 Then Exit Sub
        Dim intColCorrente As Integer
        Dim intRigaCorrente As Integer
        Dim dgcCell As DataGridViewCell = dgMagazzinoDest.CurrentCell
        intRigaCorrente = dgMagazzinoDest.CurrentRow.Index
        intColCorrente = dgcCell.ColumnIndex
        Dim valQta As Decimal

        'Quantità
        If dgMagazzinoDest.Rows(intRigaCorrente).Cells("Qta_2").ColumnIndex = intColCorrente Then
            If Len2(dgcCell.Value) = 0 Then
                valQta = 0
            Else
                ' A lone "-" or "," cannot be converted to a number, so it is treated as 0. "-5"
                ' is kept as typed.
                If dgcCell.Value.ToString = "," Or dgcCell.Value.ToString = "-" Then
                    valQta = 0
                Else
                    ' Other input has already been limited by TextBox_KeyPress to digits, one
                    ' comma and one minus.
                    valQta = dgMagazzinoDest.Item("Qta_2", intRigaCorrente).Value
                End If
            End If
            dgMagazzinoDest.Item("Qta_2", intRigaCorrente).Value = valQta
            CalcoloTotaliInMagDest()
        End If

    End Sub

    ''' <summary>
    ''' Only the quantity column gets the keystroke filter on its editing TextBox.
    ''' </summary>
    Private Sub dgMagazzinoDest_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgMagazzinoDest.EditingControlShowing

        'Eventp che clicca sulla Qta della righa é il seguente
        Dim intRiga As Integer = dgMagazzinoDest.CurrentRow.Index
        Dim intColonnaSel As Integer = dgMagazzinoDest.CurrentCell.ColumnIndex
        RemoveHandler e.Control.KeyPress, AddressOf TextBox_KeyPress
        If dgMagazzinoDest.Rows(intRiga).Cells("Qta_2").ColumnIndex = intColonnaSel Then
            ' A text column's editing control derives from TextBox, so the cast holds for Qta_2.
            Dim TextBox As TextBox = e.Control
            AddHandler TextBox.KeyPress, New KeyPressEventHandler(AddressOf TextBox_KeyPress)
            Me.txtDgModifica.Text = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Restricts typing in the quantity cell to digits, one comma as decimal separator, one minus
    ''' sign, backspace and the copy, cut and paste control keys.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)

        Dim tB As TextBox = CType(sender, TextBox)
        Dim kc As Short = Asc(e.KeyChar)

        ' Codes kept below 48 are 3 (Ctrl+C), 8 (backspace), 22 (Ctrl+V), 24 (Ctrl+X), 44 comma,
        ' 45 minus and 46 full stop; nothing above 57 is kept. A blocked key is replaced by
        ' character 0.
        If kc < 48 And kc <> 24 And kc <> 8 And kc <> 44 And kc <> 45 And kc <> 46 And kc <> 3 And kc <> 22 Then
            kc = 0 'blocca i caratteri
        ElseIf kc > 57 Then
            kc = 0 'blocca i caratteri
        End If

        ' A full stop is turned into a comma, so typing 2.5 yields 2,5.
        If e.KeyChar = "." Then kc = 44
        ' A second comma or a second minus is dropped.
        If kc = 44 And tB.Text.IndexOf(",") >= 0 Then kc = 0
        If kc = 45 And tB.Text.IndexOf("-") >= 0 Then kc = 0
        ' A paste goes through only when the clipboard text is numeric.
        If kc = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                kc = 0
            End If
        End If
        e.KeyChar = Chr(kc)

        RemoveHandler tB.KeyPress, New KeyPressEventHandler(AddressOf TextBox_KeyPress)

    End Sub

    Private Sub dgMagazzinoDest_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgMagazzinoDest.CellEnter

        If dgMagazzinoDest.Rows.Count = 0 Then Exit Sub
        Me.txtDgModifica.Text = Nothing

    End Sub

    Private Sub txtNumDoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumDoc.KeyPress
        ' Keystrokes other than digits and backspace are discarded, because the save converts this
        ' text to an integer.
        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the secondary-numbering chooser, rebinds the combo and applies the choice. In new mode
    ''' it also takes the next number for that numbering and year.
    ''' </summary>
    Private Sub btnNumerazione_Click(sender As Object, e As EventArgs) Handles btnNumerazione.Click
        Try
            ' intElementoSel is reset first. A chooser closed without a choice leaves 0 (Nothing
            ' is 0 for an Integer), and the previously typed numbering is put back.
            intElementoSel = Nothing
            Dim strNumerazione As String = Trim(cmbNr2.Text)
            visNumSec()
            ' The combo is rebound after the chooser closes and before the chosen key is applied.
            PopolaNumSecondaria()
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strNumerazione) = 0 Then
                    cmbNr2.Text = Nothing
                Else
                    cmbNr2.Text = strNumerazione
                End If
            Else
                cmbNr2.SelectedValue = intElementoSel
                Dim datProt As Date = CDate(dteDataOperazione.Text)
                intAnnoDocumento = System.Convert.ToInt32(datProt.Year)
                ' Edit mode keeps the stored number; only a new document is renumbered.
                If Registra = True Then
                    Dim strNumerazioneSec As String
                    If Len2(cmbNr2.Text) = 0 Then
                        strNumerazioneSec = ""
                    Else
                        strNumerazioneSec = Trim(cmbNr2.Text)
                    End If
                    txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumerazioneSec, intTipoDocumento)
                    txtNumerazAnno.Text = "/" & System.Convert.ToString(intAnnoDocumento)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the numbering in new mode asks for the next free number for that numbering, year
    ''' and document type.
    ''' </summary>
    Private Sub cmbNr2_Validated(sender As Object, e As EventArgs) Handles cmbNr2.Validated
        Dim datProt As Date = CDate(dteDataOperazione.Text)
        intAnnoDocumento = System.Convert.ToInt32(datProt.Year)
        If Registra = True Then
            Dim strNumerazioneSec As String
            If Len2(cmbNr2.Text) = 0 Then
                strNumerazioneSec = ""
            Else
                strNumerazioneSec = Trim(cmbNr2.Text)
            End If
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumerazioneSec, intTipoDocumento)
            txtNumerazAnno.Text = "/" & System.Convert.ToString(intAnnoDocumento)
        End If
    End Sub

    ''' <summary>
    ''' A new date in new mode asks for the next number of that date's year, with the current
    ''' numbering.
    ''' </summary>
    Private Sub dteDataOperazione_Validated(sender As Object, e As EventArgs) Handles dteDataOperazione.Validated
        Dim datProt As Date = CDate(dteDataOperazione.Text)
        intAnnoDocumento = System.Convert.ToInt32(datProt.Year)
        If Registra = True Then
            Dim strNumerazioneSec As String
            If Len2(cmbNr2.Text) = 0 Then
                strNumerazioneSec = ""
            Else
                strNumerazioneSec = Trim(cmbNr2.Text)
            End If
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumerazioneSec, intTipoDocumento)
            txtNumerazAnno.Text = "/" & System.Convert.ToString(intAnnoDocumento)
        End If
    End Sub

    ''' <summary>
    ''' Binds the numberings with Descrizione shown. Saving and numbering use the combo's text, that
    ''' is the shown Descrizione, not the IDNumSec value.
    ''' </summary>
    Sub PopolaNumSecondaria()
        Dim tab As DataSet
        tab = DS_TabNum(Nothing)
        cmbNr2.DataSource = tab.Tables("TabNumerazioneSec")
        cmbNr2.DisplayMember = "Descrizione"
        cmbNr2.ValueMember = "IDNumSec"
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click

        ' In new mode with unsaved lines, the user must confirm discarding them. Otherwise,
        ' including from edit mode, a new document starts at once.
        If Registra = True Then
            If dgMagazzinoDest.Rows.Count > 0 Then
                If MessageBox.Show("Attenzione spostamento non effettuato! Vuoi annullare il documento in corso?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    NuovoDocumento()
                    Exit Sub
                Else

                    Exit Sub
                End If
            Else
                NuovoDocumento()
            End If
        Else
            NuovoDocumento()
        End If
    End Sub

    ''' <summary>
    ''' Switches to new mode and prepares an empty document dated today, with the default secondary
    ''' numbering and the next free number for it.
    ''' </summary>
    Sub NuovoDocumento()
        intIDDocumento = 0
        Registra = True
        btnConferma.Text = "Registra Movimento"
        PulisciCampi()
        ' The current source becomes the one restored when a source change is refused.
        Me._intIDMagPrelievo = cmbMagazzinoPrelievo.SelectedValue
        DataDocumento = VariabiliGlobali.DataNow.Date()
        Me.dteDataOperazione.Text = DataDocumento
        intAnnoDocumento = System.Convert.ToInt32(DataDocumento.Year)
        _valTotImponibile = 0
        _valTotIVA = 0
        _valTotIvato = 0
        _valNettoAPagare = 0
        ' The number, numbering, chooser button and date are made editable for the new document.
        txtNumDoc.ReadOnly = False
        cmbNr2.Enabled = True
        btnNumerazione.Enabled = True
        dteDataOperazione.Enabled = True
        ' SQL_NumerazionePredef supplies the default numbering text. The next number depends on
        ' it, so it is set before SQL_NuovoNumeroDoc is called.
        cmbNr2.Text = SQL_NumerazionePredef(8)
        Dim strNumerazioneSec As String
        If Len2(cmbNr2.Text) = 0 Then
            strNumerazioneSec = ""
        Else
            strNumerazioneSec = Trim(cmbNr2.Text)
        End If
        txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumerazioneSec, intTipoDocumento)
        txtNumerazAnno.Text = Trim("/" & System.Convert.ToString(intAnnoDocumento))
    End Sub

    ''' <summary>
    ''' Empties the number, numbering, lines and total labels. The note box, date and total fields
    ''' are left as they are; NuovoDocumento resets the total fields itself.
    ''' </summary>
    Sub PulisciCampi()
        txtNumDoc.Text = Nothing
        cmbNr2.Text = Nothing
        dgMagazzinoDest.Rows.Clear()
        lblTotQta.Text = "Tot. Qtà: " & FormatNumber(0, SQL_intNumDecQta)
        lblValoreMerce.Text = "Valore Merce Iva escl.: " & FormatNumber(0, SQL_intNumDecPrz)
        lblValoreMerceIvato.Text = "Valore Merce Iva incl.: " & FormatNumber(0, SQL_intNumDecPrz)
    End Sub

    ''' <summary>
    ''' Changing the destination rewrites the destination of every line, because the save reads each
    ''' line's own destination for the movements.
    ''' </summary>
    Private Sub cmbMagazzinoDest_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbMagazzinoDest.SelectionChangeCommitted
        Dim intRigaArticolo As Integer = 0
        Dim IDMagDest As Integer = cmbMagazzinoDest.SelectedValue

        While Not intRigaArticolo = dgMagazzinoDest.RowCount
            dgMagazzinoDest.Item("IDMagDestinazione_2", intRigaArticolo).Value = IDMagDest
            intRigaArticolo = intRigaArticolo + 1
        End While
    End Sub

    ''' <summary>
    ''' A source change is refused while lines exist, since every line stores its source and the
    ''' upper grid would list another warehouse. SelectionChangeCommitted fires only on a user
    ''' choice, so setting SelectedValue back does not re-enter this handler.
    ''' </summary>
    Private Sub cmbMagazzinoPrelievo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbMagazzinoPrelievo.SelectionChangeCommitted
        If dgMagazzinoDest.RowCount <> 0 Then
            MessageBox.Show("Non è possibile cambiare il magazzino se sono già presenti articoli da spostare", "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmbMagazzinoPrelievo.SelectedValue = _intIDMagPrelievo
        Else
            _intIDMagPrelievo = cmbMagazzinoPrelievo.SelectedValue
            FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' Reloads a saved transfer. The warehouses come from its first CARICO and SCARICO movements,
    ''' the header fields from TabDocumenti, and one lower-grid line is added per CARICO movement.
    ''' </summary>
    Sub VisualizzaInModifica()
        btnConferma.Text = "Aggiorna Documento"
        ' The destination is the warehouse of a loading movement and the source that of an
        ' unloading one, mirroring how the save writes each pair.
        Dim intIDMagCario_ As Integer = cl._sqlScalar_int("SELECT TOP (1) IDMagazzino FROM MovimentazioneArticoli WHERE IDDocumento = '" & intIDDocumento & "' AND TipoMovimento = 'CARICO'")
        cmbMagazzinoDest.SelectedValue = intIDMagCario_
        Dim intIDMagScarico_ As Integer = cl._sqlScalar_int("SELECT TOP (1) IDMagazzino FROM MovimentazioneArticoli WHERE IDDocumento = '" & intIDDocumento & "' AND TipoMovimento = 'SCARICO'")
        cmbMagazzinoPrelievo.SelectedValue = intIDMagScarico_
        ' The loaded source becomes the one restored if the user later tries to change it.
        _intIDMagPrelievo = intIDMagScarico_
        FiltraRecord()
        Dim strSQL As String = "SELECT * FROM TabDocumenti WHERE IDDocumento = '" & intIDDocumento & "'"
        Dim schiere As New DataSet
        schiere = cl._DataSet(strSQL, "TabDocumenti")
        For f = 0 To (schiere.Tables(0).Rows.Count) - 1
            ' txtNumDoc gets only NumeroDocumento; the year goes into the "/year" box.
            txtNumDoc.Text = schiere.Tables(0).Rows(f)("NumeroDocumento")
            intAnnoDocumento = schiere.Tables(0).Rows(f)("AnnoDocumento")
            txtNumerazAnno.Text = Trim("/" & System.Convert.ToString(intAnnoDocumento))

            Dim strNumerazioneSec As String
            If schiere.Tables(0).Rows(f)("NumSec") Is System.DBNull.Value Then
                strNumerazioneSec = Nothing
            Else
                strNumerazioneSec = Trim(schiere.Tables(0).Rows(f)("NumSec"))
            End If

            cmbNr2.Text = strNumerazioneSec
            dteDataOperazione.Text = schiere.Tables(0).Rows(f)("DataDocumento")
            txtNote.Text = schiere.Tables(0).Rows(f)("NoteGeneriche")
            Dim SetOfData As DataSet = New DataSet()
            Dim strMySQL3 As String = "SELECT * FROM MovimentazioneArticoli WHERE IDDocumento = '" & intIDDocumento & "'"
            SetOfData = cl._DataSet(strMySQL3, "MovimentazioneArticoli")

            ' Each line was saved as an unloading and a loading movement, so only CARICO rows
            ' become lines and no line appears twice. SCARICO rows only update the source
            ' warehouse recorded on lines added after them.
            For e = 0 To (SetOfData.Tables(0).Rows.Count) - 1
                Dim intIDArt As Integer = SetOfData.Tables(0).Rows(e)("IDArticolo")
                Dim strTipoMOvim As String = SetOfData.Tables(0).Rows(e)("TipoMovimento").ToString
                If strTipoMOvim = "CARICO" Then
                    intIDMagCario_ = SetOfData.Tables(0).Rows(e)("IDMagazzino")
                ElseIf strTipoMOvim = "SCARICO" Then
                    intIDMagScarico_ = SetOfData.Tables(0).Rows(e)("IDMagazzino")
                End If
                Dim strCodArt As String = SetOfData.Tables(0).Rows(e)("CodiceArticolo").ToString
                Dim strDescrizione As String = SetOfData.Tables(0).Rows(e)("Descrizione").ToString
                ' The line quantity is the Caricato of the loading movement.
                Dim valQta As Decimal = SetOfData.Tables(0).Rows(e)("Caricato")
                Dim strNumSerialeLotto As String
                If SetOfData.Tables(0).Rows(e)("SerialeLotto") Is System.DBNull.Value Then
                    strNumSerialeLotto = ""
                Else
                    strNumSerialeLotto = SetOfData.Tables(0).Rows(e)("SerialeLotto").ToString
                End If
                Dim datdatadiScad As String
                If SetOfData.Tables(0).Rows(e)("Scadenza") Is System.DBNull.Value Then
                    datdatadiScad = Nothing
                Else
                    datdatadiScad = SetOfData.Tables(0).Rows(e)("Scadenza")
                End If

                Dim intIDTipologiaArt As Integer
                If SetOfData.Tables(0).Rows(e)("IDTipologiaArticolo") Is System.DBNull.Value Then
                    ' A missing type, size, colour or account value becomes 0.
                    intIDTipologiaArt = Nothing
                Else
                    intIDTipologiaArt = SetOfData.Tables(0).Rows(e)("IDTipologiaArticolo")
                End If
                Dim valPrezzoUnitario As Decimal = SetOfData.Tables(0).Rows(e)("PrezzoUnitario")
                Dim IntIDTaglia As Integer
                If SetOfData.Tables(0).Rows(e)("IDTaglia") Is System.DBNull.Value Then
                    IntIDTaglia = Nothing
                Else
                    IntIDTaglia = SetOfData.Tables(0).Rows(e)("IDTaglia")
                End If
                Dim IntIDColore As Integer
                If SetOfData.Tables(0).Rows(e)("IDColore") Is System.DBNull.Value Then
                    IntIDColore = Nothing
                Else
                    IntIDColore = SetOfData.Tables(0).Rows(e)("IDColore")
                End If
                Dim StrTaglia As String = SetOfData.Tables(0).Rows(e)("Taglia").ToString
                Dim StrColore As String = SetOfData.Tables(0).Rows(e)("Colore").ToString

                Dim IntIDTipoConto As Integer
                If SetOfData.Tables(0).Rows(e)("IDTipoConto") Is System.DBNull.Value Then
                    IntIDTipoConto = Nothing
                Else
                    IntIDTipoConto = SetOfData.Tables(0).Rows(e)("IDTipoConto")
                End If

                Dim intRigaSelez As Integer = 0
                intRigaSelez = dgMagazzinoDest.RowCount
                If strTipoMOvim = "CARICO" Then
                    dgMagazzinoDest.Rows.Add()
                    dgMagazzinoDest.Item("IDArticolo_2", intRigaSelez).Value = intIDArt
                    dgMagazzinoDest.Item("Descrizione_2", intRigaSelez).Value = strDescrizione
                    dgMagazzinoDest.Item("CodArt_2", intRigaSelez).Value = strCodArt
                    dgMagazzinoDest.Item("Qta_2", intRigaSelez).Value = valQta
                    dgMagazzinoDest.Item("IDMagPrelievo_2", intRigaSelez).Value = intIDMagScarico_
                    dgMagazzinoDest.Item("IDMagDestinazione_2", intRigaSelez).Value = intIDMagCario_
                    dgMagazzinoDest.Item("SerialeLotto_2", intRigaSelez).Value = strNumSerialeLotto
                    dgMagazzinoDest.Item("DataScadLotto_2", intRigaSelez).Value = datdatadiScad
                    dgMagazzinoDest.Item("IDTipologiaArt_2", intRigaSelez).Value = intIDTipologiaArt
                    dgMagazzinoDest.Item("IDTaglia_2", intRigaSelez).Value = IntIDTaglia
                    dgMagazzinoDest.Item("Taglia_2", intRigaSelez).Value = StrTaglia
                    dgMagazzinoDest.Item("IDColore_2", intRigaSelez).Value = IntIDColore
                    dgMagazzinoDest.Item("Colore_2", intRigaSelez).Value = StrColore
                    dgMagazzinoDest.Item("IDTipoConto_2", intRigaSelez).Value = IntIDTipoConto
                    ' The account text is always the fixed "Spostamento Merce", as on newly added
                    ' lines.
                    dgMagazzinoDest.Item("TipoLogiaConto_2", intRigaSelez).Value = "Spostamento Merce"
                    dgMagazzinoDest.Item("PrezzoUnitario_2", intRigaSelez).Value = valPrezzoUnitario
                End If
            Next
        Next
        ' Totals are computed once, after all lines are loaded.
        CalcoloTotaliInMagDest()

    End Sub
End Class
