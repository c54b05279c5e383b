Imports System.Enum
Imports System.Text
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.IO
Imports System.Xml
Imports ClosedXML.Excel
Imports Zen.Barcode

Partial Public Class Elenco_Articoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works only on the article IDs held in VariabiliGlobali.CollectionArtInDoc, not on the rows
    ''' highlighted in the grid. An empty grid or an empty collection returns before any dialog is
    ''' shown.
    ''' </summary>
    Private Sub lnkGeneraBarcode_Click(sender As System.Object, e As System.EventArgs) Handles lnkGeneraBarcode.Click
        If dgArticolo.RowCount = 0 Then Exit Sub
        If VariabiliGlobali.CollectionArtInDoc.Count = 0 Then
            MsgBox("Selezionare gli articoli cliccando sugli appositi check." & vbNewLine &
                      "Oppure: " & vbNewLine & vbNewLine &
                       "Cliccare su 'Seleziona' per impostare il segno di spunta solo sui prodotti selezionati  con il mouse" & vbNewLine & vbNewLine &
                       "Cliccare su 'Seleziona tutti' per selezionare / deselezionare i prodotto per le varie operazione", MsgBoxStyle.Information, "Nessun Articolo selezionato")
            Exit Sub
        Else
            ' A count above 100 and up to 2000 only shows an information message, and generation still goes on.
            ' For example, 150 checked articles show the warning and then reach the Yes/No
            ' confirmation below.
            If VariabiliGlobali.CollectionArtInDoc.Count > 2000 Then
                MsgBox("Sono stati selezionati troppi record! " & vbNewLine &
                       "Il numero max di record selezionabili per questa operazione è 1000", MsgBoxStyle.Exclamation, "attenzione")
                Exit Sub
            Else
                If VariabiliGlobali.CollectionArtInDoc.Count > 1000 Then
                    MsgBox("Sono stati selezionati più di " & VariabiliGlobali.CollectionArtInDoc.Count & " record " & vbNewLine &
                       "L'operaione richiederà molto tempo", MsgBoxStyle.Information, "attenzione")
                Else
                    If VariabiliGlobali.CollectionArtInDoc.Count > 100 Then
                        MsgBox("Sono stati selezionati più di " & VariabiliGlobali.CollectionArtInDoc.Count & " record " & vbNewLine &
                           "L'operaione richiederà un pò di tempo", MsgBoxStyle.Information, "attenzione")
                    End If
                End If
            End If
        End If
        Dim tmp As String = "Proseguire con la generazione dei codici a barre per gli articoli selezionati? " & vbNewLine & vbNewLine &
            "I codici a barre presenti presenti non verranno aggiornati"

        Dim SelezioneVoce As DialogResult

        SelezioneVoce = MessageBox.Show(tmp, "Messaggio di conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Nothing happens unless the user answers Yes. Answering No leaves the selection
        ' collection untouched.
        If SelezioneVoce = DialogResult.Yes Then

            ' ShowDialog blocks, so FiltraRecord and the Clear below run only after the generator
            ' window closes.
            Dim frmN As New prgBarcodeGen

            frmN.Owner = Me

            frmN.collectArticoliSel = VariabiliGlobali.CollectionArtInDoc
            frmN.ShowDialog()
            Me.FiltraRecord()
            ' Emptying the shared selection after the run means any later print, copy or delete
            ' needs a fresh selection.
            VariabiliGlobali.CollectionArtInDoc.Clear()
        End If

    End Sub


    ''' <summary>
    ''' Builds an A4 label print from the selected articles. Each entry of CollectionArtInDoc is
    ''' converted with Convert.ToInt32 and passed as the first argument of AggiungiEtichetta, and an
    ''' entry equal to 0 is skipped. The article, size and colour variables are never assigned here,
    ''' so they are passed as Nothing.
    ''' </summary>
    Private Sub MnuStampA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStampA4.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            Dim frmSTampa As New StampaEtichettePOS
            Dim rowindex As Integer
            Dim Articolo As String
            Dim Taglia As String
            Dim Colore As String
            Dim intCodTaglia As String
            Dim intCodColore As String
            Dim passoLavoro As Integer = 0
            frmSTampa.Owner = Me
            'Impostazione parametri stampa
            frmSTampa.InizializzaParametriStampa()
            For Each objVoce As Object In VariabiliGlobali.CollectionArtInDoc
                rowindex = System.Convert.ToInt32(objVoce)

                If rowindex <> 0 Then
                    frmSTampa.AggiungiEtichetta(rowindex, Nothing, 1, Articolo, Taglia, Colore, intCodTaglia, intCodColore)
                End If
                passoLavoro = passoLavoro + 1
            Next
            ' The cursor is restored before ShowDialog so the wait cursor does not stay over the
            ' modal print window.
            Me.Cursor = Cursors.Default
            frmSTampa.ShowDialog()

        Catch ex As Exception
            ' An exception here restores the cursor and shows the exception text to the user.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Stampa le etichette in formato lavoro
    ''' </summary>
    Private Sub MnuStampPerEtichette_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStampPerEtichette.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Builds an in-memory table with one row per distinct non-empty barcode of the
            ' selected articles, then hands the DataSet and the table to
            ' AperturaForm.visCreaEtichetteDaCaricoMag.
            Dim ds As DataSet = New DataSet

            Dim tb As DataTable
            tb = New DataTable

            ' ID is unique, non-null and auto-incremented, so added rows are numbered without
            ' being set. With the default seed 0 and step 1, three rows get 0, 1 and 2.
            Dim ColID As DataColumn = tb.Columns.Add("ID", Type.GetType("System.Int32"))
            'con questa proprieta rendo la colonna chiave primaria
            ColID.AllowDBNull = False
            ColID.Unique = True
            ColID.AutoIncrement = True

            Dim ccIDArticolo As DataColumn = New DataColumn("IDArticolo", GetType(Integer))
            tb.Columns.Add(ccIDArticolo)
            Dim ccSelezionato As DataColumn = New DataColumn("SelezionatoPerStampa", GetType(Boolean))
            tb.Columns.Add(ccSelezionato)
            Dim ccNEtichDaStampare As DataColumn = New DataColumn("nEticDaStampare", GetType(Integer))
            tb.Columns.Add(ccNEtichDaStampare)

            ' Configuro le colonne  della tabella
            Dim ccCodArticolo As DataColumn = New DataColumn("CodiceArticolo", GetType(String))
            tb.Columns.Add(ccCodArticolo)

            Dim ccDescrizione As DataColumn = New DataColumn("Descrizione", GetType(String))
            tb.Columns.Add(ccDescrizione)

            Dim ccBarcode As DataColumn = New DataColumn("Barcode", GetType(String))
            tb.Columns.Add(ccBarcode)

            Dim ccPrezzoUnitario As DataColumn = New DataColumn("PrezzoUnitario", GetType(Decimal))
            tb.Columns.Add(ccPrezzoUnitario)

            Dim ccTaglia As DataColumn = New DataColumn("Taglia", GetType(String))
            tb.Columns.Add(ccTaglia)

            Dim ccColore As DataColumn = New DataColumn("Colore", GetType(String))
            tb.Columns.Add(ccColore)

            'Colonne sql non visibili
            Dim ccIDTaglia As DataColumn = New DataColumn("IDTaglia", GetType(String))
            tb.Columns.Add(ccIDTaglia)
            Dim ccIDColore As DataColumn = New DataColumn("IDColore", GetType(String))
            tb.Columns.Add(ccIDColore)
            '---------------------------------------------


            Dim ProgrRiga As Integer = 1

            Dim Articolo As String
            Dim CodArticolo As String
            Dim Taglia As String
            Dim Colore As String
            Dim intCodTaglia As Integer
            Dim intCodColore As Integer
            Dim Barcode As String
            Dim Prezzo As Decimal
            Dim intIDArticolo As Integer
            Dim intNumEtic As Integer
            ' Clearing the collected barcodes makes the duplicate check cover only this run.
            ' _ArrayBarcode must already hold an instance, because Clear is called on it.
            Me._ArrayBarcode.Clear()

            For Each objArticolo As Object In VariabiliGlobali.CollectionArtInDoc
                intIDArticolo = System.Convert.ToInt32(objArticolo)
                ' Every label row asks for one copy in nEticDaStampare.
                intNumEtic = 1
                If intIDArticolo <> 0 Then
                    ' Code and description are read with two separate scalar queries per article,
                    ' and the price comes from SQL_RicavaPrzListinoIvato with ProgrRiga fixed at
                    ' 1.
                    CodArticolo = cl.sqlScalar_str("Select CodiceArticolo From ARTICOLI WHERE IDArticolo ='" & intIDArticolo & "'")
                    Articolo = cl.sqlScalar_str("Select Descrizione From ARTICOLI WHERE IDArticolo ='" & intIDArticolo & "'")

                    Prezzo = SQL_RicavaPrzListinoIvato(intIDArticolo, ProgrRiga)
                    ' Size and colour are always blank and their IDs always 0. The query below
                    ' also returns empty placeholder columns for them.
                    Taglia = ""
                    Colore = ""
                    intCodTaglia = 0
                    intCodColore = 0

                    Dim sql As String = "SELECT IDArticolo, Barcode," &
                            "'' AS Taglia, '' AS Colore, Descrizione, '' AS IDTaglia, '' AS IDColore " &
                            "FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'"

                    Dim dsCodBarre As New System.Data.DataSet

                    dsCodBarre = cl._DataSet(sql, "ARTICOLI")
                    For i = 0 To dsCodBarre.Tables(0).Rows.Count - 1
                        Barcode = CStr(dsCodBarre.Tables(0).Rows(i).Item("Barcode"))
                        ' A row is added only for a non-empty barcode that no earlier article in
                        ' this run already produced. If articles 5 and 9 both carry barcode X,
                        ' only article 5's row is kept when 5 comes first in the collection.
                        Dim barcodeGiaInserito As Boolean = VerificaBarcodeInserito(Barcode)
                        If Len2(Barcode) <> 0 And barcodeGiaInserito = False Then
                            Dim tRiga As DataRow = tb.NewRow()

                            tRiga("IDArticolo") = intIDArticolo
                            tRiga("SelezionatoPerStampa") = True
                            tRiga("nEticDaStampare") = intNumEtic
                            tRiga("CodiceArticolo") = CodArticolo
                            tRiga("Descrizione") = Articolo
                            tRiga("Barcode") = Barcode
                            tRiga("PrezzoUnitario") = Prezzo
                            tRiga("Taglia") = Taglia
                            tRiga("Colore") = Colore
                            'Colonne sql non visibili
                            tRiga("IDTaglia") = intCodTaglia
                            tRiga("IDColore") = intCodColore
                            ' The barcode is recorded in the same step as the row is added, so the
                            ' very next article is already checked against it.
                            Me._ArrayBarcode.Add(Barcode)
                            tb.Rows.Add(tRiga)
                        End If
                    Next
                End If
            Next

            ds.Tables.Add(tb)
            Me.Cursor = Cursors.Default
            ' If every selected article lacked a barcode, the table is empty, so only an
            ' information message is shown and the label form is not opened.
            If ds.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Nessun Barcode associato all'articolo", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                AperturaForm.visCreaEtichetteDaCaricoMag(Me, ds, tb)
            End If
        Catch ex As Exception
            ' Any failure shows the exception text and restores the cursor.
            MessageBox.Show(ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Scans the whole _ArrayBarcode list with string equality and returns True if any entry
    ''' matches. The scan does not stop at the first match, so each check costs one comparison per
    ''' barcode collected so far.
    ''' </summary>
    Public Function VerificaBarcodeInserito(strCOdiceABarre As String) As Boolean
        Dim barcodeTmp As String
        Dim blnRitorno As Boolean = False
        For Each barcodeTmp In Me._ArrayBarcode
            If strCOdiceABarre = barcodeTmp Then
                blnRitorno = True
            End If
        Next
        Return blnRitorno
    End Function

    ''' <summary>
    ''' Applies the same selection checks as barcode generation, then drops the label-print menu
    ''' down from the button.
    ''' </summary>
    Private Sub btnEtichette_Click(sender As System.Object, e As System.EventArgs) Handles btnEtichette.Click

        If dgArticolo.RowCount = 0 Then Exit Sub
        If VariabiliGlobali.CollectionArtInDoc.Count = 0 Then
            MsgBox("Selezionare gli articoli cliccando sugli appositi check." & vbNewLine &
                      "Oppure: " & vbNewLine & vbNewLine &
                       "Cliccare su 'Seleziona' per impostare il segno di spunta solo sui prodotti selezionati  con il mouse" & vbNewLine & vbNewLine &
                       "Cliccare su 'Seleziona tutti' per selezionare / deselezionare i prodotto per le varie operazione", MsgBoxStyle.Information, "Nessun Articolo selezionato")
            Exit Sub
        Else
            If VariabiliGlobali.CollectionArtInDoc.Count > 2000 Then
                MsgBox("Sono stati selezionati troppi record! " & vbNewLine &
                       "Il numero max di record selezionabili per questa operazione è 1000", MsgBoxStyle.Exclamation, "attenzione")
                Exit Sub
            Else
                If VariabiliGlobali.CollectionArtInDoc.Count > 1000 Then
                    MsgBox("Sono stati selezionati più di " & VariabiliGlobali.CollectionArtInDoc.Count & " record " & vbNewLine &
                       "L'operaione richiederà molto tempo", MsgBoxStyle.Information, "attenzione")
                Else
                    If VariabiliGlobali.CollectionArtInDoc.Count > 100 Then
                        MsgBox("Sono stati selezionati più di " & VariabiliGlobali.CollectionArtInDoc.Count & " record " & vbNewLine &
                           "L'operaione richiederà un pò di tempo", MsgBoxStyle.Information, "attenzione")
                    End If
                End If
            End If
        End If


        ' The menu's X is the button's X plus the width of PanRicerche, and its Y is Panel2's top
        ' plus the button height. For example, a button at X 10 with PanRicerche 200 wide opens
        ' the menu at X 210.
        Dim X As Integer = btnEtichette.Location.X + PanRicerche.Width
        Dim Y As Integer = Panel2.Location.Y
        Dim Altezzapul As Integer = btnEtichette.Height
        Y = Y + Altezzapul

        ContextMenuStampaEtichette.Show(Me, X, Y)
    End Sub

    ''' <summary>
    ''' A price-list change always refilters, unlike cmbMarca, which is gated by bitAvviaFiltro.
    ''' </summary>
    Private Sub cmbListino_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cmbListino.SelectionChangeCommitted
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Both this handler and the TextChanged handler below call FiltraRecord, so a single brand
    ''' selection can filter twice.
    ''' </summary>
    Private Sub cmbMarca_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMarca.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    Private Sub cmbMarca_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbMarca.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If

    End Sub

    Private Sub lnkDeselezionaTutti_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDeselezionaTutti.LinkClicked
        DeselezionaTutti()
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As System.Object, e As System.EventArgs) Handles btnApriDlgAnagrafica.Click
        ' Passing Nothing opens the search dialog with an empty search box.
        ApriDLgRicerca(Nothing)
    End Sub

    ''' <summary>
    ''' Returns early while VerificaFormAperto reports a dlgAnagrafica open, so repeated keystrokes
    ''' do not open more dialogs. intElementoSel is reset to 0 before each new search.
    ''' </summary>
    Public Sub ApriDLgRicerca(ByVal strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") = True Then Exit Sub
        intElementoSel = 0
        VisualizzaFormDlgAnagrafica(strCarattere)
    End Sub

    ''' <summary>
    ''' Pre-fills the dialog with the typed character and puts the caret at the end so further
    ''' typing appends to it. The dialog is sized to the width of txtCercaXNominativo with a fixed
    ''' height of 300, and placed at the coordinates returned by Recuperacoordinate_Oggetto after
    ''' CInt conversion.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)
        Dim frm As New dlgAnagrafica
        frm.txtCercaXRagSociale.Text = strCarattere & ""
        frm.txtCercaXRagSociale.SelectionStart = frm.txtCercaXRagSociale.Text.Length
        Dim X As String
        X = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        Dim Y As String
        Y = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")
        Dim w As Integer
        w = txtCercaXNominativo.Width

        frm.ClientSize = New System.Drawing.Size(w, 300)


        frm.Owner = Me

        frm.Location = New System.Drawing.Point(CInt(X), CInt(Y))
        frm.Visualizza(Me, 0, 2, "Rag Sociale")

        ' Show is non-modal, so this method returns at once and does not read the user's choice.
        frm.Show()

    End Sub
    Private Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Select Case e.KeyCode

            ' Backspace clears both the supplier name and its ID, refilters the list, then
            ' repopulates cmbMarca.
            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDFornitore.Text = Nothing
                FiltraRecord()
                PopolaCmbMarcaArticolo()
            Case Else
        End Select
    End Sub
    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress

        ' Any key other than backspace (8) or space (32) opens the search with that character,
        ' converted to a String. e.Handled is not set, so the character also reaches the text box.
        If e.KeyChar <> Convert.ToChar(8) AndAlso e.KeyChar <> Convert.ToChar(32) Then
            ApriDLgRicerca(e.KeyChar)
        End If
    End Sub

    Private Sub btnChiudi_Click(sender As System.Object, e As System.EventArgs) Handles btnChiudi.Click
        ' When no entry was confirmed, intElementoSel and intIDArticolo are reset to 0 before
        ' closing with Cancel.
        If VoceSelezionata = False Then
            intElementoSel = 0
            intIDArticolo = 0
        End If


        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnElimina_Click(sender As System.Object, e As System.EventArgs) Handles btnElimina.Click
        Try

            ' bitEliminaTutti is set to False before any deletion is attempted.
            bitEliminaTutti = False

            If VariabiliGlobali.CollectionArtInDoc.Count = 0 Then
                MessageBox.Show("Selezionare uno o più articoli cliccando sugli appositi check ", "Articolo non selezionato", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                ' With exactly one selected entry, the ID passed to EliminaArticolo is read from
                ' the IDArticolo cell of the grid's current row.
                If VariabiliGlobali.CollectionArtInDoc.Count = 1 Then
                    If MessageBox.Show("Eliminare l'articolo corrente?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Dim Riga As Integer = dgArticolo.CurrentCell.RowIndex
                        Riga = dgArticolo.CurrentRow.Index
                        intIDArticolo = CInt(dgArticolo("IDArticolo", Riga).Value)
                        Dim x As String = Convert.ToString(intIDArticolo)
                        VariabiliGlobali.CollectionArtInDoc.Remove(x)
                        EliminaArticolo(intIDArticolo, False)
                    Else
                        Exit Sub
                    End If
                Else
                    ' The prompt shows the number of selected entries, for example "delle 3 voci
                    ' selezionate" for three checked articles.
                    If MessageBox.Show("Procedere con l'eliminazione delle " & VariabiliGlobali.CollectionArtInDoc.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        For Each objArticolo As Object In VariabiliGlobali.CollectionArtInDoc
                            Dim ID As String = Convert.ToString(objArticolo)
                            VariabiliGlobali.CollectionArtInDoc.Remove(ID)
                            EliminaArticolo(CInt(objArticolo), True)
                        Next
                    Else
                        Exit Sub
                    End If
                End If
            End If
            _NumArticoliregistrati()
            ' After deleting, the counter shows the remaining selection count, formatted by
            ' FormatNumber with no decimals.
            txtArtSelezionati.Text = FormatNumber(VariabiliGlobali.CollectionArtInDoc.Count.ToString, 0)
        Catch ex As Exception
            MessageBox.Show("Errore in: Sub btnElimina_Click" & vbNewLine & ex.Message)
        End Try

    End Sub

    Private Sub btnConferma_Click(sender As System.Object, e As System.EventArgs) Handles btnConferma.Click

        SelezionaVoce()

    End Sub

    ''' <summary>
    ''' Opens the print menu above the bottom panel. X is the panel's X plus the button's X, and Y
    ''' is the panel's top minus the button height minus 15. For example, a panel at Y 500 with a
    ''' 30-pixel button opens the menu at Y 455.
    ''' </summary>
    Private Sub btnPreviewStampa_Click(sender As System.Object, e As System.EventArgs) Handles btnPreviewStampa.Click
        Dim X As Integer 'Coordinata sull'asse X del menu 
        Dim Y As Integer 'Coordinata sull'asse Y del menu 
        Dim Altezzapul As Integer
        Dim larghezzaPul As Integer
        Altezzapul = btnPreviewStampa.Height
        larghezzaPul = btnPreviewStampa.Location.X
        X = panPulsantiInbasso.Location.X + larghezzaPul
        Y = panPulsantiInbasso.Location.Y - Altezzapul - 15
        ContextMenuStampa.Show(Me, X, Y)
    End Sub

    ''' <summary>
    ''' Uses the same placement as the print menu, but measured from the export button.
    ''' </summary>
    Private Sub btnEsportaArticoli_Click(sender As System.Object, e As System.EventArgs) Handles btnEsportaArticoli.Click
        Dim X As Integer 'Coordinata sull'asse X del menu 
        Dim Y As Integer 'Coordinata sull'asse Y del menu 
        Dim Altezzapul As Integer
        Dim larghezzaPul As Integer
        Altezzapul = btnEsportaArticoli.Height
        larghezzaPul = btnEsportaArticoli.Location.X
        X = panPulsantiInbasso.Location.X + larghezzaPul
        Y = panPulsantiInbasso.Location.Y - Altezzapul - 15
        ContextMenuEsporta.Show(Me, X, Y)
    End Sub

    ''' <summary>
    ''' Applies the same selection checks as the other bulk operations, with a shorter hint, then
    ''' passes "Articoli" and the selection collection to visCopiaInArchivi.
    ''' </summary>
    Private Sub btnCopiaInArchivi_Click(sender As System.Object, e As System.EventArgs) Handles btnCopiaInArchivi.Click
        If dgArticolo.RowCount = 0 Then Exit Sub
        If VariabiliGlobali.CollectionArtInDoc.Count = 0 Then
            MsgBox("Selezionare gli articoli cliccando sugli appositi check.", MsgBoxStyle.Information, "Nessun Articolo selezionato")
            Exit Sub
        Else
            If VariabiliGlobali.CollectionArtInDoc.Count > 1000 Then
                MsgBox("Sono stati selezionati troppi record! " & vbNewLine &
                       "Il numero max di record selezionabili per questa operazione è 1000", MsgBoxStyle.Exclamation, "attenzione")
                Exit Sub
            Else
                If VariabiliGlobali.CollectionArtInDoc.Count > 1000 Then
                    MsgBox("Sono stati selezionati più di " & VariabiliGlobali.CollectionArtInDoc.Count & " record " & vbNewLine &
                       "L'operazione richiederà molto tempo", MsgBoxStyle.Information, "attenzione")
                Else
                    If VariabiliGlobali.CollectionArtInDoc.Count > 100 Then
                        MsgBox("Sono stati selezionati più di " & VariabiliGlobali.CollectionArtInDoc.Count & " record " & vbNewLine &
                           "L'operazione richiederà un pò di tempo", MsgBoxStyle.Information, "attenzione")
                    End If
                End If
            End If
        End If

        AperturaForm.visCopiaInArchivi(Me, "Articoli", VariabiliGlobali.CollectionArtInDoc)

    End Sub

    ''' <summary>
    ''' intElementoSel is reset to 0 before the list opens, so a value still 0 afterwards means no
    ''' nominativo was chosen. In that case the typed name is kept, or cleared if blank, and no
    ''' filtering runs. Otherwise the ID goes to txtIDFornitore, the name is looked up and the list
    ''' is refiltered.
    ''' </summary>
    Private Sub btnClienti_Click(sender As System.Object, e As System.EventArgs) Handles btnClienti.Click
        Try
            intElementoSel = 0
            AperturaForm.visElencoNominativiPerDoc(Me, 0, 2)
            Dim strNomeFornitore As String = Trim(txtCercaXNominativo.Text)
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strNomeFornitore) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = strNomeFornitore
                End If
            Else
                txtIDFornitore.Text = intElementoSel
                strNomeFornitore = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                txtCercaXNominativo.Text = Trim(strNomeFornitore)
                FiltraRecord()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CopiaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopiaToolStripMenuItem.Click
        ' Copying is done by sending Ctrl+C to whichever control has focus.
        SendKeys.Send("^c")
    End Sub

    Private Sub IncollaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IncollaToolStripMenuItem.Click
        SendKeys.Send("^v")
    End Sub

    Private Sub ImpostaComeUltimoFocusToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImpostaComeUltimoFocusToolStripMenuItem.Click
        ' Stores the name of the control the context menu was opened on under the key
        ' "UltimoFocus" for this form. ultimoFocusSelezionato reads the same key back.
        Dim strControllo As String = CType(CType(sender, ToolStripItem).Owner, ContextMenuStrip).SourceControl.Name
        _Agg_StatoCampoTesto("UltimoFocus", Me.Name, strControllo)
    End Sub

    Public Sub ultimoFocusSelezionato()
        Dim strControllo As String = _VisStatoCampoTesto("UltimoFocus", Me.Name)

        ' Each known control name gets focus and returns at once.
        If strControllo = "txtDescrizione" Then
            txtDescrizione.Focus()
            Exit Sub
        End If

        If strControllo = "txtCodArticolo" Then
            txtCodArticolo.Focus()
            Exit Sub
        End If
        If strControllo = "txtBarcode" Then
            txtBarcode.Focus()
            Exit Sub
        End If
        If strControllo = "txtCercaXNominativo" Then
            txtCercaXNominativo.Focus()
            Exit Sub
        End If
        If strControllo = "cmbCategoria" Then
            cmbCategoria.Focus()
            Exit Sub
        End If
        If strControllo = "cmbMarca" Then
            cmbMarca.Focus()
            Exit Sub
        End If
        ' An empty or unrecognised stored name falls back to txtCodArticolo.
        txtCodArticolo.Focus()
    End Sub

    ''' <summary>
    ''' Records each grid column's name, display index, header text, width and visibility in
    ''' Colonne.xml, then opens ColonneDg for the same grid. A column that already has an entry is
    ''' left unchanged, so this step never updates an existing entry.
    ''' </summary>
    Private Sub btnMostraNascondiCOlonneInDG_Click(sender As System.Object, e As System.EventArgs) Handles btnMostraNascondiCOlonneInDG.Click

        Dim strNomeDatagrid As String = "dgArticolo"
        ' The same value is written as the IDTipoDoc attribute and given to ColonneDg, so both
        ' work on the same entries.
        Dim intIDTipoDoc As Integer = 106
        Dim strColumn As String() = New String() {"seleziona", "PrezzoListino", "PrezzoListinoIvato", "selezionato", "IDTipologiaArticolo",
                                                  "IDAnagraficaFornitore", "IDcategorie", "IDCodiceIva"}
        VerificaEsistDirectoryConfigurazione()

        ' On first use, the file is created with only an empty ColonneDg root element.
        If File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then
            Dim xmlDoc As XmlTextWriter = New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
            xmlDoc.WriteStartDocument(True)
            xmlDoc.Formatting = System.Xml.Formatting.Indented
            xmlDoc.Indentation = 2
            xmlDoc.WriteStartElement("ColonneDg")
            xmlDoc.WriteEndElement()
            xmlDoc.WriteEndDocument()
            xmlDoc.Close()
        End If

        For Colonna As Int32 = 0 To Me.dgArticolo.ColumnCount - 1
            Dim strNomeColonna As String = Me.dgArticolo.Columns(Colonna).Name
            Dim displayIndex As Integer = Me.dgArticolo.Columns(Colonna).DisplayIndex
            Dim headertext As String = Me.dgArticolo.Columns(Colonna).HeaderText
            Dim intLarghezza As Integer = Me.dgArticolo.Columns(Colonna).Width
            Dim isVisible As Boolean = Me.dgArticolo.Columns(Colonna).Visible
            Dim xmlDoc As New XmlDocument
            ' The file is reloaded for every column, so each entry saved in an earlier pass is
            ' seen by the next lookup.
            xmlDoc.Load(pathCartellaConfig() & "\Colonne.xml")
            ' For a column named Barcode, the query is /ColonneDg/dgArticolo[@IDTipoDoc='106' and
            ' @Col='Barcode'].
            Dim msg As XmlNodeList = xmlDoc.SelectNodes("/ColonneDg/" & strNomeDatagrid &
                                                        "[@IDTipoDoc='" & intIDTipoDoc & "' and @Col='" & strNomeColonna & "']")
            If msg.Count = 0 Then
                Dim xmlDoc1 As New XmlDocument
                xmlDoc1.Load(pathCartellaConfig() & "\Colonne.xml")
                Dim NodoPadre As XmlNode = xmlDoc1.CreateNode(XmlNodeType.Element, strNomeDatagrid, Nothing)

                Dim xmlAttIDTipoDoc As XmlAttribute = xmlDoc1.CreateAttribute("IDTipoDoc")
                ' The Integer is converted to text on assignment. Visible is likewise written as
                ' True or False.
                xmlAttIDTipoDoc.Value = intIDTipoDoc
                NodoPadre.Attributes.Append(xmlAttIDTipoDoc)

                Dim xmlAttColumn As XmlAttribute = xmlDoc1.CreateAttribute("Col")
                xmlAttColumn.Value = strNomeColonna
                NodoPadre.Attributes.Append(xmlAttColumn)

                xmlDoc1.DocumentElement.AppendChild(NodoPadre)

                Dim NodoColonna As XmlNode
                NodoColonna = xmlDoc1.CreateElement("Name")
                NodoColonna.InnerText = strNomeColonna

                Dim NodoIndex As XmlNode
                NodoIndex = xmlDoc1.CreateElement("Index")
                NodoIndex.InnerText = displayIndex


                Dim NodoHeaderText As XmlNode
                NodoHeaderText = xmlDoc1.CreateElement("HeaderText")
                NodoHeaderText.InnerText = headertext

                Dim NodoLarghezza As XmlNode
                NodoLarghezza = xmlDoc1.CreateElement("Width")
                NodoLarghezza.InnerText = intLarghezza

                Dim NodoIsVisible As XmlNode
                NodoIsVisible = xmlDoc1.CreateElement("Visible")
                NodoIsVisible.InnerText = isVisible


                NodoPadre.AppendChild(NodoColonna)
                NodoPadre.AppendChild(NodoIndex)
                NodoPadre.AppendChild(NodoHeaderText)
                NodoPadre.AppendChild(NodoLarghezza)
                NodoPadre.AppendChild(NodoIsVisible)

                ' Appending a node that is already a child moves it to the end, so each column
                ' still appears once.
                xmlDoc1.DocumentElement.AppendChild(NodoPadre)
                xmlDoc1.Save(pathCartellaConfig() & "\Colonne.xml")
            End If
        Next

        If intIDTipoDoc <> 0 Then
            Dim Colonne = New ColonneDg

            Colonne.IdTipoDocumento = intIDTipoDoc

            Colonne.strNomeDatagrid = strNomeDatagrid
            ' strColumn is the list of column names handed to PopolaDg.
            Colonne.PopolaDg(strColumn)
            Colonne.Owner = Me


            ' The column dialog is modal, so this handler ends only after it closes.
            Colonne.ShowDialog()
        Else
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Confirms the current row: for FrmAnagrafiche (button "Conferma") the article id is left in
    ''' intElementoSel and the list closes; for any other owner (button "Visualizza") the article
    ''' card opens.
    ''' </summary>
    Public Sub SelezionaVoce()
        If dgArticolo.RowCount = 0 Then Exit Sub
        numriga = dgArticolo.CurrentRow.Index
        intElementoSel = CInt(dgArticolo.Item("IDArticolo", numriga).Value)
        intIDArticolo = intElementoSel
        If Owner.Name = "FrmAnagrafiche" Then
            VoceSelezionata = True
            Me.Close()
        Else
            ApriArticoloInAnagarafica(Me, intElementoSel)
        End If
    End Sub

    Sub PopolaCmbMarcaArticolo()
        Dim ds As DataSet
        ds = cl._DataSet("SELECT * FROM Tab_Marche " & _
                         "ORDER BY Marca", "Tab_Marche")

        cmbMarca.DataSource = ds.Tables("Tab_Marche")
        cmbMarca.DisplayMember = "Marca"
        cmbMarca.ValueMember = "IDMarca"
        cmbMarca.Text = Nothing
    End Sub

    ''' <summary>
    ''' Deletes one article when SQL_ConsentiEliminArticolo allows it (bitMultipla: part of a
    ''' multiple deletion), then filters the list again.
    ''' </summary>
    Public Sub EliminaArticolo(ByVal intIDArticolo As Integer, ByVal bitMultipla As Boolean)
        Try
            If Not SQL_ConsentiEliminArticolo(intIDArticolo, bitMultipla) Then
                Exit Sub
            End If
            SQL_ProcEliminazioneArticolo(intIDArticolo)
            FiltraRecord()
        Catch ex As Exception
            MessageBox.Show("Errore in: Sub EliminaArticolo" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub _NumArticoliregistrati()
        txtNumArticoliRegistrati.Text = ContaNumRecord_Articoli(Nothing, False)
    End Sub
End Class
