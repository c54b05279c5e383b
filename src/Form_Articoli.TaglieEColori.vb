Imports System.Drawing.Printing


Imports ClosedXML.Excel
Imports System

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------------------------------
    Public Sub VisualizzaFormDlg()
        ' Builds and shows the item search popup placed at the screen coordinates of txtRicerca.
        ' It is as wide as that box and 300 pixels tall, with the typed text copied in and the
        ' caret after its last character, so typing simply continues.
        Dim strRc As String
        Dim dimX As String
        Dim dimY As String
        Dim LarghTextBox As Integer
        Dim dlg As dlgArticoli

        strRc = Trim(lblRicerca.Text)

        dimX = Recuperacoordinate_Oggetto(txtRicerca, "X")
        dimY = Recuperacoordinate_Oggetto(txtRicerca, "Y")
        LarghTextBox = txtRicerca.Width
        dlg = New dlgArticoli
        dlg.Owner = Me
        ' Recuperacoordinate_Oggetto returns the coordinates as strings. They are converted
        ' implicitly to Integer when the Point is built.
        dlg.Location = New Point(dimX, dimY)
        dlg.ClientSize = New Size(LarghTextBox, 300)
        dlg.txtCercaXDescr.Text = Trim(txtRicerca.Text)
        dlg.txtCercaXDescr.SelectionStart = dlg.txtCercaXDescr.Text.Length
        ' Visualizza receives this form, the trimmed search text and the label caption. The popup
        ' is then shown modeless with Show, so this method returns at once and the popup stays
        ' open until something closes it, such as the Move handler below.
        dlg.Visualizza(Me, 0, 1, Trim(txtRicerca.Text), lblRicerca.Text)
        dlg.Show()

    End Sub

    '-------------------------------------------------------------------------
    Private Sub Form_Articoli_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' The popup was placed at fixed coordinates, so any move of this form closes it by name
        ' rather than leaving it away from the search box.
        ChiusuraForm_PerNome("dlgArticoli")
    End Sub

    ''' <summary>
    ''' Public entry point that lets other code close the search popup, with the same effect as
    ''' moving the form.
    ''' </summary>
    Public Sub ChiusuraForm_dlgArticoli()
        ChiusuraForm_PerNome("dlgArticoli")
    End Sub


    ''' <summary>
    ''' Opens the service list through visElencoServizi with the date read from dteDataOdierna. It
    ''' then enables btnAggCostoProdFinale only when dgElementiArtAss has rows afterwards, so the
    ''' cost update cannot start on an empty component list.
    ''' </summary>
    Private Sub btnInsServizi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsServizi.Click
        Dim dataDoc As Date


        ' The date picker text is converted implicitly to Date; a text that is not a valid date
        ' raises an exception here.
        dataDoc = dteDataOdierna.Text
        visElencoServizi(Me, 0, 0, "Ricavo", Me.Name, dataDoc)
        If dgElementiArtAss.RowCount > 0 Then
            btnAggCostoProdFinale.Enabled = True
        Else
            btnAggCostoProdFinale.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the component total from txtTotImportoNC into the purchase price fields. It is stored
    ''' with 4 decimals in txtPrzAcq4Dec, with SQL_intNumDecPrz decimals in txtPrezzoAcquisto, and
    ''' VAT-inclusive through CalcoloIVA with the selected VAT code; the price lists in the grid are
    ''' then refreshed. Answering No changes nothing.
    ''' </summary>
    Private Sub btnAggCostoProdFinale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggCostoProdFinale.Click
        Dim rispostaMsg As String
        Dim PrzAcq4Dec As Decimal
        Dim PrzAcq2Dec As Decimal
        Dim PrzAcqIvato As Decimal
        Dim CodIva As Integer

        ' With no components there is no total to copy, so the method leaves before asking for
        ' confirmation.
        If dgElementiArtAss.RowCount = 0 Then
            Exit Sub
        End If

        rispostaMsg = MessageBox.Show("Hai scelto di aggiornare il costo del prodotto finale. " & vbCrLf &
                                      "Confermi l'operazione?", "Messaggio di conferma", MessageBoxButtons.YesNo)

        If rispostaMsg = vbYes Then
            If VerificaLunghezzaNulla.Len2(txtTotImportoNC.Text) = 0 Then
                PrzAcq4Dec = 0
            Else
                ' Implicit text-to-Decimal conversion, which follows the current culture's number
                ' format; an empty box has already been mapped to 0.
                PrzAcq4Dec = txtTotImportoNC.Text
            End If
            CodIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
            txtPrzAcq4Dec.Text = FormatNumber(PrzAcq4Dec, 4)
            txtPrezzoAcquisto.Text = FormatNumber(PrzAcq4Dec, SQL_intNumDecPrz)
            ' VAT is computed from the 4-decimal text, not from the rounded display value. For
            ' example, a base of 10.1234 with SQL_intNumDecPrz = 2 shows 10.12, but VAT is applied
            ' to 10.1234 before the result is rounded for display.
            PrzAcqIvato = CalcoloIVA(txtPrzAcq4Dec.Text, CodIva)
            txtPrzAcquistoIvato.Text = FormatNumber(PrzAcqIvato, SQL_intNumDecPrz)
            AggiornaListiniDaModificaPrzBaseInDatagrid()
            MessageBoxAutoClose.Show("Prezzo aggiornato!", "Attenzione")
        ElseIf rispostaMsg = vbNo Then
        End If

    End Sub

    ''' <summary>
    ''' Prints the production bill of materials. It first stores the grid's components in
    ''' ARTICOLI_PROD and reloads the grid from the database, then queries the bill for the quantity
    ''' to produce and reads the totals from the summary boxes. It adds the shortage total from
    ''' Calc_ValTotQtaDaOrdinare and passes everything to Form_StampaDistinta, shown modally.
    ''' </summary>
    Private Sub btnStampaDistinta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampaDistinta.Click
        Dim sql As String
        Dim QtaDaProdurre As Integer

        Dim TotImportoNC As Decimal
        Dim TotImportoProduzione As Decimal
        Dim TotValComplessivoProduzione As Decimal
        Dim ValQtaDaProd As Single
        Dim TotQtaRichiesta As Single
        Dim TotQtaDisp As Single

        If dgElementiArtAss.RowCount = 0 Then
            MessageBoxAutoClose.Show("Nessun elemento inserito!", "Attenzione")
            Exit Sub
        End If

        ' The item must already have an ID, because its components are stored under that ID.
        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare prima l'Articolo!", "Attenzione")
            Exit Sub
        Else
            ' intIDArticolo is form-wide state that the size, colour and lot methods below also
            ' read; it is refreshed here from the textbox.
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
        End If

        ' An empty quantity to produce cancels printing silently, without a message.
        If VerificaLunghezzaNulla.Len2(txtQtaDaProdurre.Text) = 0 Then
            Exit Sub
        End If

        ' CInt rounds to the nearest even integer on halves: 2.5 becomes 2 and 3.5 becomes 4.
        QtaDaProdurre = CInt(txtQtaDaProdurre.Text)

        ' Both branches end by saving and reloading. The Else branch first deletes the existing
        ' ARTICOLI_PROD rows for this item, so saving again replaces them instead of adding
        ' duplicates.
        If SQL_VerifEsistIDArtInARTICOLI_PROD(intIDArticolo) = False Then
            RegistraElementiProdAssemblato(intIDArticolo)
            ' The grid is cleared and refilled from the database, so it matches exactly what was
            ' saved and what the report query reads.
            dgElementiArtAss.Rows.Clear()
            FiltraArtAssemblXIDArticolo(intIDArticolo)
        Else
            SQL_EliminaInArticolo_Prod(intIDArticolo)
            RegistraElementiProdAssemblato(intIDArticolo)
            dgElementiArtAss.Rows.Clear()
            FiltraArtAssemblXIDArticolo(intIDArticolo)
        End If

        Dim dsd As New DataSet
        ' The report data comes from the stored rows filtered by this item's ID, not from the
        ' grid, and the query receives the quantity to produce.
        dsd = SQL_DistintaProduzione("WHERE ARTICOLI_PROD.IDArticolo = " & intIDArticolo, Nothing, QtaDaProdurre)

        'Ricavo valore complessivo produzione


        If VerificaLunghezzaNulla.Len2(txtTotCostiArticoliProduzione.Text) = 0 Then
            ' Each empty total box counts as zero instead of failing the conversion.
            ' TotImportoProduzione comes from the articles cost box and
            ' TotValComplessivoProduzione from the additional costs box, and they are passed to
            ' the report in that order.
            TotImportoProduzione = 0
        Else
            TotImportoProduzione = CDec(txtTotCostiArticoliProduzione.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtTotCostiAggiuntiviProduzione.Text) = 0 Then
            TotValComplessivoProduzione = 0
        Else
            TotValComplessivoProduzione = CDec(txtTotCostiAggiuntiviProduzione.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtTotImportoNC.Text) = 0 Then
            TotImportoNC = 0
        Else
            TotImportoNC = CDec(txtTotImportoNC.Text)
        End If


        If VerificaLunghezzaNulla.Len2(txtTotQtaRichiesta.Text) = 0 Then
            TotQtaRichiesta = 0
        Else
            ' Text-to-Single conversion is implicit here, unlike the CDec calls used for the money
            ' totals above.
            TotQtaRichiesta = txtTotQtaRichiesta.Text
        End If

        If VerificaLunghezzaNulla.Len2(txtTotQtaDisp.Text) = 0 Then
            TotQtaDisp = 0
        Else
            TotQtaDisp = txtTotQtaDisp.Text
        End If

        ' The shortage total is computed from the grid just reloaded, so it reflects the saved
        ' components.
        ValQtaDaProd = Calc_ValTotQtaDaOrdinare()

        Dim frmStampaDistinta As New Form_StampaDistinta
        frmStampaDistinta.StampaDistintaProduzione(dsd, intIDArticolo, Trim(txtDescrizione.Text), QtaDaProdurre,
                                                   TotValComplessivoProduzione, TotImportoProduzione,
                                                   TotImportoNC,
                                                   ValQtaDaProd, TotQtaDisp, TotQtaRichiesta)
        ' Shown modally, so the click handler ends only when the print form closes.
        frmStampaDistinta.ShowDialog()


    End Sub


    ''' <summary>
    ''' Sums, over all component rows, the quantity still to order. For each row, the per-unit
    ''' Quantità times the quantity to produce is compared with QtaDisponibile, and only a shortfall
    ''' is added. For example, Quantità 2, QtaDaProdurre 5 and QtaDisponibile 7 give 10 required and
    ''' 3 to order, while a row with 12 available adds nothing.
    ''' </summary>
    Public Function Calc_ValTotQtaDaOrdinare() As Single
        Dim QtaCompDispInCella As Single
        ' Assigning Nothing to a Single gives 0, so the running total starts at zero.
        Dim QtaCompRichInCella As Single = Nothing
        Dim IDArt As Integer
        Dim i As Integer = 0
        Dim QtaDaProdurre As Integer
        Dim QtaDaOrdinare As Single
        Dim ValQtaDaOrdinare As Single = Nothing

        If VerificaLunghezzaNulla.Len2(txtQtaDaProdurre.Text) = 0 Then
            QtaDaProdurre = 0
        Else
            ' Same CInt rounding as in the print routine; an empty box counts as 0, which makes
            ' every requirement zero.
            QtaDaProdurre = CInt(txtQtaDaProdurre.Text)
        End If

        For i = 0 To dgElementiArtAss.RowCount - 1
            IDArt = F_ValCella(dgElementiArtAss, "IDArtProd", i)
            If VerificaLunghezzaNulla.Len2(F_ValCella(dgElementiArtAss, "Quantità", i)) = 0 Then
                QtaCompRichInCella = 0
            Else
                QtaCompRichInCella = Convert.ToSingle(F_ValCella(dgElementiArtAss, "Quantità", i))
            End If

            ' The grid quantity is per finished unit, so multiplying gives the total needed for
            ' the whole batch.
            QtaCompRichInCella = QtaCompRichInCella * QtaDaProdurre

            If VerificaLunghezzaNulla.Len2(F_ValCella(dgElementiArtAss, "QtaDisponibile", i)) = 0 Then
                QtaCompDispInCella = 0
            Else
                QtaCompDispInCella = Convert.ToSingle(F_ValCella(dgElementiArtAss, "QtaDisponibile", i))
            End If

            ' For an Integer, Nothing is 0, so rows without a component ID, such as blank rows,
            ' are skipped.
            If IDArt <> Nothing Then
                ' A surplus on one component never offsets a shortage on another, because only
                ' positive differences are added.
                If QtaCompDispInCella < QtaCompRichInCella Then
                    QtaDaOrdinare = QtaCompRichInCella - QtaCompDispInCella
                    ValQtaDaOrdinare = ValQtaDaOrdinare + QtaDaOrdinare
                End If
            End If
        Next i

        Return ValQtaDaOrdinare

    End Function


    ''' <summary>
    ''' Opens modally the lot and serial management for this assembled item's components, and does
    ''' nothing while the item has no ID. The form receives intIDArticolo as the assembled item, is
    ''' initialised, and is filtered with False so that all components are listed, not only those
    ''' with lots.
    ''' </summary>
    Private Sub btnMovimSerialiLotti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovimSerialiLotti.Click
        Dim frmGestLotti As FormInsLottiSerialiArtAssembl
        Dim FiltraSoloArtConLotti As Boolean

        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then Exit Sub
        Dim IDArt As Integer = CInt(txtIDArticolo.Text)


        frmGestLotti = New FormInsLottiSerialiArtAssembl
        frmGestLotti.Text = "Componenti con seriali dell'articolo: " & txtDescrizione.Text
        frmGestLotti.idassemblato = intIDArticolo
        frmGestLotti.txtIDArticolo.Text = intIDArticolo

        frmGestLotti.inizializza(True)

        FiltraSoloArtConLotti = False
        frmGestLotti.FiltraRecord(FiltraSoloArtConLotti)


        frmGestLotti.ShowDialog()

    End Sub


    ''' <summary>
    ''' Opens the size-type management through visTaglie and reloads the combo. If intElementoSel
    ''' was set to a non-zero ID during the call, that entry is selected; otherwise the previous
    ''' text is restored, because reloading the list may lose it. The choice is then applied to the
    ''' item, and any exception is swallowed silently.
    ''' </summary>
    Private Sub btnTipoDiTaglia_Click(sender As Object, e As EventArgs) Handles btnTipoDiTaglia.Click
        Try
            ' Reset before the dialog, so that only a value set during this call selects an entry.
            intElementoSel = 0
            Dim TipTaglNow As String
            TipTaglNow = cmbTipoDiTaglia.Text
            visTaglie(Me)
            PopolaCmbTipoTaglie()
            ' For an Integer, comparing with Nothing is the same test as comparing with 0, so both
            ' parts check for zero.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If VerificaLunghezzaNulla.Len2(TipTaglNow) = 0 Then
                    cmbTipoDiTaglia.Text = Nothing
                Else
                    cmbTipoDiTaglia.Text = TipTaglNow
                End If
            Else
                cmbTipoDiTaglia.SelectedValue = intElementoSel
            End If
            ' Runs in both branches, so the stored size type and the variant grid follow whatever
            ' the combo now shows.
            AggiornaTipoTaglieSelezionata()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbTipoDiTaglia_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipoDiTaglia.SelectionChangeCommitted
        AggiornaTipoTaglieSelezionata()
    End Sub


    ''' <summary>
    ''' Saves the combo's size type on the item and refreshes the variant grid; saving happens only
    ''' when Registra is False. A stored IDTaglia of 0 is overwritten directly. A different non-zero
    ''' value is replaced directly when no movements use the old type, and only after confirmation
    ''' when some do. Declining puts the combo back to the stored value and returns without
    ''' refreshing the grid.
    ''' </summary>
    Public Sub AggiornaTipoTaglieSelezionata()
        Dim IdNumTagliaDaCmb As Integer
        Dim IdNumTagliaInTabella As Integer
        Dim IDTipoArtNow As Integer
        IdNumTagliaDaCmb = Convert.ToInt32(cmbTipoDiTaglia.SelectedValue)
        IDTipoArtNow = _RicavaIDTipologiart()
        If Registra = False Then

            IdNumTagliaInTabella = cl._sqlScalar_int("SELECT IDTaglia FROM ARTICOLI WHERE IDArticolo=" & intIDArticolo, Nothing)

            If IdNumTagliaInTabella = 0 Then  'Va aggiornato se risulta Nothing perchè probabilmente inserito prima della 
                'gestione delle taglie come dropDown
                cl.UpdateSql("UPDATE ARTICOLI SET [IDTaglia] = '" & IdNumTagliaDaCmb & "' WHERE IDArticolo = " & intIDArticolo & "", DB_connessione.GetConnectionString())
            Else
                If IdNumTagliaDaCmb <> IdNumTagliaInTabella Then
                    ' Counts only this item's movements recorded with the currently stored size
                    ' type, because those are the ones the change would leave on a different type.
                    Dim RecMov As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArticolo & " AND IDTaglia = " & IdNumTagliaInTabella & "", Nothing)
                    If RecMov > 0 Then
                        Dim selHr = MessageBox.Show("Attenzione ci sono movimenti con questa tipologia di taglie. " & vbCrLf & "Si desidera comunque sostituire la tipologia per questo articolo?",
                                    "Conferma modifica", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                        If selHr = Windows.Forms.DialogResult.Yes Then
                            cl.UpdateSql("UPDATE ARTICOLI SET [IDTaglia] = " & IdNumTagliaDaCmb & " WHERE IDArticolo = " & intIDArticolo & "", DB_connessione.GetConnectionString())
                        Else
                            ' Restores the combo. Exit Sub also skips the grid refresh, so the
                            ' grid keeps showing the stored type.
                            cmbTipoDiTaglia.SelectedValue = IdNumTagliaInTabella
                            Exit Sub
                        End If
                    Else
                        cl.UpdateSql("UPDATE ARTICOLI SET [IDTaglia] = " & IdNumTagliaDaCmb & " WHERE IDArticolo = " & intIDArticolo & "", DB_connessione.GetConnectionString())
                    End If
                End If
            End If
        End If
        ' The grid is rebuilt only for item type 4, using the ID from the combo even when nothing
        ' was saved.
        If IDTipoArtNow = 4 Then  'Articolo con varianti IDtaglia-mov_articoli - IDcolore-mov_articoli
            PopolaDgTaglieEColori(intIDArticolo, IdNumTagliaDaCmb)
        End If
    End Sub

    ''' <summary>
    ''' Highlights the combo while it has focus; the LostFocus handler below turns it white again.
    ''' </summary>
    Private Sub cmbTipoDiTaglia_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoDiTaglia.GotFocus
        YellowColor(cmbTipoDiTaglia)
    End Sub

    Private Sub cmbTipoDiTaglia_LostFocus(sender As Object, e As EventArgs) Handles cmbTipoDiTaglia.LostFocus
        WhiteColor(cmbTipoDiTaglia)
    End Sub

    ''' <summary>
    ''' Rebuilds the variant grid from scratch, and does nothing unless ModuloTaglieEColori is 1. It
    ''' removes all columns, fills the colour rows and then the size columns with their stock, and
    ''' finally adds an image column for deleting a colour's movements.
    ''' </summary>
    Public Sub PopolaDgTaglieEColori(ByVal intIDart As Integer, ByVal intIDTaglie As Integer)

        If ModuloTaglieEColori <> 1 Then Exit Sub

        ' Removing every column of a DataGridView also removes its rows, so each rebuild starts
        ' empty.
        dgTaglieEColori.Columns.Clear()

        dgTaglieEColori.DefaultCellStyle.SelectionBackColor = Color.Yellow
        dgTaglieEColori.DefaultCellStyle.SelectionForeColor = Color.Blue
        dgTaglieEColori.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        dgTaglieEColori.MultiSelect = False
        dgTaglieEColori.DefaultCellStyle.Font = New Font(dgTaglieEColori.Font, FontStyle.Bold)
        dgTaglieEColori.RowHeadersVisible = False

        ' Colours come first because they create the rows and fill columns 0 and 1.
        ' PopolaCol_Taglie needs those rows to place stock by colour, and the click handler reads
        ' the colour ID from column 1 by index.
        PopolaCol_Colori(intIDart, intIDTaglie)
        PopolaCol_Taglie(intIDTaglie, intIDart)


        '------------------------------------------------------------------
        Dim btnDelColore As New DataGridViewImageColumn

        ' Added last, so it follows the Giacenza column; the click handler recognises it by the
        ' name colDeleteMovColor.
        dgTaglieEColori.Columns.AddRange(btnDelColore)

        btnDelColore.HeaderText = "Elimina"
        btnDelColore.Name = "colDeleteMovColor"
        btnDelColore.ReadOnly = True
        btnDelColore.MinimumWidth = 50
        btnDelColore.Width = 50

        btnDelColore.Image = My.Resources.img_del_in_dg
        btnDelColore.ToolTipText = "Elimina tutti i movimenti associati al colore selezionato"


        dgTaglieEColori.Refresh()

    End Sub

    ''' <summary>
    ''' Adds the colour name and colour ID columns as columns 0 and 1. It then adds one row for each
    ''' colour that SQL_DSMovColori returns for this item, size type and warehouse. A record with a
    ''' null IDColore produces no row.
    ''' </summary>
    Public Sub PopolaCol_Colori(ByVal intIDArt As Integer, ByVal intIDTaglia As Integer)
        Dim textTempColore As String
        Dim IDColore As Integer
        Dim i As Integer
        Dim num As Integer = 0

        aggiungiColonna("Colore", 150, "Descrizione Colore", Color.Navy, Color.LightYellow, "Colore", True)

        aggiungiColonna("_IDColore", 100, "IDColore", Color.Navy, Color.LightYellow, "IDColore", False)

        Dim DsG As DataSet
        DsG = SQL_DSMovColori(intIDArt, Nothing, intIDTaglia, RicavaIDMagazzinoTagliaEColori)

        For i = 0 To DsG.Tables(0).Rows.Count - 1
            If DsG.Tables(0).Rows(i)("IDColore") Is DBNull.Value Then
                IDColore = 0
                textTempColore = Nothing
            Else
                IDColore = CInt(DsG.Tables(0).Rows(i)("IDColore"))
                textTempColore = DsG.Tables(0).Rows(i)("Colore").ToString
                num = dgTaglieEColori.RowCount

                dgTaglieEColori.Rows.Add()
                ' Columns 0 and 1 are addressed by index, matching the order in which the two
                ' colour columns were just added.
                dgTaglieEColori.Item(0, num).Value = textTempColore
                dgTaglieEColori.Item(1, num).Value = IDColore
            End If
        Next


    End Sub

    ''' <summary>
    ''' Adds one column for each non-empty size label of the chosen size type, followed by a
    ''' Giacenza column. It writes each colour and size stock into its cell and each colour's total
    ''' stock into Giacenza. It also sets the total stock label and finally calls SommaTotali.
    ''' </summary>
    Public Sub PopolaCol_Taglie(ByVal intIDTaglia As Integer, ByVal intIDArt As Integer)

        Dim nColArt As String

        Dim TipTag As New DataSet

        TipTag = SQL_DSTabTaglie("WHERE IDTaglia =" & intIDTaglia & "", Nothing)

        ' txtIDTaglia is set before the early exit because the click handler reads it back to
        ' rebuild the grid with the same size type.
        txtIDTaglia.Text = intIDTaglia

        If TipTag.Tables("TabTaglie").Rows.Count = 0 Then Exit Sub
        For Each col0 As DataColumn In TipTag.Tables("TabTaglie").Columns
            ' Columns at ordinal 0 and 1 and the Visibile column are skipped. The remaining fields
            ' of the single TabTaglie row are size labels, and only non-empty ones become grid
            ' columns.
            If col0.Ordinal > 1 AndAlso col0.ColumnName <> "Visibile" AndAlso TipTag.Tables(0).Rows(0)(col0.ColumnName).ToString IsNot DBNull.Value AndAlso VerificaLunghezzaNulla.Len2(TipTag.Tables(0).Rows(0)(col0.ColumnName).ToString) <> 0 Then

                nColArt = TipTag.Tables(0).Rows(0)(col0.ColumnName).ToString

                Dim collarghezza As Integer = 40
                Dim collen As Integer = Convert.ToInt32(nColArt.Length)
                ' Labels of up to 4 characters get 50 pixels and longer ones 10 pixels per
                ' character, so a 5-character label gets 50 and a 12-character one gets 120.
                If collen <= 4 Then
                    collarghezza = 50
                Else
                    collarghezza = collen * 10
                End If
                ' The column is named after the label itself, which is how FnumCol finds it when
                ' stock is placed.
                aggiungiColonna(nColArt, collarghezza, nColArt, Color.DarkRed, Color.LightGray, Nothing, True)

            End If
        Next

        aggiungiColonna("Giacenza", 90, " Tot. Giacenza", Color.DarkRed, Color.LightYellow, Nothing, True)

        'Popolamento Articoli in Datagrid che hanno Varianti di Taglie
        Dim Ds As DataSet
        Dim nRtaglia As String
        Dim nRcolor As String
        Dim ValCarico As Single
        Dim ValScarico As Single
        Dim ValGiacenza As Single
        Dim qtaCarico As Single = Nothing
        Dim qtaScarico As Single = Nothing
        Dim qtaGiacenza As Single = Nothing
        Dim TotqtaGiacenza As Single = Nothing


        Ds = SQL_DSMovTaglie(intIDArt, Nothing, intIDTaglia, RicavaIDMagazzinoTagliaEColori)
        ' Each record fills one colour and size cell. FnumRiga locates the colour's row through
        ' column 0, and FnumCol locates the size's column by name.
        For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1
            nRtaglia = Ds.Tables(0).Rows(i)("Taglia").ToString
            nRcolor = Ds.Tables(0).Rows(i)("Colore").ToString

            If IsDBNull(Ds.Tables(0).Rows(i)("Giacenza")) = False Then
                ValGiacenza = CSng(Ds.Tables(0).Rows(i)("Giacenza"))
            Else
                ValGiacenza = 0
            End If

            Dim nRccol As Integer
            Dim nRRigCol As Integer

            ' nRccol receives the row index and nRRigCol the column index, matching the
            ' Item(column, row) order. A colour that is not found gives row 0, so the row's colour
            ' is checked before the cell is written.
            nRccol = FnumRiga(dgTaglieEColori, nRcolor)
            nRRigCol = FnumCol(dgTaglieEColori, nRtaglia)

            If nRccol < dgTaglieEColori.RowCount AndAlso CStr(dgTaglieEColori.Item(0, nRccol).Value) = nRcolor Then
                dgTaglieEColori.Item(nRRigCol, nRccol).Value = ValGiacenza
                dgTaglieEColori.Item(nRRigCol, nRccol).Style.BackColor = Color.LightYellow
            End If

            ValCarico = CSng(Ds.Tables(0).Rows(i)("Carico"))
            ValScarico = CSng(Ds.Tables(0).Rows(i)("Scarico"))


            qtaCarico = qtaCarico + ValCarico
            qtaScarico = qtaScarico + ValScarico
            qtaGiacenza = qtaGiacenza + ValGiacenza

        Next

        ' Shows the total stock over all colour and size records, rounded to whole units.
        lblTotQtàInMag.Text = FormatNumber(qtaGiacenza, 0)


        Dim DsCol As DataSet
        ' A second colour query supplies each colour's total for the Giacenza column.
        DsCol = SQL_DSMovColori(intIDArt, Nothing, intIDTaglia, RicavaIDMagazzinoTagliaEColori)
        For i As Integer = 0 To DsCol.Tables(0).Rows.Count - 1
            nRcolor = DsCol.Tables(0).Rows(i)("Colore").ToString

            ValGiacenza = CSng(DsCol.Tables(0).Rows(i)("Giacenza"))

            Dim nRccol As Integer
            Dim nRRigCol As Integer

            nRccol = FnumRiga(dgTaglieEColori, nRcolor)
            nRRigCol = FnumCol(dgTaglieEColori, "Giacenza")

            If nRccol < dgTaglieEColori.RowCount AndAlso CStr(dgTaglieEColori.Item(0, nRccol).Value) = nRcolor Then
                dgTaglieEColori.Item(nRRigCol, nRccol).Value = ValGiacenza
            End If

        Next

        ' Runs last, once every cell has its value.
        Call SommaTotali(intIDArt)

    End Sub

    ''' <summary>
    ''' Handles clicks in the variant grid and ignores the colour name column and Giacenza. The
    ''' delete column asks for confirmation and removes all movements of this item with the row's
    ''' colour. Any other cell opens the quick movement dialog for that colour and size. Both paths
    ''' rebuild the grid and start a warehouse update in the background.
    ''' </summary>
    Private Sub dgTaglieEColori_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgTaglieEColori.CellContentClick

        If dgTaglieEColori.Rows.Count = 0 Then Exit Sub

        Dim dr As DataGridViewCell = dgTaglieEColori.CurrentCell
        Dim idcol As Integer = dr.ColumnIndex
        Dim idrig As Integer = dr.RowIndex
        Dim nomecol As String = dgTaglieEColori.Columns(idcol).Name
        Dim idT As Integer

        If idcol = 0 Then Exit Sub
        If nomecol = "Giacenza" Then Exit Sub

        '---------------------------------------------------------------------------------
        Dim idMagazz As Integer = Convert.ToInt32(txtIDTaglia.Text)
        Dim idcol2 As Integer
        Dim txtColoreXMov As String
        Dim QtaInDG As Single
        Dim IDStatoDoc As Integer
        Dim IDContoVendita As Integer
        Dim IDcontoAcq As Integer
        Dim CodIva As Integer
        Dim PrzAcq4dec As Decimal

        ' Empty account, VAT and price boxes are passed to the movement dialog as 0 rather than
        ' failing the conversion.
        If VerificaLunghezzaNulla.Len2(txtIDContoVendita.Text) = 0 Then
            IDContoVendita = 0
        Else
            IDContoVendita = Convert.ToInt32(txtIDContoVendita.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtIDcontoAcq.Text) = 0 Then
            IDcontoAcq = 0
        Else
            IDcontoAcq = Convert.ToInt32(txtIDcontoAcq.Text)
        End If

        If VerificaLunghezzaNulla.Len2(cmbCodiceIVA.Text) = 0 Then
            CodIva = 0
        Else
            CodIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
        End If

        If VerificaLunghezzaNulla.Len2(txtPrzAcq4Dec.Text) = 0 Then
            PrzAcq4dec = 0
        Else
            PrzAcq4dec = CDec(Trim(txtPrzAcq4Dec.Text))
        End If

        nomecol = dgTaglieEColori.Columns(idcol).Name

        Dim idcolColorTmp As Integer = FnumCol(dgTaglieEColori, "Colore")
        Dim IDColore As Integer
        Dim TxtCol As String
        Dim SingleQtaVar As Single
        ' Column 1 holds the IDColore that PopolaCol_Colori wrote; the colour text is located by
        ' the column name Colore.
        IDColore = CInt(dgTaglieEColori.Item(1, idrig).Value)
        TxtCol = CStr(dgTaglieEColori.Item(idcolColorTmp, idrig).Value)


        If nomecol = "colDeleteMovColor" Then
            Dim msg As String

            Dim varReturnValue As String
            Dim sSQL As String
            Dim recMov As Integer
            'Controllo presenza movimenti di magazzino associati a questo articolo con variante taglia
            sSQL = "SELECT COUNT(*) FROM MovimentazioneArticoli WHERE IDColore = " & IDColore & " AND IDArticolo = " & intIDArticolo & ""

            ' The count only chooses the wording of the message; answering Yes deletes in either
            ' case.
            recMov = cl._sqlScalar_int(sSQL, Nothing)

            If recMov > 0 Then

                msg = String.Format("Attenzione: ci sono movimenti di magazzino associati alla variante selezionata: {0}.", TxtCol) &
                                        vbCrLf & vbCrLf & "Confermando verranno cancellati tutti i movimenti." & vbCrLf & vbCrLf & "Vuoi procedere con l'eliminazione ?"

            Else
                msg = String.Format("Vuoi procedere con l'eliminazione per la variante colore {0}?", TxtCol)
            End If

            varReturnValue = MessageBox.Show(msg, "Conferma eliminazione", MessageBoxButtons.YesNo)
            If varReturnValue = vbYes Then

                ' The filter uses only the item and the colour, so movements of every size for
                ' that colour are deleted.
                cl.UpdateQuery("DELETE FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArticolo & " AND IDColore = " & IDColore & "", Nothing)
            ElseIf varReturnValue = vbNo Then

                Exit Sub
            End If

            ' idMagazz holds the size type read from txtIDTaglia, which is what
            ' PopolaDgTaglieEColori expects as its second argument.
            PopolaDgTaglieEColori(intIDArticolo, idMagazz)

            'Se ModuloUSB attivo aggiorna anche il Magazzino Secondario del PC Secondario se il Backup è attivo.
            If clUSB.USB_Serv_Backup_Active Then
                ' When the backup drive is gone and the item has colBACK set, the backup load
                ' worker runs; otherwise the main load worker runs. A worker that is already busy
                ' is not restarted, so that update is skipped, not queued.
                Dim BackupActive As Boolean = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo)
                If clUSB.USB_Drive_Backup_IsGone() And BackupActive Then
                    'The drive is gone, do not check for it again and run your backup if there is an update.
                    If Not BackgroundWorker_CaricaMagBackup.IsBusy Then
                        BackgroundWorker_CaricaMagBackup.RunWorkerAsync()
                    End If
                Else
                    'Default Aggiorno il MagazzinoPrincipale e eventualemente anche quello secondario
                    If Not BackgroundWorker_CaricoMag.IsBusy Then
                        BackgroundWorker_CaricoMag.RunWorkerAsync()
                    End If
                End If
            Else
                If Not BackgroundWorker_CaricoMag.IsBusy Then
                    BackgroundWorker_CaricoMag.RunWorkerAsync()
                End If
            End If

            ' Average cost and stock in ARTICOLI are recomputed right away, while the background
            ' worker may still be running.
            SQL_AggiornaCostoMedioArticolo(New ArrayList From {intIDArticolo}, False)

            SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)


            ' Returning here keeps a delete click from also opening the movement dialog.
            Exit Sub
        End If

        ' The clicked cell's current stock becomes the starting quantity; an empty cell holds
        ' Nothing, which converts to 0.
        SingleQtaVar = CSng(dgTaglieEColori.Item(idcol, idrig).Value)

        Dim frmModifMovRap As New frmMovRapidoArtConVarianti
        frmModifMovRap.Owner = Me
        ' nomecol is the size label, because size columns are named after their labels, and it
        ' tells the dialog which size the movement is for.
        frmModifMovRap.Inizializza(Me, txtDescrizione.Text, idMagazz, intIDArticolo, IDColore, TxtCol, nomecol, SingleQtaVar, IDContoVendita, IDcontoAcq, CodIva, PrzAcq4dec)
        frmModifMovRap.ShowDialog()

        ' The grid is rebuilt after the modal dialog closes, whether or not a movement was saved.
        PopolaDgTaglieEColori(intIDArticolo, idMagazz)

        'Se ModuloUSB attivo aggiorna anche il Magazzino Secondario del PC Secondario se il Backup è attivo.
        If clUSB.USB_Serv_Backup_Active Then
            Dim BackupActive As Boolean = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo)
            If clUSB.USB_Drive_Backup_IsGone() And BackupActive Then
                'The drive is gone, do not check for it again and run your backup if there is an update.
                If Not BackgroundWorker_CaricaMagBackup.IsBusy Then
                    BackgroundWorker_CaricaMagBackup.RunWorkerAsync()
                End If
            Else
                'Default Aggiorno il MagazzinoPrincipale e eventualemente anche quello secondario
                If Not BackgroundWorker_CaricoMag.IsBusy Then
                    BackgroundWorker_CaricoMag.RunWorkerAsync()
                End If
            End If
        Else
            If Not BackgroundWorker_CaricoMag.IsBusy Then
                BackgroundWorker_CaricoMag.RunWorkerAsync()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the index of the first row whose column 0 text equals valoreCella, scanning from the
    ''' top. When nothing matches, or an exception is swallowed, it returns 0, which cannot be told
    ''' apart from a match on the first row. For example, with rows Rosso and Blu, the value Blu
    ''' gives 1 and Verde gives 0.
    ''' </summary>
    Function FnumRiga(ByVal dg As DataGridView, ByVal valoreCella As String) As Integer
        'Funzione che restituisce il numero della riga sulla base del valore della cella in 1 colonna
        Dim num As Integer
        Dim Siderurgica_qtaGrezzoPN As Integer
        Try
            Do Until num = dg.RowCount
                If CStr(dg.Item(0, num).Value) = valoreCella Then
                    Siderurgica_qtaGrezzoPN = num
                    Exit Do
                End If
                num = num + 1
            Loop
        Catch ex As Exception

        End Try

        FnumRiga = Siderurgica_qtaGrezzoPN

    End Function


    ''' <summary>
    ''' Builds a link-style delete column that shows the text Elimina in every cell. It uses the
    ''' same name colDeleteMovColor, so the click handler would treat it like the image column.
    ''' </summary>
    Public Sub AggiungiColonnaLink()  'Aggiunge colonna con il link DelColore
        Dim btnDelColore As New DataGridViewLinkColumn

        dgTaglieEColori.Columns.AddRange(btnDelColore)

        btnDelColore.HeaderText = "Elimina"
        btnDelColore.Name = "colDeleteMovColor"
        btnDelColore.ReadOnly = True
        btnDelColore.Text = "Elimina"
        btnDelColore.ToolTipText = "Elimina tutti i movimenti associati al colore selezionato"
        btnDelColore.UseColumnTextForLinkValue = True
    End Sub


End Class
