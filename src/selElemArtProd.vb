Public Class selElemArtProd
    ''' <summary>
    ''' Row index of the grid's current row, captured by Aggiungi so the hidden IDArticolo in column
    ''' 0 can be read from it.
    ''' </summary>
    Dim numriga As Integer
    Dim NumArticoli As Integer

    Dim intIDMagazzino As Integer
    Dim intIDArticolo As Integer
    Dim ProdAssemblato As Boolean
    Dim ProdottoVendutoSfuso As Boolean
    Dim CodArtEsistente As Boolean
    Dim BarcodeEsistente As Boolean
    Dim caricaInMag As Boolean
    Dim frmNomeFormAttivo As String
    Dim QtàArticolo As Single
    ''' <summary>
    ''' ID of the assembled product being edited, set by Inizializza; FiltraRecord adds IDArticolo
    ''' &lt;&gt; this value to every query, so the product never appears among its own candidate
    ''' components.
    ''' </summary>
    Dim intIDArtContenitore As Integer

    ''' <summary>
    ''' Replaces the designer icon with the one from IconaProgramma when the window loads.
    ''' </summary>
    Private Sub SelArticoliSmall_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()


    End Sub
    ''' <summary>
    ''' Entry point for the caller before the window is used; of the calling form only its Name is
    ''' kept, in frmNomeFormAttivo. The container ID is stored first because binding the combo boxes
    ''' and clearing the filters below raise SelectedIndexChanged and TextChanged, and each of those
    ''' runs FiltraRecord, which already needs the ID to exclude the product.
    ''' </summary>
    Public Sub Inizializza(ByVal frm As Form, intidart As Integer)
        ' Visualizzo articolo in Elenco articoli

        intIDArtContenitore = intidart


        ' Binding a DataSource makes each combo box select its first item, so at this point
        ' category and supplier filters briefly hold the first entry of each list.
        PopolaComboBox()

        frmNomeFormAttivo = frm.Name

        ' Clearing the filters, the combo texts included, makes FiltraRecord see empty criteria
        ' (Len2 = 0 gives ID "0", so no category or supplier condition); each clear that actually
        ' changes a text also fires its TextChanged and re-queries.
        txtDescrizione.Text = Nothing
        txtCodArticolo.Text = Nothing
        txtCercaXBarcode.Text = Nothing
        cmbCategoria.Text = Nothing
        cmbFornitore.Text = Nothing


        ' Explicit query so the grid is loaded even when none of the clears above changed a text
        ' and no event fired.
        FiltraRecord()

        ' Formatting is applied after binding; the column styles persist across later rebinds by
        ' FiltraRecord.
        FormattaDGArticoli()

    End Sub

    ''' <summary>
    ''' Columns are addressed by position in the designer's AddRange order, where 10, 11 and 12 are
    ''' CostoMedio_, QtàMinima_ and QtàDisponibile_; the setting replaces the designer's N2, e.g. a
    ''' value of 3 gives "N3" and 12.5 is shown as 12.500. Reordering or inserting grid columns
    ''' changes which columns get this format.
    ''' </summary>
    Public Sub FormattaDGArticoli()
        dgArticolo.Columns(10).DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
        dgArticolo.Columns(11).DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
        dgArticolo.Columns(12).DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())

    End Sub

    ''' <summary>
    ''' Lets the caller put the cursor in the description filter after the window is shown.
    ''' </summary>
    Public Sub FocusSuDescrizione()
        txtDescrizione.Focus()
    End Sub

    Private Sub SelArticoliSmall_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub
    ''' <summary>
    ''' Fills supplier and category lists, then the article count shown in lblNumArt.
    ''' </summary>
    Public Sub PopolaComboBox()


        PopolaFornitore()
        PopolaCategorie()
        ConteggioArticoli()


    End Sub

    ''' <summary>
    ''' ValueMember IDcategorie is what FiltraRecord reads through SelectedValue to build the
    ''' category condition; DisplayMember is only the visible text.
    ''' </summary>
    Public Sub PopolaCategorie()

        Dim ds As DataSet


        ds = MosSQL_tabelle.SQL_DSTabCATEGORIE(Nothing)

        cmbCategoria.DataSource = ds.Tables("CATEGORIE")
        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"

    End Sub

    ''' <summary>
    ''' Only enabled suppliers, sorted by name; the Boolean is concatenated as its text "True",
    ''' which SQL Server converts for the bit comparison. IDAnagrafica becomes the SelectedValue
    ''' used for the IDAnagraficaFornitore condition in FiltraRecord.
    ''' </summary>
    Public Sub PopolaFornitore()

        Dim ds As DataSet
        Dim bitFornitore As Boolean
        bitFornitore = True

        ds = cl._DataSet("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitFornitore = '" & bitFornitore & "' AND bitDisabilita = 'false' Order by DescrizioneNominativo", "ANAGRAFICA")

        cmbFornitore.DataSource = ds.Tables("ANAGRAFICA")
        cmbFornitore.DisplayMember = "DescrizioneNominativo"
        cmbFornitore.ValueMember = "IDAnagrafica"

    End Sub

    ''' <summary>
    ''' intIDArticolo is kept while any of the three named forms is open and reset to 0 only when
    ''' none is; CodArtEsistente is reset in every case.
    ''' </summary>
    Public Sub AzzeraVariabili()

        If Not VerificaFormAperto("Scarica") Then
            If Not VerificaFormAperto("Carico") Then
                If Not VerificaFormAperto("Form_Articoli") Then
                    intIDArticolo = 0
                End If
            End If
        End If

        CodArtEsistente = False


    End Sub


    Private Sub btnElimina_Click(sender As System.Object, e As System.EventArgs)
        Try


            If VariabiliGlobali.CollectionArtInDoc.Count = 0 Then

                If MessageBox.Show("Eliminare l'articolo corrente?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim currentRow As Integer = dgArticolo.CurrentCell.RowIndex
                    currentRow = dgArticolo.CurrentRow.Index

                    intIDArticolo = dgArticolo.Item(0, currentRow).Value
                    EliminaArticolo(intIDArticolo)
                Else
                    Exit Sub
                End If

            Else
                If MessageBox.Show("Procedere con l'eliminazione delle " & CollectionArtInDoc.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                    For Each irig As Integer In CollectionArtInDoc

                        EliminaArticolo(irig)
                    Next
                Else
                    Exit Sub
                End If
            End If

            CollectionArtInDoc.Clear()

        Catch ex As Exception
            MessageBox.Show("Errore in: Sub btnElimina_Click" & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the article and its rows in price lists, product components, movements, variants and
    ''' locations, in that order, then reloads the grid. An exception at any step skips the
    ''' remaining steps and the refresh and is reported in a message box.
    ''' </summary>
    Public Sub EliminaArticolo(ByVal intIDArticolo As Integer)
        Try

            Call SQL_DeleteArticolo(intIDArticolo)

            'TabListiniPrezzi
            SQL_DeleteInTabListiniPrezzi("WHERE IDArticolo = '" & intIDArticolo & "'")

            'TabArticoloProdotto
            Call SQL_EliminaInArticolo_Prod(intIDArticolo)

            'TabMovimenti
            SQL_EliminaMovimenti("AND IDArticolo = '" & intIDArticolo & "'")


            'TABARTICOLI_VARIANTI Cancella RECORDs
            SQL_EliminaRigheInTabARTICOLI_VARIANTI(intIDArticolo)

            ' The same WHERE text is used both to count and to delete location rows.
            Dim Criterio As String

            'Elimina Riga In UbicazioniArticolo se ce associato
            Criterio = "WHERE IDArticolo = '" & intIDArticolo & "'"
            ' Delete runs only when at least one location row is linked to the article.
            If SQL_ContaRecIn_TabUbicazioneArticolo(Criterio) > 0 Then
                ' trovato record associato visualizzalo
                SQL_Elimina_InTabUbicazioneArticolo(Criterio)
            End If


            ' Re-query so the deleted article disappears from the grid.
            FiltraRecord()


        Catch ex As Exception
            MessageBox.Show("Errore in: Sub EliminaArticolo" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens its own connection for the single DELETE and closes it afterwards.
    ''' </summary>
    Public Sub SQL_EliminaRigheInTabARTICOLI_VARIANTI(ByVal strIntIDArticolo As String)

        Dim strsql As String

        Dim str As New System.Text.StringBuilder

        Using cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()

        If strIntIDArticolo <> Nothing Then
            Dim intIDArticolo As Integer
            ' The ID arrives as text and is converted to Int32 before it is placed in the WHERE
            ' clause.
            intIDArticolo = Convert.ToInt32(strIntIDArticolo)
            str.Append("WHERE IDArticolo = '" & intIDArticolo & "'")
        End If
        strsql = "DELETE FROM ARTICOLI_VARIANTI " & str.ToString.Substring(0)
        Dim cmd As New SqlClient.SqlCommand(strsql, cn)
        Call cmd.ExecuteNonQuery()

        End Using


    End Sub
    ''' <summary>
    ''' The number comes from ContaNumRecord_Articoli, not from the grid rows, and is set only from
    ''' PopolaComboBox, so it does not follow the filters applied by FiltraRecord.
    ''' </summary>
    Public Sub ConteggioArticoli()
        lblNumArt.Text = ContaNumRecord_Articoli(Nothing, False)
    End Sub
    ''' <summary>
    ''' Double-clicking a row adds it exactly like the Inserisci button.
    ''' </summary>
    Private Sub dgArticolo_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgArticolo.CellDoubleClick
        Aggiungi()

    End Sub

    ''' <summary>
    ''' Adds the current grid row to the owner's component list. The grid holds only display
    ''' columns, so the full record is reloaded by ID to obtain accounts, VAT code and last
    ''' supplier; DBNull fields become 0, "" or Nothing before InsArticoliProd is called. With no
    ''' current row nothing happens.
    ''' </summary>
    Public Sub Aggiungi()

        If dgArticolo.CurrentRow Is Nothing Then Exit Sub

        numriga = dgArticolo.CurrentRow.Index

        Dim intIdArtProd As Integer
        Dim strCodiceArticolo, strDescrizioneArt, strFornitore As String
        Dim intIDCategoriaProd As Integer
        Dim prezzoFornProd, prezzoFornProdIvato As Decimal
        Dim valQtàRichiesta, valQtaDisp As Single
        Dim IDCodIVA_ART_Prod As Integer
        Dim intIDContoAcquisti As Integer
        Dim intIDContoVendita As Integer
        Dim intIDTipologiaArticolo As Integer
        Dim idFornitore As Integer
        ' Column 0 is the hidden IDArticolo column.
        intIdArtProd = dgArticolo.Item(0, numriga).Value

        Dim drTmp2 As DataSet
        Dim uidArtProd As String = Convert.ToString(intIdArtProd)
        ' Reloads the article by ID; each row returned is inserted once with the same requested
        ' quantity.
        drTmp2 = SQL_DSArticoli("AND IDArticolo = '" & Convert.ToInt32(uidArtProd) & "' ", uidArtProd)

        For xa2 As Integer = 0 To drTmp2.Tables(0).Rows.Count - 1

            If drTmp2.Tables(0).Rows(xa2)("CodiceArticolo") Is DBNull.Value Then
                strCodiceArticolo = "" 'Nel caso in cui non ci sia un articolo
            Else
                strCodiceArticolo = Trim(drTmp2.Tables(0).Rows(xa2)("CodiceArticolo"))
            End If

            If drTmp2.Tables(0).Rows(xa2)("IDcategorie") Is DBNull.Value Then
                intIDCategoriaProd = 0
            Else
                intIDCategoriaProd = Convert.ToInt32(drTmp2.Tables(0).Rows(xa2)("IDcategorie"))
            End If

            SQL_RicavacategoriaXID(intIDCategoriaProd)


            If drTmp2.Tables(0).Rows(xa2)("Descrizione") Is DBNull.Value Then
                strDescrizioneArt = "" 'Nel caso in cui non ci sia un articolo
            Else
                strDescrizioneArt = drTmp2.Tables(0).Rows(xa2)("Descrizione")
            End If

            ' OrElse matters here: the comparison with 0 is evaluated only when the value is not
            ' DBNull, and both DBNull and 0 end up as 0.
            If drTmp2.Tables(0).Rows(xa2)("IDCodiceIva") Is DBNull.Value _
                OrElse drTmp2.Tables(0).Rows(xa2)("IDCodiceIva") = 0 Then
                IDCodIVA_ART_Prod = 0
            Else
                IDCodIVA_ART_Prod = drTmp2.Tables(0).Rows(xa2)("IDCodiceIva")
            End If

            If drTmp2.Tables(0).Rows(xa2)("PrezzoFornitore") Is DBNull.Value Then
                prezzoFornProd = 0 'Nel caso in cui non ci sia un articolo
            Else
                prezzoFornProd = drTmp2.Tables(0).Rows(xa2)("PrezzoFornitore")
            End If

            If drTmp2.Tables(0).Rows(xa2)("PrezzoFornitoreIvato") Is DBNull.Value Then
                prezzoFornProdIvato = 0 'Nel caso in cui non ci sia un articolo
            Else
                prezzoFornProdIvato = drTmp2.Tables(0).Rows(xa2)("PrezzoFornitoreIvato")
            End If

            If drTmp2.Tables(0).Rows(xa2)("IDAnagraficaFornitore") Is DBNull.Value Then
                idFornitore = 0
            ElseIf drTmp2.Tables(0).Rows(xa2)("IDAnagraficaFornitore") = 0 Then
                idFornitore = 0
            Else
                idFornitore = drTmp2.Tables(0).Rows(xa2)("IDAnagraficaFornitore")
            End If

            If drTmp2.Tables(0).Rows(xa2)("IDContoVendita") Is DBNull.Value Then
                intIDContoVendita = 0 'Nel caso in cui non ci sia un articolo
            Else
                intIDContoVendita = drTmp2.Tables(0).Rows(xa2)("IDContoVendita")
            End If

            If drTmp2.Tables(0).Rows(xa2)("IDContoAcquisti") Is DBNull.Value Then
                intIDContoAcquisti = 0 'Nel caso in cui non ci sia un articolo
            Else
                intIDContoAcquisti = drTmp2.Tables(0).Rows(xa2)("IDContoAcquisti")
            End If

            If drTmp2.Tables(0).Rows(xa2)("QtàDisponibile") Is DBNull.Value Then
                valQtaDisp = 0 'Nel caso in cui non ci sia un articolo
            Else
                valQtaDisp = drTmp2.Tables(0).Rows(xa2)("QtàDisponibile")
            End If

            intIDTipologiaArticolo = drTmp2.Tables(0).Rows(xa2)("IDTipologiaArticolo")

            ' Unlike the other text fields, a missing last supplier is passed on as Nothing rather
            ' than "".
            If drTmp2.Tables(0).Rows(xa2)("UltimoFornitore") Is DBNull.Value Then
                strFornitore = Nothing 'Nel caso in cui non ci sia un articolo
            Else
                strFornitore = drTmp2.Tables(0).Rows(xa2)("UltimoFornitore")
            End If

            ' The quantity text is parsed as Single using the current culture, e.g.
            ' "2,5" under an Italian culture becomes 2.5.
            If Not Single.TryParse(txtPezzi.Text, valQtàRichiesta) Then
                MessageBox.Show("Quantità non valida.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If


            Call InsArticoliProd(intIdArtProd, strCodiceArticolo, strDescrizioneArt, valQtàRichiesta, prezzoFornProd, IDCodIVA_ART_Prod, intIDContoAcquisti, intIDContoVendita, prezzoFornProdIvato, valQtaDisp, intIDCategoriaProd, intIDTipologiaArticolo, strFornitore)
        Next

        ' Shows the confirmation label; Timer1 (500 ms interval) hides it again.
        lblArtok.Visible = True
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Stopping first makes the timer fire once per Start, so the label disappears about half a
    ''' second after the insert.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        lblArtok.Visible = False
    End Sub

    ''' <summary>
    ''' Requires the window to be owned by a Form_Articoli, since Owner is cast to it and its
    ''' members are called directly. The row is inserted first, then the owner's grid is refreshed
    ''' and its totals recalculated, so the totals include the new component. The sale account
    ''' passed to this method is not forwarded to the owner.
    ''' </summary>
    Public Sub InsArticoliProd(intIDArtProd As Integer, strCodArtProd As String, strDescrArtProd As String, valQtaRichiesta As Single,
                   prezzoFornProd As Decimal, IDCodIVA_ART_Prod As Integer, intIDContoAcq As Integer, intIDContoVen As Integer,
                   prezzoFornProdIvato As Decimal, valQtaDisp As Single, intIDCategoriaProd As Integer, intIDTipologia As Integer,
                   strFornitore As String)

        Dim frmFormOwner As Form_Articoli = Owner
        frmFormOwner.InserisciArtProd(intIDArtProd, strCodArtProd, strDescrArtProd, valQtaRichiesta,
                   prezzoFornProd, IDCodIVA_ART_Prod, intIDContoAcq, prezzoFornProdIvato, valQtaDisp, intIDCategoriaProd, intIDTipologia, strFornitore)

        frmFormOwner.dgElementiArtAss.Refresh()
        frmFormOwner.CalcolaTotaliDett()


    End Sub

    ''' <summary>
    ''' Focus handlers here and below highlight the active filter in yellow and restore white when
    ''' it loses focus.
    ''' </summary>
    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub

    Private Sub txtCercaXBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXBarcode.GotFocus
        YellowColor(txtCercaXBarcode)
    End Sub

    Private Sub txtCercaXBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXBarcode.LostFocus
        WhiteColor(txtCercaXBarcode)
    End Sub

    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub
    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub

    Private Sub dgElencoArticoli_RowEnter(sender As Object, e As DataGridViewCellEventArgs)
        intIDArticolo = dgArticolo.Item(0, e.RowIndex).Value
        intElementoSel = dgArticolo.Item(0, e.RowIndex).Value
    End Sub

    'SubFormTutto
    Public Sub VisTutto()

        ' Clears every filter except the supplier; each cleared text re-queries through its
        ' TextChanged handler, and the final call loads the grid even if nothing changed.
        txtDescrizione.Text = Nothing
        txtCodArticolo.Text = Nothing
        cmbCategoria.Text = Nothing
        txtCercaXBarcode.Text = Nothing
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Down arrow moves from the filter to the results so an article can be picked with the
    ''' keyboard.
    ''' </summary>
    Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizione.KeyDown

        If e.KeyCode = Keys.Down Then
            dgArticolo.Focus()
        End If

    End Sub

    Private Sub txtCodArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodArticolo.KeyDown
        If e.KeyCode = Keys.Down Then
            dgArticolo.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Both SelectedIndexChanged and TextChanged call FiltraRecord, so one pick in the list can run
    ''' the query twice; FiltraRecord already catches its own errors.
    ''' </summary>
    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        Try
            FiltraRecord()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Every keystroke in the description or code filter re-runs the database query.
    ''' </summary>
    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged
        FiltraRecord()
    End Sub
    Private Sub txtCodArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticolo.TextChanged
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Runs on every key release, arrows included; clearing code, category and description makes
    ''' the barcode search stand on its own, while the supplier filter stays as it is. Each clear
    ''' fires its own TextChanged query before this final one.
    ''' </summary>
    Private Sub txtCercaXBarcode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCercaXBarcode.KeyUp
        txtCodArticolo.Text = Nothing
        cmbCategoria.Text = Nothing
        txtDescrizione.Text = Nothing
        FiltraRecord()
    End Sub
    Private Sub ContextMenuVisColonne_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)
        Dim MF_Item As System.Windows.Forms.ToolStripMenuItem

        MF_Item = e.ClickedItem

        If MF_Item.Checked = True Then
            MF_Item.Checked = False
        Else
            MF_Item.Checked = True
        End If

        e.ClickedItem.ToString()

        Select Case e.ClickedItem.ToString()

            Case "Prz. Acquisto"

                If dgArticolo.Columns("PrezzoFornitore_").Visible = True Then dgArticolo.Columns("PrezzoFornitore_").Visible = False Else dgArticolo.Columns("PrezzoFornitore_").Visible = True
                If dgArticolo.Columns("PrezzoFornitoreIvato_").Visible = True Then dgArticolo.Columns("PrezzoFornitoreIvato_").Visible = False Else dgArticolo.Columns("PrezzoFornitoreIvato_").Visible = True


        End Select
    End Sub

    Private Sub cmbFornitore_GotFocus(sender As Object, e As EventArgs) Handles cmbFornitore.GotFocus
        YellowColor(cmbFornitore)
    End Sub

    Private Sub cmbFornitore_LostFocus(sender As Object, e As EventArgs) Handles cmbFornitore.LostFocus
        WhiteColor(cmbFornitore)
    End Sub

    ''' <summary>
    ''' Choosing or typing a supplier re-filters, through both events as for the category.
    ''' </summary>
    Private Sub cmbFornitore_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFornitore.SelectedIndexChanged
        FiltraRecord()
    End Sub

    Private Sub cmbFornitore_TextChanged(sender As Object, e As EventArgs) Handles cmbFornitore.TextChanged
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Linear scan of the grid rows returning the index of the last row whose IDArticolo matches,
    ''' e.g. IDs 5, 8, 5 searched for 5 give 2. The result is 0 both for a match in the first row
    ''' and when no row matches.
    ''' </summary>
    Public Function NumerIDArt(intIDArt As Integer) As Integer
        Dim numridgArt As Integer
        Dim index As Integer = 0

        Do While index <> dgArticolo.RowCount
            If dgArticolo.Rows(index).Cells("IDArticolo").Value = intIDArt Then


                numridgArt = index

            End If
            index += 1
        Loop

        Return numridgArt

    End Function


    ''' <summary>
    ''' Rebuilds the article query from all filters and rebinds the grid. For each combo box an
    ''' empty text gives ID "0"; otherwise SelectedValue is converted, and typed text that matches
    ''' no item leaves SelectedValue Nothing, which Convert.ToInt32 turns into 0, so no condition is
    ''' added for it.
    ''' </summary>
    Public Sub FiltraRecord()
        Try

            Dim StrCriterio As New System.Text.StringBuilder


            If Len2(cmbCategoria.Text) = 0 Then
                txtIDCategoria.Text = "0"
            Else
                txtIDCategoria.Text = Convert.ToInt32(cmbCategoria.SelectedValue)
            End If

            If Len2(cmbFornitore.Text) = 0 Then
                txtIDFornitore.Text = "0"
            Else
                txtIDFornitore.Text = Convert.ToInt32(cmbFornitore.SelectedValue)
            End If


            ' Description search uses LIKE with a trailing wildcard for "che inizia per..." and
            ' wildcards on both sides for "che contiene...", e.g. "vite" gives 'vite%' or
            ' '%vite%'.
            If Trim(txtDescrizione.Text) <> String.Empty Then
                If opzCheiniziaPerDescr.Checked Then
                    'cerca che la descrizione inizi per...
                    StrCriterio.Append(" AND ARTICOLI.Descrizione LIKE '" & Trim(Apici(txtDescrizione.Text)) & "%'")
                Else
                    'Cerca che contenga la descrizione
                    StrCriterio.Append(" AND ARTICOLI.Descrizione LIKE '%" & Trim(Apici(txtDescrizione.Text)) & "%'")

                End If
            End If

            ' Article code is always a prefix match, whatever the description option says.
            If Trim(txtCodArticolo.Text) <> String.Empty Then
                StrCriterio.Append(" AND ARTICOLI.CodiceArticolo LIKE '" & Trim(Apici(txtCodArticolo.Text)) & "%'")
            End If

            ' Barcode must match exactly, with no wildcard.
            If Trim(txtCercaXBarcode.Text) <> String.Empty Then
                StrCriterio.Append(" AND ARTICOLI.Barcode = '" & Trim(Apici(txtCercaXBarcode.Text)) & "'")
            End If

            ' A category condition is added only when the text is non-empty and the resolved ID is
            ' not 0.
            If Len2(cmbCategoria.Text) <> 0 And txtIDCategoria.Text <> "0" Then
                StrCriterio.Append(" AND ARTICOLI.IDcategorie = '" & Trim(txtIDCategoria.Text) & "'")
            End If

            If Len2(cmbFornitore.Text) <> 0 And txtIDFornitore.Text <> "0" Then
                StrCriterio.Append(" AND ARTICOLI.IDAnagraficaFornitore = '" & Trim(txtIDFornitore.Text) & "'")
            End If

            Dim strh As String
            ' Concatenated as "False", this restricts the list to articles that are not assembled;
            ' with the company filter and the exclusion of intIDArtContenitore it gives the base
            ' set the criteria above narrow down.
            Const Assemblato As Boolean = False

            strh = "SELECT ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.IDcategorie, CATEGORIE.categoria, " _
                           & "ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.PrezzoFornitore, " _
                           & "ARTICOLI.PrezzoFornitoreIvato, ARTICOLI.IDCodiceIva, " _
                           & "ANAGRAFICA.IDAnagrafica, ANAGRAFICA.DescrizioneNominativo, " _
                           & "ARTICOLI.Barcode, ARTICOLI.Assemblato, ARTICOLI.selezionato, " _
                           & "ARTICOLI.QtàMinima, ARTICOLI.QtàDisponibile, ARTICOLI.CostoMedio, ARTICOLI.CodiceArtSostituito, ARTICOLI.IDTipologiaArticolo FROM  ARTICOLI " _
                           & "LEFT OUTER JOIN ANAGRAFICA ON ARTICOLI.IDAnagraficaFornitore = ANAGRAFICA.IDAnagrafica " _
                           & "LEFT OUTER JOIN CATEGORIE ON ARTICOLI.IDcategorie = CATEGORIE.IDcategorie " _
                           & "WHERE ARTICOLI.IDAzienda = '" & intIDAziendaCorrente & "' AND Assemblato ='" & Assemblato & "' AND IDArticolo <>'" & intIDArtContenitore & "'" _
                           & StrCriterio.ToString.Substring(0) _
                           & " ORDER BY ARTICOLI.Descrizione"

            ' Each call fills a new DataSet from its own connection and replaces the grid's data
            ' source.
            Dim adpArticoli As SqlClient.SqlDataAdapter
            Dim dsArticolo As DataSet
            Using cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            adpArticoli = New SqlClient.SqlDataAdapter(strh, cn)
            dsArticolo = New DataSet
            cn.Open()
            adpArticoli.Fill(dsArticolo, "ARTICOLI")
            End Using

            ' With column generation off, only the designer columns are shown, matched to query
            ' fields by DataPropertyName; fields without a column, such as the supplier ID, stay
            ' hidden.
            dgArticolo.AutoGenerateColumns = False
            dgArticolo.DataSource = dsArticolo
            dgArticolo.DataMember = "ARTICOLI"

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the window; components already added remain in the owner form.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub


    ''' <summary>
    ''' The window stays open after inserting, so several components can be added in a row.
    ''' </summary>
    Private Sub btnSeleziona_Click(sender As Object, e As EventArgs) Handles btnSeleziona.Click
        Aggiungi()
    End Sub

End Class
