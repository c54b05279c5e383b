Imports System
Imports System.Management
Imports System.IO.Ports
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Math
Imports ClosedXML.Excel
Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Factories
Imports Zen.Barcode
Imports Newtonsoft.Json
Imports Saraff.Twain

Imports Microsoft.Reporting
Imports Microsoft.Reporting.WinForms


Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every row of dgDettagli and adds up taxable amount, VAT, tax-inclusive amount and
    ''' quantities. It then applies the header discount percent and writes the results to the total
    ''' boxes. Last, it refreshes the points display and the payment balance. Cost, sold amount and
    ''' margin come only from rows with a nonzero IDTipoConto. It is rerun after a row is removed
    ''' and on F7.
    ''' </summary>
    Public Sub CalcoloTotali()

        Dim dblIVA As Decimal
        Dim dblImponibile As Decimal
        Dim dblIvato As Decimal
        Dim ImportoIvato As Decimal
        Dim ImportoNonIvato As Decimal
        Dim decTotImportoIvato As Decimal
        Dim decTotCosto, decTotRicavo, decTotImp As Decimal
        Dim decPercRicavo As Decimal
        Dim decAliqIva As Decimal
        Dim decImpIva As Decimal
        Dim decTotQta As Decimal
        Dim decQtaRiga As Decimal
        Dim decScontoTestata As Decimal
        Dim SingQtaTot As Single
        Dim SingQtaRiga As Single
        Dim intCodIVa As Integer
        Dim intTot As Integer
        Dim blnReso As Boolean
        Dim intIDTipoConto As Integer
        Dim SingImponibile, SingACosto As Decimal

        ImportoIvato = 0
        ImportoNonIvato = 0
        ' The header discount is a percent held as text in lblScontoTot, which FiltraDatiCliente
        ' fills from the customer's Sconto. An empty label means no discount.
        If Len2(lblScontoTot.Text) = 0 Then
            decScontoTestata = 0
        Else
            decScontoTestata = Convert.ToSingle(lblScontoTot.Text)

        End If

        For intTot = 0 To dgDettagli.RowCount - 1

            SingQtaRiga = dgDettagli.Item(nCol_Quantità, intTot).Value
            blnReso = dgDettagli.Item("Reso", intTot).Value
            'sommatoria IVA

            If IsDBNull(dgDettagli.Item(nCol_IDTipoConto, intTot).Value) = False Then
                intIDTipoConto = CInt(dgDettagli.Item(nCol_IDTipoConto, intTot).Value)
            Else
                intIDTipoConto = 0
            End If

            If IsDBNull(dgDettagli.Item(nCol_IDTipoConto, intTot).Value) = False Then
                intIDTipoConto = CInt(dgDettagli.Item(nCol_IDTipoConto, intTot).Value)
            Else
                intIDTipoConto = 0
            End If


            ' Rows whose account type is null or 0 are left out of cost, sold amount and margin.
            ' They still count toward taxable amount, VAT, the tax-inclusive sum and the
            ' quantities below.
            If Not intIDTipoConto = 0 Then

                If IsDBNull(dgDettagli.Item(nCol_prezzoAcquisto, intTot).Value) = False Then
                    SingACosto = CDec(dgDettagli.Item(nCol_prezzoAcquisto, intTot).Value)
                Else
                    SingACosto = 0
                End If

                Dim decQtaCosto As Decimal

                If IsDBNull(dgDettagli.Item("Quantità", intTot).Value) = False Then
                    decQtaCosto = CDec(dgDettagli.Item("Quantità", intTot).Value)
                Else
                    decQtaCosto = 0
                End If

                ' Row cost is purchase price times quantity, with a null in either taken as zero.
                ' For example, 2.50 × 4 adds 10.00.
                decTotCosto = decTotCosto + (SingACosto * decQtaCosto)

                decTotImp += dgDettagli.Item(nCol_TotImponibile, intTot).Value
            End If


            If IsDBNull(dgDettagli.Item("IDCodIva", intTot).Value) = False Then
                intCodIVa = CInt(dgDettagli.Item("IDCodIva", intTot).Value)
            Else
                intCodIVa = 0
            End If

            ' TotImponibile, ImportoIvato and Quantità are converted with no DBNull check, so
            ' every row is expected to hold a value in each.
            SingImponibile = CDec(dgDettagli.Item(nCol_TotImponibile, intTot).Value)

            decAliqIva = SQL_RicavaAliqIva(intCodIVa)

            ' Each row's VAT uses the rate of its own VAT code, so mixed rates add up correctly.
            ' For example, 100.00 taxable at rate 22 adds 22.00.
            decImpIva = (SingImponibile * decAliqIva) / 100

            decTotImportoIvato += dgDettagli.Item("ImportoIvato", intTot).Value

            decQtaRiga = CDec(dgDettagli.Item("Quantità", intTot).Value)

            dblImponibile += SingImponibile
            dblIVA += decImpIva
            decTotQta += decQtaRiga
            SingQtaTot += SingQtaRiga

        Next

        ' Margin is sold taxable minus cost. The percent is taken over the sold amount, and a zero
        ' sold amount gives 0% instead of dividing by zero. For example, sold 200 and cost 150
        ' give a margin of 50, which is 25%.
        decTotRicavo = decTotImp - decTotCosto


        If decTotImp <> 0 Then
            decPercRicavo = (decTotRicavo / decTotImp) * 100
        Else
            decPercRicavo = 0
        End If

        txtTotCosto.Text = FormatNumber(decTotCosto, SQL_intNumDecTotDoc)
        txtTotRicavo.Text = FormatNumber(decTotRicavo, SQL_intNumDecTotDoc)
        txtTotVenduto.Text = FormatNumber(decTotImp, SQL_intNumDecTotDoc)

        txtTotPercRIcavo.Text = FormatNumber(decPercRicavo, 2) & "%"

        ' The header discount cuts VAT and taxable by the same percent. For example, taxable 200
        ' and VAT 44 with a 10 discount become 180 and 39.60.
        If decScontoTestata = 0 Then
            dblIVA = dblIVA + ImportoIvato
            dblImponibile = dblImponibile + ImportoNonIvato
        Else

            dblIVA = dblIVA - (dblIVA * (decScontoTestata / 100)) + ImportoIvato
            dblImponibile = dblImponibile - (dblImponibile * (decScontoTestata / 100)) + ImportoNonIvato
        End If

        ' With net prices, FormatNumber rounds taxable and VAT to the document's decimals and the
        ' strings are read back into the Decimals. The gross total is then their sum, so the three
        ' shown figures add up exactly.
        If opzInsPrzIvato.Checked = False Then
            'VISUALIZZAZIONE TOTALE IMPONIBILE
            dblImponibile = FormatNumber(dblImponibile, SQL_intNumDecTotDoc)
            dblIVA = FormatNumber(dblIVA, SQL_intNumDecTotDoc)
            dblIvato = dblImponibile + dblIVA

            txtTotImponibile.Text = FormatNumber(dblImponibile, SQL_intNumDecTotDoc)
            txtTotIVA.Text = FormatNumber(dblIVA, SQL_intNumDecTotDoc)
            lblTotIvato.Text = FormatNumber(dblIvato, SQL_intNumDecTotDoc)
        Else

            ' With prices entered VAT-included, the gross total comes from the summed ImportoIvato
            ' cells less the header discount. The shown VAT is gross minus taxable, not the
            ' per-row VAT sum. For example, gross 122 with a 10 discount gives 109.80, and with
            ' taxable 90 the VAT shown is 19.80.
            dblIvato = decTotImportoIvato
            dblIvato = dblIvato - ((dblIvato * decScontoTestata) / 100) + ImportoIvato + ImportoNonIvato

            dblImponibile = FormatNumber(dblImponibile, SQL_intNumDecTotDoc)
            dblIVA = FormatNumber(dblIVA, SQL_intNumDecTotDoc)

            lblTotIvato.Text = FormatNumber(dblIvato, SQL_intNumDecTotDoc)

            txtTotImponibile.Text = FormatNumber(dblImponibile, SQL_intNumDecTotDoc)
            txtTotIVA.Text = FormatNumber(dblIvato - dblImponibile, SQL_intNumDecTotDoc)

        End If

        ' The quantity sum is shown twice: formatted with the quantity decimals in lblNumRighe,
        ' and as a raw Single in lblNumPezzi.
        lblNumRighe.Text = "Tot. Qtà: " & FormatNumber(decTotQta, SQL_intNumDecQta)
        lblNumPezzi.Text = SingQtaTot

        ' Points are redrawn only when fidelity cards are managed and a customer is loaded.
        If gestFidelityCard = True And intIDCliente <> 0 Then
            GetDisplayPuntiText()
        End If

        ' Called last, after every total has been written to the form.
        RicalcolaSaldoPagamenti()

    End Sub

    ''' <summary>
    ''' Returns True when the cell text is not a plain number. Any character other than a digit,
    ''' comma or point counts as an error, and so does more than one comma. For example, "12,50"
    ''' gives False, while "12a" and "1,2,3" give True. An empty string gives False.
    ''' </summary>
    Public Function VerificaCaratteriErratiInDatagrid(ByVal valoreCella As String) As Boolean
        Dim c As Char, Lettera As String = Nothing
        Dim ErrTot As Integer 'Serve a salvare il numero gli errori

        For lng As Integer = 0 To valoreCella.Length - 1
            c = valoreCella.Chars(lng)
            Lettera = c
            If Not Lettera = "," And Not Lettera = "." Then
                ' Char.IsNumber accepts any Unicode numeric character, not only 0 to 9.
                If Not Char.IsNumber(Lettera) Then
                    ErrTot = ErrTot + 1
                End If
            End If
        Next

        ' And binds tighter than Or here, so the test reduces to an empty-and-point case or a text
        ' that is exactly ",".
        If valoreCella.Length = 0 And valoreCella = "." Or valoreCella = "," Then
            ErrTot = ErrTot + 1
        End If

        If valoreCella.Length > 0 Then
            ' Points are not counted, so "1.000,50" passes while two commas do not.
            If ContaCarattereInStringa(valoreCella, ",") > 1 Then
                ErrTot = ErrTot + 1
            End If
        End If

        If ErrTot > 0 Then
            VerificaCaratteriErratiInDatagrid = True
        Else
            VerificaCaratteriErratiInDatagrid = False
        End If
    End Function

    ''' <summary>
    ''' The focus handlers show the active control in yellow and turn it back to white on leave.
    ''' </summary>
    Private Sub cmbListino_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cmbListino.GotFocus
        YellowColor(cmbListino)
    End Sub

    Private Sub cmbListino_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles cmbListino.LostFocus
        WhiteColor(cmbListino)
        ' Leaving the price list sends focus back to the barcode box, so scanning can go on at
        ' once.
        txtBarcode.Focus()
    End Sub

    Private Sub txtNumDoc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumDoc.GotFocus
        YellowColor(txtNumDoc)

    End Sub

    Private Sub txtNumDoc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumDoc.LostFocus
        ' txtNumDoc returns to GhostWhite directly instead of going through WhiteColor.
        txtNumDoc.BackColor = Color.GhostWhite
    End Sub

    Private Sub txtNoteGeneriche_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles txtNoteGeneriche.GotFocus
        YellowColor(txtNoteGeneriche)

    End Sub

    Private Sub txtNoteGeneriche_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles txtNoteGeneriche.LostFocus
        WhiteColor(txtNoteGeneriche)

    End Sub

    Private Sub cmbNotePieDiPagina_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmbNotePieDiPagina.GotFocus
        YellowColor(cmbNotePieDiPagina)
    End Sub

    Private Sub cmbNotePieDiPagina_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles cmbNotePieDiPagina.LostFocus
        WhiteColor(cmbNotePieDiPagina)
    End Sub
    Private Sub cmbPagamento_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmbPagamento.GotFocus
        YellowColor(cmbPagamento)
    End Sub

    Private Sub cmbPagamento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles cmbPagamento.LostFocus
        WhiteColor(cmbPagamento)
    End Sub

    ''' <summary>
    ''' Opens the customer list through AperturaForm.visElencoNominativiPerDoc, which reports the
    ''' chosen ID in intElementoSel. If nothing is chosen, the typed name is kept trimmed, or
    ''' cleared when blank. If a customer is chosen, it is loaded and its default payments are
    ''' inserted.
    ''' </summary>
    Private Sub btnClienti_Click(sender As System.Object, e As System.EventArgs) _
    Handles btnClienti.Click
        Try
            Dim strNomin As String
            ' Reset first so that a pick from an earlier call is not taken as a new one.
            intElementoSel = 0
            AperturaForm.visElencoNominativiPerDoc(Me, intTipoDocumento, 1)
            strNomin = Trim(txtCliente.Text)

            ' For an Integer, Nothing is 0, so both tests mean that no customer was picked.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strNomin) = 0 Then
                    txtCliente.Text = Nothing
                Else
                    txtCliente.Text = strNomin
                End If
            Else
                ' Cleared before loading because FiltraDatiCliente sets the flag only when
                ' fidelity management is on. A customer loaded with it off must not keep the
                ' previous card state.
                tesseraFidelityAttiva = False
                FiltraDatiCliente(intElementoSel)
                InserisciPagamentiPredefinitiAutom()
                intIDCliente = intElementoSel
            End If

            txtBarcode.Focus()

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the customer with the given ID from SQL_DSAnagrafica and copies it into the form. This
    ''' covers name, card code, price list, payment mode and bank, header discount, subject and
    ''' contact type, and destination fields. One row is expected. With several rows the last one
    ''' wins, and with none only the ID, the blank card code and the zero points text are set.
    ''' </summary>
    Public Sub FiltraDatiCliente(ByVal intIDCl As Integer)
        Dim strRagSoc As String 'Serve a salvare la ragione sociale del Cliente
        Dim intCodIVa As Integer  'Serve a salvare il codice iva del cliente
        Dim intListino As Integer 'Serve a salvare il listino utilizzato dal Cliente
        Dim intModalitaPag As Integer 'Serve a salvare la modalità di pag. utilizzata dal Cliente
        Dim intSelRec As Integer 'Serve a salvare il record in cui si trova l'utente
        Dim ds As DataSet

        intIDCliente = intIDCl
        ds = SQL_DSAnagrafica(" AND IDAnagrafica = '" & intIDCliente & "'")

        txtIDCliente.Text = intIDCliente

        txtCodTesseraPunti.Text = Nothing

        ' Points text goes back to zero before loading, so the previous customer's points are not
        ' left on screen.
        txtDisplayPunti.Text = "Tot. Punti accumulati: 0    (Preced: 0 + Correnti: 0)"

        For intSelRec = 0 To ds.Tables(0).Rows.Count - 1

            If gestFidelityCard = True Then
                ' An empty card code marks the card inactive, which later stops
                ' GetDisplayPuntiText from running for this customer.
                If Len2(ds.Tables(0).Rows(intSelRec)("CodTesseraPunti")) = 0 Then
                    txtCodTesseraPunti.Text = ""
                    tesseraFidelityAttiva = False

                Else
                    txtCodTesseraPunti.Text = Trim(ds.Tables(0).Rows(intSelRec)("CodTesseraPunti"))
                    tesseraFidelityAttiva = True

                End If
            End If

            If ds.Tables(0).Rows(intSelRec)("DescrizioneNominativo") Is System.DBNull.Value Then
                strRagSoc = ""
            Else
                strRagSoc = Trim(ds.Tables(0).Rows(intSelRec)("DescrizioneNominativo"))
            End If

            txtCliente.Text = Trim(strRagSoc)

            If Not ds.Tables(0).Rows(intSelRec)("IDCodiceIVA") Is System.DBNull.Value Then
                intCodIVa = CInt(ds.Tables(0).Rows(intSelRec)("IDCodiceIVA"))
            End If

            ' A null or 0 price list falls back to list 1.
            If ds.Tables(0).Rows(intSelRec)("Listino") Is System.DBNull.Value OrElse ds.Tables(0).Rows(intSelRec)("Listino") = 0 Then
                intListino = 1
            Else
                intListino = CInt(ds.Tables(0).Rows(intSelRec)("Listino"))

            End If

            cmbListino.SelectedValue = intListino

            ' With no payment mode on the customer, the modes flagged Predefinito are read. Each
            ' one overwrites the combo, so the last default row wins. If there is no such row, the
            ' mode stays 0.
            If ds.Tables(0).Rows(intSelRec)("IDModPagamento") Is System.DBNull.Value OrElse ds.Tables(0).Rows(intSelRec)("IDModPagamento") = 0 Then
                intModalitaPag = 0
                Dim dsModPag As DataSet
                Dim intRowModPag As Integer
                Dim bitPredefinito As Boolean
                bitPredefinito = True
                dsModPag = SQL_DSTabModalitaPagamento(" WHERE Predefinito = '" & bitPredefinito & "'")

                For intRowModPag = 0 To dsModPag.Tables(0).Rows.Count - 1
                    If IsDBNull(dsModPag.Tables(0).Rows(intRowModPag)("IDModPagamento")) Then
                        intModalitaPag = 0
                    Else
                        intModalitaPag = CInt(dsModPag.Tables(0).Rows(intRowModPag)("IDModPagamento"))
                    End If

                    cmbPagamento.SelectedValue = intModalitaPag
                Next

                dsModPag = Nothing
            Else
                intModalitaPag = ds.Tables(0).Rows(intSelRec)("IDModPagamento")
                cmbPagamento.SelectedValue = intModalitaPag

            End If

            ' The bank follows whichever payment mode ended up chosen, including 0.
            SelezionaBancaAssociataModalità(intModalitaPag)

            ' Sconto goes straight into lblScontoTot, which CalcoloTotali reads as the header
            ' discount percent.
            lblScontoTot.Text = FormatNumber(ds.Tables(0).Rows(intSelRec)("Sconto"), SQL_intNumDecTotDoc)

            ' From here on, columns are assigned with no DBNull check, so the record is expected
            ' to hold a value in each.
            txtIDTipologiaSoggetto.Text = ds.Tables(0).Rows(intSelRec)("IDTipologia")

            txtTipoContatto.Text = ds.Tables(0).Rows(intSelRec)("TipoContatto")

            txtRagSoc_D.Text = strRagSoc

            txtIndirizzo_D.Text = ds.Tables(0).Rows(intSelRec)("Indirizzo")
            txtCittà_D.Text = ds.Tables(0).Rows(intSelRec)("Città")
            txtProvincia_D.Text = ds.Tables(0).Rows(intSelRec)("Provincia")
            txtCap_D.Text = ds.Tables(0).Rows(intSelRec)("Cap")
            cmbNazione_D.Text = ds.Tables(0).Rows(intSelRec)("Nazione")
            txtPIVA_D.Text = ds.Tables(0).Rows(intSelRec)("Piva")
            txtCF_D.Text = ds.Tables(0).Rows(intSelRec)("CodiceFiscale")

            Dim intIDDestinazionePred As Integer

            intIDDestinazionePred = CInt(ds.Tables(0).Rows(intSelRec)("IDDestinazionePred"))

        Next

        If gestFidelityCard = True And tesseraFidelityAttiva = True Then
            GetDisplayPuntiText()
        End If

    End Sub


    Private Sub del_noteFattV_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles del_noteFattV.LinkClicked
        ' Clearing a note field hands focus back to the barcode box.
        txtNoteGeneriche.Clear()
        txtBarcode.Focus()
    End Sub

    Private Sub del_piePagFattv_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles del_piePagFattv.LinkClicked
        cmbNotePieDiPagina.Clear()
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Asks for confirmation before a new document replaces one being registered that still has
    ''' rows. Answering No leaves the current document untouched. In every other case NuovoDocumento
    ''' runs directly.
    ''' </summary>
    Private Sub btnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnNuovo.Click
        txtBarcode.Focus()

        If Registra = True Then
            If dgDettagli.Rows.Count > 0 Then
                If MessageBox.Show("Attenzione documento non salvato! Vuoi annullare il documento in corso?", My.Application.Info.Title, _
MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    NuovoDocumento()

                Else
                    Exit Sub
                End If
            Else
                NuovoDocumento()
            End If
        Else
            NuovoDocumento()
        End If


        txtBarcode.Focus()

    End Sub

    Public Sub SelezionaRigaInserita(ByVal intIDIndice As Integer)

        ' Highlights the given row through its description cell and also marks the grid's current
        ' row as selected.
        dgDettagli.Item(nCol_Descrizione, intIDIndice).Selected = True
        dgDettagli.CurrentRow.Selected = True

    End Sub

    ''' <summary>
    ''' Opens the article picker in return mode. bitArticoloReso is True only while visArtInSelArt
    ''' runs, so articles added during that call see it set.
    ''' </summary>
    Private Sub btnResoArticoli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnResoArticoli.Click


        Dim intIDListino As Integer
        Dim IDCliente As Integer

        txtBarcode.Focus()
        ' Emptied so that AggiornaDataGrid starts from no earlier multiple selection.
        CollectionArtInDoc.Clear()

        intIDListino = Convert.ToInt32(cmbListino.SelectedValue)
        bitArticoloReso = True
        MessageBoxAutoClose.Show("Selezionare dalla lista articoli il prodotto reso dal Cliente", "Attenzione")

        If Len2(txtIDCliente.Text) = 0 Then
            ' With no customer on screen, 0 is passed as the customer ID.
            IDCliente = Nothing
        Else
            IDCliente = Convert.ToInt32(txtIDCliente.Text)
        End If

        AperturaForm.visArtInSelArt(Me, intTipoDocumento, opzInsPrzIvato.Checked, intIDListino, Nothing, Nothing, IDCliente)
        bitArticoloReso = False

        txtBarcode.Focus()

    End Sub

    Private Sub btnArticoli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArticoli.Click
        InserisciArticoli()
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Same path as the return button but without the return flag. The price list, the VAT-included
    ''' option and the customer ID from txtIDCliente are passed to the picker.
    ''' </summary>
    Sub InserisciArticoli()

        Dim intIDCliente As Integer

        CollectionArtInDoc.Clear()
        Dim intIDListino As Integer

        intIDListino = Convert.ToInt32(cmbListino.SelectedValue)

        If Len2(txtIDCliente.Text) = 0 Then
            intIDCliente = Nothing
        Else
            intIDCliente = Convert.ToInt32(txtIDCliente.Text)
        End If

        AperturaForm.visArtInSelArt(Me, intTipoDocumento, opzInsPrzIvato.Checked, intIDListino, Nothing, Nothing, intIDCliente)
    End Sub


    Sub InsArticoloSelezionato(ByVal QtaInsArticolo As Single, ByVal intIDMag As Integer, ByVal intIDArt As Integer)

        ' Stored in the form-level intIDArticolo before VerificaTipologiaArt is called. An ID of 0
        ' adds nothing.
        intIDArticolo = intIDArt

        If Not (intIDArticolo = Nothing Or intIDArticolo = 0) Then
            VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' With an empty CollectionArtInDoc, only intIDArt is added. Otherwise intIDArt is ignored and
    ''' every ID in the collection is added with the same quantity and warehouse, so intIDArticolo
    ''' ends up holding the last one.
    ''' </summary>
    Sub AggiornaDataGrid(ByVal QtaInsArticolo As Single, ByVal intIDMag As Integer, ByVal intIDArt As Integer)

        intIDArticolo = intIDArt

        If Not (intIDArticolo = Nothing Or intIDArticolo = 0) Then

            If CollectionArtInDoc.Count = 0 Then
                VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo, False, Nothing)
            Else
                Dim ob As Object

                For Each ob In CollectionArtInDoc
                    intIDArticolo = CInt(ob)
                    VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo, False, Nothing)
                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' Removes the row that holds the current cell and recalculates the totals. An empty grid does
    ''' nothing, since RowCount = Nothing means RowCount = 0.
    ''' </summary>
    Public Sub EliminaRiga()

        Dim intNumRigaSelezionata As Integer  'Serve a salvare il numero della riga selezionata

        If dgDettagli.RowCount = Nothing Then

        Else

            If dgDettagli.CurrentCell Is Nothing Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
            Else
                intNumRigaSelezionata = dgDettagli.CurrentCell.RowIndex
                dgDettagli.Item(nCol_Descrizione, intNumRigaSelezionata).Selected = True
                dgDettagli.CurrentRow.Selected = True

                If dgDettagli.CurrentRow.Selected = False Then
                    MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Else

                    dgDettagli.Rows.RemoveAt(intNumRigaSelezionata)

                    ' Removing the last row also clears the payment instalments.
                    If dgDettagli.RowCount = 0 Then
                        dgRatePagamenti.Rows.Clear()
                        CalcoloTotali()
                    Else

                        If dgRatePagamenti.RowCount = Nothing Then

                        Else

                            ' Totals are recalculated before InserisciRateInCollection, so that
                            ' instalments are rebuilt from the reduced totals. This only happens
                            ' while registering and only when instalments already exist.
                            CalcoloTotali()

                            If Registra = True Then
                                InserisciRateInCollection(False, False)
                            End If
                        End If

                        CalcoloTotali()

                    End If

                End If

            End If

        End If

    End Sub

    Private Sub LinkAnnulla_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            ' Forgets the chosen customer and empties its fields.
            intIDCliente = Nothing
            txtCliente.Text = Nothing
            PulisciCampiCliente()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the ID, the name and intIDCliente are reset. Price list, payment mode, discount and
    ''' card fields set by FiltraDatiCliente stay as they were.
    ''' </summary>
    Public Sub PulisciCampiCliente()

        txtIDCliente.Text = Nothing
        txtCliente.Text = Nothing
        intIDCliente = Nothing

    End Sub

    Private Sub btnInsManuale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnInsManuale.Click

        Dim int_txtIDCliente As Integer
        Dim IDFattura As Integer
        ' VerificaInserimentoCliente runs before the conversion, and txtIDCliente is expected to
        ' hold a number by the time Convert.ToInt32 reads it.
        VerificaInserimentoCliente(txtIDCliente.Text)

        int_txtIDCliente = Convert.ToInt32(txtIDCliente.Text)

        If Len2(txtIDFattura.Text) = 0 Then
            IDFattura = Nothing
        Else
            IDFattura = Convert.ToInt32(txtIDFattura.Text)
        End If

        ' The document year passed to the free-entry form comes from the date in DataDoc, not from
        ' the current date.
        DataDocumento = CDate(DataDoc.Text)

        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

        AperturaForm.InsLiberoArticoli(Me, IDFattura, intTipoDocumento, "Ricavo", int_txtIDCliente, intAnnoDocumento) 'Apre la form affinche venga inserito un articolo generico

        txtBarcode.Focus()

    End Sub

    ''' <summary>
    ''' Runs only when personalised barcode reading is on, and only for barcodes longer than 8
    ''' characters. The result is set by whether the first eight characters equal one of the two
    ''' prefixes. For example, a 13-character code starting "20000020" gives True, while a code of 8
    ''' characters or fewer gives False.
    ''' </summary>
    Public Function VerBarcodeRepartoSalumeria(ByVal strBarcode As String) As Boolean
        Dim IdentLungBarcode As Integer
        Dim codIniziale As String
        Dim resSalume As Boolean

        If _VerAttivazLetturaBarcodePersonRep() = True Then

            IdentLungBarcode = Convert.ToInt32(strBarcode.Length)

            If IdentLungBarcode > 8 Then

                codIniziale = strBarcode.Substring(0, 8)

                If IdentLungBarcode = 13 Then
                    resSalume = True
                Else
                    resSalume = False
                End If

                If codIniziale = "20000020" Or codIniziale = "21000470" Then
                    resSalume = True
                Else
                    resSalume = False
                End If
                VerBarcodeRepartoSalumeria = resSalume
            Else
                VerBarcodeRepartoSalumeria = False
            End If
        Else
            VerBarcodeRepartoSalumeria = False
        End If

    End Function

    Private Sub txtBarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles txtBarcode.GotFocus
        YellowColor(txtBarcode)
    End Sub

    Private Sub txtBarcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles txtBarcode.LostFocus
        WhiteColor(txtBarcode)
    End Sub

    ''' <summary>
    ''' Function-key shortcuts work only when checkClienteLibero is unchecked and neither the
    ''' customer-data tab nor the notes tab is shown, so typing on those tabs is not taken over.
    ''' Cancel and Delete empty the barcode box, and Up and Down move through _up and _down.
    ''' </summary>
    Private Sub VBTouch_ScreenKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles Me.KeyDown
        Dim nomeTab As String
        If checkClienteLibero.Checked = False Then

            nomeTab = TabConfigurazione.SelectedTab.Name

            If nomeTab <> "TabPageDatiCliente" Then
                If nomeTab <> "TabPageNoteDoc" Then

                    Select Case e.KeyCode
                        Case Keys.F1
                            btnUltimaVendita.PerformClick()

                        Case Keys.F2
                            btnNuovo.PerformClick()

                        Case Keys.F3
                            btnRegistra.PerformClick()

                        Case Keys.F4
                            btnVenditeSospese.PerformClick()

                        Case Keys.F5 And Not _VisStatoCheckBox("chkDisattivaTastiRapidi", "VBTouch_Screen")
                            btnSubtotaleScontrino.PerformClick()

                        Case Keys.F6

                        Case Keys.F7
                            CalcoloTotali()

                        Case Keys.Cancel
                            txtBarcode.Text = Nothing

                        Case Keys.Delete
                            txtBarcode.Text = Nothing

                        Case Keys.F8
                            AnnotaArt()

                        Case Keys.Space

                        Case Keys.Up
                            _up()

                        Case Keys.Down
                            _down()

                    End Select
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Enter starts an article lookup on the typed code. Enter is handled even when
    ''' checkClienteLibero is checked, while other keys are handled only when it is unchecked. The
    ''' same two tabs are excluded as in the KeyDown handler.
    ''' </summary>
    Private Sub VBTouch_Screen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles Me.KeyPress
        Dim nomeTab As String
        Dim key As Short        'serve a salvare il codice del carattere battuto

        key = Asc(e.KeyChar)
        Dim strNomeControlloIniziale As String
        If key = 13 OrElse Not checkClienteLibero.Checked = True Then
            nomeTab = TabConfigurazione.SelectedTab.Name
            If nomeTab <> "TabPageDatiCliente" Then

                If nomeTab <> "TabPageNoteDoc" Then

                    ' Keys below "0" (48) other than Enter (13) and Backspace (8) are set to 0,
                    ' and so are keys above "z" (122).
                    If key < 48 And Not (key = 13) And Not (key = 8) Then key = 0
                    If key > 122 Then key = 0

                    strNomeControlloIniziale = e.KeyChar

                    If key = 13 Then

                        ' The code is tried as a barcode first and then as an article code, so a
                        ' value that matches both is resolved as a barcode. After a hit the box is
                        ' emptied and refocused for the next scan.
                        If FindCodeBar() = True Then
                            txtBarcode.Text = Nothing
                            txtBarcode.Focus()
                            Return
                        ElseIf FindCodeArt() = True Then
                            txtBarcode.Text = Nothing
                            txtBarcode.Focus()
                            Return
                        Else
                            txtDisplayDescr.Text = "ARTICOLO NON TROVATO!"
                        End If
                    End If
                End If
            End If

        End If

    End Sub


End Class
