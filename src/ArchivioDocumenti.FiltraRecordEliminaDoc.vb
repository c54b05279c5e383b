Imports System.Security.Cryptography
Imports System.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.Reporting.WinForms

Partial Public Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reloads the document held in intIDDoc from TabDocumenti and writes its columns into the
    ''' grid's current row, so an edited document shows its new values without refiltering the whole
    ''' grid. The method changes only the current row, so intIDDoc must refer to the document shown
    ''' in that row when it is called. Any exception is caught and ignored, so the row keeps
    ''' whatever cells were already written before the failure.
    ''' </summary>
    Public Sub AggiornaRigaModificata()

        Try

            ' The target row is taken once, before the query, so every cell written below goes to
            ' the same row even if the loop runs more than once.
            Dim intIndiceRiga As Integer = dgElenco.CurrentRow.Index

            Dim objPerDoc As DataSet = New DataSet

            ' The query selects by document ID, so it normally returns zero or one row. With zero
            ' rows the loop below does not run and the grid row stays unchanged.
            objPerDoc = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", "TabDocumenti")

            Dim intIDUtente As Integer
            Dim intIDAgente As Integer
            Dim intIDAnagrafica As Integer

            Dim strNumFattFornitore As String
            Dim datDataFattFornitore As Date
            Dim strNumDDT As String
            Dim datDataDDT As Date

            Dim strCodDocumento As String

            Dim strSiglaCassa As String


            With objPerDoc.Tables(0)

                ' If the query returns more than one row, each row overwrites the same grid cells,
                ' and the last row returned is what remains visible.
                For i As Integer = 0 To .Rows.Count - 1

                    ' Null foreign keys are shown as 0 rather than left empty, so other code that
                    ' reads IDUtente, IDAgente or IDAnagrafica from the grid always finds an
                    ' integer.
                    If objPerDoc.Tables(0).Rows(i)("IDUtente") Is DBNull.Value Then
                        intIDUtente = 0
                    Else
                        intIDUtente = objPerDoc.Tables(0).Rows(i)("IDUtente")
                    End If
                    dgElenco.Item("IDUtente", intIndiceRiga).Value = intIDUtente

                    If objPerDoc.Tables(0).Rows(i)("IDAgente") Is DBNull.Value Then
                        intIDAgente = 0
                    Else
                        intIDAgente = objPerDoc.Tables(0).Rows(i)("IDAgente")
                    End If
                    dgElenco.Item("IDAgente", intIndiceRiga).Value = intIDAgente

                    If objPerDoc.Tables(0).Rows(i)("IDAnagrafica") Is DBNull.Value Then
                        intIDAnagrafica = 0
                    Else
                        intIDAnagrafica = objPerDoc.Tables(0).Rows(i)("IDAnagrafica")
                    End If
                    dgElenco.Item("IDAnagrafica", intIndiceRiga).Value = intIDAnagrafica


                    ' A null supplier invoice number becomes an empty string, while a non-null one
                    ' is trimmed of padding before display.
                    If objPerDoc.Tables(0).Rows(i)("NumFattFornitore") Is DBNull.Value Then
                        strNumFattFornitore = ""
                    Else
                        strNumFattFornitore = Trim(objPerDoc.Tables(0).Rows(i)("NumFattFornitore"))
                    End If
                    dgElenco.Item("NumFattFornitore", intIndiceRiga).Value = strNumFattFornitore

                    ' Null dates are assigned Nothing, which for a Date is its minimum value, not
                    ' a blank cell.
                    If objPerDoc.Tables(0).Rows(i)("DataFattFornitore") Is DBNull.Value Then
                        datDataFattFornitore = Nothing
                    Else
                        datDataFattFornitore = objPerDoc.Tables(0).Rows(i)("DataFattFornitore")
                    End If
                    dgElenco.Item("DataFattFornitore", intIndiceRiga).Value = datDataFattFornitore

                    ' A null delivery note number is stored as Nothing rather than an empty
                    ' string, unlike the supplier invoice number above.
                    If objPerDoc.Tables(0).Rows(i)("NumDDT") Is DBNull.Value Then
                        strNumDDT = Nothing
                    Else
                        strNumDDT = objPerDoc.Tables(0).Rows(i)("NumDDT")
                    End If
                    dgElenco.Item("NumDDT", intIndiceRiga).Value = strNumDDT

                    If objPerDoc.Tables(0).Rows(i)("DataDDT") Is DBNull.Value Then
                        datDataDDT = Nothing
                    Else
                        datDataDDT = objPerDoc.Tables(0).Rows(i)("DataDDT")
                    End If
                    dgElenco.Item("DataDDT", intIndiceRiga).Value = datDataDDT

                    ' Calling ToString on a DBNull value gives an empty string, so these text
                    ' columns need no separate null check before Trim.
                    dgElenco.Item("Numerazione", intIndiceRiga).Value = Trim(objPerDoc.Tables(0).Rows(i)("Numerazione").ToString)

                    dgElenco.Item("Col_RifOrdine", intIndiceRiga).Value = Trim(objPerDoc.Tables(0).Rows(i)("RifOrdine").ToString)
                    dgElenco.Item("Ora", intIndiceRiga).Value = Trim(objPerDoc.Tables(0).Rows(i)("Ora").ToString)

                    ' The cash register column is written only when it has a value, so a null here
                    ' leaves the cell's previous content in place.
                    If objPerDoc.Tables(0).Rows(i)("IDCassa") IsNot DBNull.Value Then
                        strSiglaCassa = objPerDoc.Tables(0).Rows(i)("IDCassa")
                        dgElenco.Item("IDCassa", intIndiceRiga).Value = strSiglaCassa
                    End If

                    ' DataDocumento is read without a null check, so a null document date raises
                    ' an exception that the outer Catch swallows, and every cell after this point
                    ' stays unchanged.
                    Dim DataDocumento As Date
                    DataDocumento = objPerDoc.Tables(0).Rows(i)("DataDocumento")

                    ' The value read from DataDocumento is written to the document date column.
                    dgElenco.Item("DataDocumento", intIndiceRiga).Value = DataDocumento

                    dgElenco.Item("DescrizioneDoc", intIndiceRiga).Value = Trim(objPerDoc.Tables(0).Rows(i)("DescrizioneDoc").ToString)

                    dgElenco.Item("RagSociale_Nominativo", intIndiceRiga).Value = Trim(objPerDoc.Tables(0).Rows(i)("RagSociale_Nominativo").ToString)


                    ' As with IDCassa, CodDocumento and StatoDocumento are updated only when not
                    ' null, so null values leave the old text in the grid.
                    If objPerDoc.Tables(0).Rows(i)("CodDocumento") IsNot DBNull.Value Then
                        strCodDocumento = Trim(objPerDoc.Tables(0).Rows(i)("CodDocumento").ToString)

                        dgElenco.Item("CodDocumento", intIndiceRiga).Value = strCodDocumento
                    End If


                    dgElenco.Item("Piva", intIndiceRiga).Value = Trim(objPerDoc.Tables(0).Rows(i)("Piva").ToString)

                    dgElenco.Item("CodiceFiscale", intIndiceRiga).Value = Trim(objPerDoc.Tables(0).Rows(i)("CodiceFiscale").ToString)

                    If objPerDoc.Tables(0).Rows(i)("StatoDocumento") IsNot DBNull.Value Then
                        dgElenco.Item("StatoDocumento", intIndiceRiga).Value = Trim(objPerDoc.Tables(0).Rows(i)("StatoDocumento").ToString)
                    End If


                    ' The year and the totals are copied as raw database values with no null
                    ' handling, so a DBNull is placed in the cell as it is.
                    dgElenco.Item("AnnoDocumento", intIndiceRiga).Value = objPerDoc.Tables(0).Rows(i)("AnnoDocumento")

                    dgElenco.Item("ModalitàPagamento", intIndiceRiga).Value = Trim(objPerDoc.Tables(0).Rows(i)("ModalitàPagamento").ToString)

                    dgElenco.Item("TotaleImponibile", intIndiceRiga).Value = objPerDoc.Tables(0).Rows(i)("TotaleImponibile")

                    dgElenco.Item("TotaleIVA", intIndiceRiga).Value = objPerDoc.Tables(0).Rows(i)("TotaleIVA")

                    dgElenco.Item("TotaleIvato", intIndiceRiga).Value = objPerDoc.Tables(0).Rows(i)("TotaleIvato")

                    dgElenco.Item("NettoAPagare", intIndiceRiga).Value = objPerDoc.Tables(0).Rows(i)("NettoAPagare")

                    dgElenco.Item("TotaleCosto", intIndiceRiga).Value = objPerDoc.Tables(0).Rows(i)("TotaleCosto")

                    ' The withholding percentage and amount default to 0 when null, so the grid
                    ' shows 0 instead of an empty cell.
                    Dim percRitAcconto As Single
                    If objPerDoc.Tables(0).Rows(i)("percSuImponRitAcc") Is DBNull.Value Then
                        percRitAcconto = 0
                    Else
                        percRitAcconto = objPerDoc.Tables(0).Rows(i)("percSuImponRitAcc")
                    End If
                    dgElenco.Item("percSuImponRitAcc", intIndiceRiga).Value = percRitAcconto

                    Dim RitAcconto As Single
                    If objPerDoc.Tables(0).Rows(i)("RitAcconto") Is DBNull.Value Then
                        RitAcconto = 0
                    Else
                        RitAcconto = objPerDoc.Tables(0).Rows(i)("RitAcconto")
                    End If
                    dgElenco.Item("RitAcconto", intIndiceRiga).Value = RitAcconto


                    ' Cash tendered and change are converted with CSng, so they are held as Single
                    ' even if the column type is wider.
                    Dim intContante As Single
                    If objPerDoc.Tables(0).Rows(i)("Contante") Is DBNull.Value Then
                        intContante = 0
                    Else
                        intContante = CSng(objPerDoc.Tables(0).Rows(i)("Contante"))
                    End If
                    dgElenco.Item("Contante", intIndiceRiga).Value = intContante

                    Dim intResto As Single
                    If objPerDoc.Tables(0).Rows(i)("Resto") Is DBNull.Value Then
                        intResto = 0
                    Else
                        intResto = CSng(objPerDoc.Tables(0).Rows(i)("Resto"))
                    End If
                    dgElenco.Item("Resto", intIndiceRiga).Value = intResto


                    ' The amount already paid is kept as Decimal, and a null value is shown as
                    ' Decimal.Zero.
                    Dim intTotaleSaldato As Decimal
                    If objPerDoc.Tables(0).Rows(i)("TotaleSaldato") Is DBNull.Value Then
                        intTotaleSaldato = Decimal.Zero
                    Else
                        intTotaleSaldato = objPerDoc.Tables(0).Rows(i)("TotaleSaldato")
                    End If
                    dgElenco.Item("TotaleSaldato", intIndiceRiga).Value = intTotaleSaldato


                    dgElenco.Item("TotaleSaldoResiduo", intIndiceRiga).Value = objPerDoc.Tables(0).Rows(i)("TotaleSaldoResiduo")

                    dgElenco.Item("Esportato", intIndiceRiga).Value = objPerDoc.Tables(0).Rows(i)("Esportato")


                    ' A null deposit becomes 0, and any other value is converted to Decimal with
                    ' CDec.
                    Dim fltAcconto As Decimal
                    If objPerDoc.Tables(0).Rows(i)("Acconto") Is DBNull.Value Then
                        fltAcconto = 0
                    Else
                        fltAcconto = CDec(objPerDoc.Tables(0).Rows(i)("Acconto"))
                    End If
                    dgElenco.Item("Acconto", intIndiceRiga).Value = fltAcconto


                    dgElenco.Item("Pagato", intIndiceRiga).Value = objPerDoc.Tables(0).Rows(i)("Pagato")


                    ' IDTipoDocGenerato set to 0 means the document has not been included in
                    ' another document. A null value is mapped to that same 0.
                    Dim IDTipoDocGenerato As Integer
                    If objPerDoc.Tables(0).Rows(i)("IDTipoDocGenerato") Is DBNull.Value Then
                        IDTipoDocGenerato = 0
                    Else
                        IDTipoDocGenerato = objPerDoc.Tables(0).Rows(i)("IDTipoDocGenerato")
                    End If

                    dgElenco.Item("IDTipoDocGenerato", intIndiceRiga).Value = IDTipoDocGenerato

                    dgElenco.Item("ScontrinoEmesso", intIndiceRiga).Value = objPerDoc.Tables(0).Rows(i)("ScontrinoEmesso")

                Next

            End With

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Deletes one document through the shared deletion procedure and then refilters the grid. The
    ''' document type passed with the ID is read from the grid's current row on every call, not from
    ''' the row that holds intIDDoc.
    ''' </summary>
    Public Sub EliminaDoc(ByVal intIDDoc As Integer)

        Dim intIndiceRiga As Integer = dgElenco.CurrentRow.Index

        Dim intTipoDocumento As Integer = dgElenco.Item("TipoDocumento", intIndiceRiga).Value

        ' The deletion procedure receives both ID and type. Exceptions are not caught here, so
        ' they reach the caller's Try block.
        ModSQL_AggDocumenti.SQL_ProcEliminazioneDocumento(intIDDoc, intTipoDocumento)

        ' FiltraRecord reloads the grid after each deletion. When several documents are deleted,
        ' the grid is rebuilt once per document.
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Deletes the selected grid rows after the demo-version and inclusion checks and a Yes/No
    ''' confirmation. The selected IDs are gathered into CollectionDocSelect, which is cleared on
    ''' entry, on every cancel or block, and at the end, so it never keeps IDs between clicks.
    ''' </summary>
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click


        CollectionDocSelect.Clear()

        ' In the evaluation version, deletion is blocked before any selection is read.
        If verDemoLimitIns = True Then
            MessageBox.Show("Nella versione di valutazione non è possibile eliminare i documenti regìstrati!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' An empty grid has no selection to delete, so the method returns silently.
        If dgElenco.RowCount = 0 Then
            Return
        End If

        Dim intIDDoc As Integer
        ' SelectedRows is enumerated in the grid's own order. The loop stops at the first row that
        ' is included in another document; otherwise intIDDoc holds the ID of the last row
        ' enumerated. The checks below and the single-document path use that ID.
        For Each R As DataGridViewRow In dgElenco.SelectedRows
            intIDDoc = R.Cells("IDDocumento").Value
            CollectionDocSelect.Add(intIDDoc)
            If SQL_RicavaIDDocGenerato(intIDDoc) <> 0 Then Exit For
        Next

        ' A non-zero generated-document ID means this document was already carried into another
        ' one. Deletion is refused, and the message names the containing document's type through
        ' SQL_RicavaTipoDocGenerato.
        If SQL_RicavaIDDocGenerato(intIDDoc) <> 0 Then
            MessageBox.Show("Il documento selezionato è incluso nel documento " & vbCrLf _
                                    & vbCrLf _
                                    & SQL_RicavaTipoDocGenerato(intIDDoc) + vbCrLf _
                                    & "Per procedere è necessario annullare il documento generato ",
                            "Eliminazione Documento non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CollectionDocSelect.Clear()
            Exit Sub
        End If

        ' With no selected rows the loop added nothing, so there is nothing to confirm.
        If CollectionDocSelect.Count = 0 Then Exit Sub

        ' One document gets a short confirmation, while several get a message that includes the
        ' count, for example "Procedere con l'eliminazione delle 3 voci selezionate?".
        If CollectionDocSelect.Count = 1 Then

            If MessageBox.Show("Eliminare il Documento corrente??", My.Application.Info.Title, MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question) = DialogResult.Yes Then
                Try

                    ' The wait cursor and the Attendere form are shown before the delete and
                    ' closed on both the success and the exception path, so neither stays on
                    ' screen after a failure.
                    Cursor = Cursors.WaitCursor
                    Attendere.Show()

                    ' The single-document case deletes the ID left by the selection loop, which is
                    ' the only ID when one row is selected.
                    EliminaDoc(intIDDoc)

                    Cursor = Cursors.Default
                    Attendere.Close()

                Catch ex As Exception

                    Cursor = Cursors.Default
                    Attendere.Close()
                    MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
            Else

                CollectionDocSelect.Clear()
                Exit Sub

            End If
        Else

            If MessageBox.Show("Procedere con l'eliminazione delle " & CollectionDocSelect.Count & " voci selezionate?", My.Application.Info.Title,
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question) = DialogResult.Yes Then
                Try

                    Cursor = Cursors.WaitCursor
                    Attendere.Show()

                    ' Each ID is deleted in turn. An exception stops the loop at that document, so
                    ' documents before it stay deleted and the ones after it are kept.
                    For Each IDdoc As Object In CollectionDocSelect
                        EliminaDoc(IDdoc)
                    Next

                    Cursor = Cursors.Default
                    Attendere.Close()

                Catch ex As Exception

                    Cursor = Cursors.Default
                    Attendere.Close()
                    MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
            Else

                CollectionDocSelect.Clear()
                Exit Sub

            End If

        End If

        ' The list is also cleared after a completed deletion, so the next click starts with an
        ' empty collection.
        CollectionDocSelect.Clear()

    End Sub


    ''' <summary>
    ''' Binds the operator combo to the UTENTI table, showing NomeUtente and using IDUtente as the
    ''' value. FiltraRecord passes this selected value as the operator filter.
    ''' </summary>
    Public Sub PopolaUtenti()

        Dim objUtenti As DataSet

        ' The second argument, "IDUtente", is passed as the ordering or key column. The first
        ' argument, Nothing, applies no user filter.
        objUtenti = SQL_DSTabUTENTI(Nothing, "IDUtente")

        cmbOperatore.DataSource = objUtenti.Tables("UTENTI")

        cmbOperatore.DisplayMember = "NomeUtente"
        cmbOperatore.ValueMember = "IDUtente"

    End Sub

    ''' <summary>
    ''' The focused field is highlighted in yellow, and the highlight is removed in LostFocus.
    ''' </summary>
    Private Sub txtNumDoc_GotFocus(sender As Object, e As EventArgs) Handles txtNumDoc.GotFocus
        YellowColor(txtNumDoc)
    End Sub

    Private Sub txtNumDoc_LostFocus(sender As Object, e As EventArgs) Handles txtNumDoc.LostFocus
        WhiteColor(txtNumDoc)
    End Sub

    Private Sub cmbAnno1_TextChanged(sender As Object, e As EventArgs) Handles cmbAnno1.TextChanged
    End Sub

    ''' <summary>
    ''' Enter reruns the filter on demand, although TextChanged below already refilters on every
    ''' edit.
    ''' </summary>
    Private Sub txtNumDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumDoc.KeyDown

        If e.KeyCode = Keys.Enter Then

            FiltraRecord()

        End If

    End Sub

    Private Sub cmbAnno1_GotFocus(sender As Object, e As EventArgs) Handles cmbAnno1.GotFocus
        YellowColor(cmbAnno1)
    End Sub

    Private Sub cmbAnno1_LostFocus(sender As Object, e As EventArgs) Handles cmbAnno1.LostFocus
        WhiteColor(cmbAnno1)
    End Sub

    Private Sub cmbAnno1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAnno1.KeyDown
        If e.KeyCode = Keys.Enter Then
            FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' Picking a year refilters straight away, and typing a year and pressing Enter does the same
    ''' through the KeyDown handler.
    ''' </summary>
    Private Sub cmbAnno1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnno1.SelectedIndexChanged
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user picks a month, not when code sets the
    ''' selection, so filling the combo does not start a search.
    ''' </summary>
    Private Sub cmbFiltraMese_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFiltraMese.SelectionChangeCommitted
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' This handler refilters on any key, not only Enter.
    ''' </summary>
    Private Sub cmbNumSec_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Each keystroke in the number box reruns the full archive query.
    ''' </summary>
    Private Sub txtNumDoc_TextChanged(sender As Object, e As EventArgs) Handles txtNumDoc.TextChanged
        FiltraRecord()
    End Sub

    Private Sub txtPostazioneVendita_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtPostazioneVendita.TextChanged
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Typing a document number clears the name search box, so a number search does not also filter
    ''' by the previous name.
    ''' </summary>
    Private Sub txtNumDoc_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumDoc.KeyPress
        txtCercaXNominativo.Text = Nothing
    End Sub

    ''' <summary>
    ''' SelezionaTipoDoc runs before the filter so that any type-dependent setup is in place when
    ''' FiltraRecord reads the combo's SelectedValue.
    ''' </summary>
    Private Sub cmbTipoDoc_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) _
        Handles cmbTipoDoc.SelectionChangeCommitted
        SelezionaTipoDoc()
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Saves the chosen sort order under this control's name and the form name, then refilters with
    ''' the new order.
    ''' </summary>
    Private Sub cmbOrdinaPer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmbOrdinaPer.SelectedIndexChanged

        Dim strOrdinaPer As String = ""
        ' Len2 is used as a Boolean here, so any non-zero length counts as text present. An empty
        ' choice is saved as an empty string.
        If Len2(cmbOrdinaPer.Text) Then strOrdinaPer = Trim(cmbOrdinaPer.Text)

        _Agg_StatoCampoTesto("cmbOrdinaPer", Me.Name, strOrdinaPer)

        ' bitAvviaFiltro prevents this save-and-refilter step from triggering a query before the
        ' form has finished loading.
        If bitAvviaFiltro = True Then FiltraRecord()

    End Sub

    ''' <summary>
    ''' The grid is refiltered only when the option's caption matches this exact text, so clicks
    ''' under any other caption change nothing.
    ''' </summary>
    Private Sub opzVisDocGenerati_Click(sender As Object, e As EventArgs) Handles opzVisDocGenerati.Click

        If opzVisDocGenerati.Text = "Visualizza Doc. Inclusi" Then FiltraRecord()

    End Sub

    Private Sub opzFiltraOrdiniEvasi_Click(sender As Object, e As EventArgs) Handles opzFiltraOrdiniNonEvasi.Click

        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Reads every filter control, turns each empty field into Nothing or 0, and passes everything
    ''' in one call to DSArchivioDocumenti, which loads the grid. The method does nothing until
    ''' bitAvviaFiltro is True or while no document type is chosen.
    ''' </summary>
    Public Sub FiltraRecord()

        If bitAvviaFiltro = True Then

            ' Len returns an Integer that is used here as a Boolean, so an empty type combo skips
            ' the whole query.
            If Len(cmbTipoDoc.Text) Then

                Dim strSQL As New StringBuilder
                Dim percorso As String = String.Empty
                Dim intTipoDoc As Integer = Convert.ToInt32(cmbTipoDoc.SelectedValue)

                ' The chosen type is also stored in the field intTipoDocumento, which the
                ' payment-status check below reads.
                intTipoDocumento = intTipoDoc

                Dim strNumDoc As String
                ' The reference date is built from the fields intAnnoCorr, intMeseCorr and
                ' giornoCorr, so those fields must hold a valid day before this runs, or the
                ' DateTime constructor throws.
                Dim strDataDoc As Nullable(Of DateTime) = New DateTime(intAnnoCorr, intMeseCorr, giornoCorr)

                Dim intAnnoDoc As Integer
                Integer.TryParse(cmbAnno1.Text, intAnnoDoc)


                Dim intOrdinaPerCorrente As Integer = Convert.ToInt32(cmbOrdinaPer.SelectedIndex)

                strDescrizioneDoc = DSFiltraDescrDocumento(intTipoDoc)

                ' The title shows the current calendar year from DataNow, not the year chosen in
                ' cmbAnno1.
                Me.Text = "Archivio Documenti " & strDescrizioneDoc & " - Anno:" & Convert.ToInt32(DataNow().Year)

                ' The period options are checked in sequence, and the last checked option wins.
                ' "Ad oggi" clears percorso to Nothing, which selects no period path.
                If opzGiornoCorr.Checked = True Then percorso = "GiornoCorr"
                If opzMeseCorrente.Checked = True Then percorso = "MeseCorr"
                If opzAnno.Checked = True Then percorso = "PerAnno"
                If opzDate.Checked = True Then percorso = "PerDate"
                If opzDataFattFornitore.Checked = True Then percorso = "PerDateFattFornitore"
                If opzAdOggi.Checked = True Then percorso = Nothing


                Dim NominativoDest As String
                Dim intIDAnagr As String

                ' With the destination-name option checked, the search uses the typed name and
                ' ignores the account ID. Otherwise it uses the ID, so only one of the two is ever
                ' sent.
                If chkNominativoInDestinazione.Checked = True Then
                    If Len2(txtCercaXNominativo.Text) Then
                        NominativoDest = Trim(txtCercaXNominativo.Text)
                    Else
                        NominativoDest = Nothing
                    End If
                    intIDAnagr = Nothing
                Else
                    If Len2(txtIDAnagr.Text) Then
                        intIDAnagr = txtIDAnagr.Text
                    Else
                        intIDAnagr = Nothing
                    End If
                    NominativoDest = Nothing
                End If

                Dim intIDConto As String
                If Len2(txtIDConto.Text) Then
                    intIDConto = txtIDConto.Text
                Else
                    intIDConto = Nothing
                End If

                Dim strDescrizioneCausale As String
                If Len2(cmbCausale.Text) Then
                    strDescrizioneCausale = Trim(cmbCausale.Text)
                Else
                    strDescrizioneCausale = Nothing
                End If

                If Len2(txtNumDoc.Text) Then
                    strNumDoc = Trim(txtNumDoc.Text)
                Else
                    strNumDoc = Nothing
                End If

                Dim numDocRicevuto As String
                If Len2(txtNumDocRicevuto.Text) Then
                    numDocRicevuto = Trim(txtNumDocRicevuto.Text)
                Else
                    numDocRicevuto = Nothing
                End If

                Dim StrOperatore As String
                ' The operator filter sends the combo's IDUtente value, not the name shown. An
                ' empty combo text sends Nothing.
                If Len2(cmbOperatore.Text) Then
                    StrOperatore = Convert.ToString(cmbOperatore.SelectedValue)
                Else
                    StrOperatore = Nothing
                End If

                Dim strPostazioneVendita As String
                If Len2(txtPostazioneVendita.Text) Then
                    strPostazioneVendita = Trim(txtPostazioneVendita.Text)
                Else
                    strPostazioneVendita = Nothing
                End If

                Dim strCodCC As String
                If Len2(cmbCentriDiCosto.Text) Then
                    strCodCC = Convert.ToString(cmbCentriDiCosto.SelectedValue)
                Else
                    strCodCC = Nothing
                End If

                Dim strScontrinoEmesso As String
                ' When the included-documents option is unchecked, the string "True" is passed as
                ' the receipt filter. When it is checked, Nothing is passed, which applies no
                ' receipt filter.
                If opzVisDocGenerati.Checked = True Then
                    strScontrinoEmesso = Nothing
                Else
                    strScontrinoEmesso = "True"
                End If

                Dim strOrdineEvaso As String
                If opzFiltraOrdiniNonEvasi.Checked = True Then
                    strOrdineEvaso = "VisOrdiniNonEvasi"
                Else
                    strOrdineEvaso = "VisOrdiniEvasiENon"
                End If


                Dim bitStatoDoc As String

                ' If none of the three payment options is checked, bitStatoDoc stays Nothing.
                If opzSaldate.Checked = True Then
                    bitStatoDoc = "Saldate"
                ElseIf opzDaSaldare.Checked = True Then
                    bitStatoDoc = "NonSaldate"
                ElseIf opzSaldateENonSaldate.Checked = True Then
                    bitStatoDoc = Nothing
                End If

                ' Paid or unpaid filtering is kept only for document types 2, 3, 8, 9, 10 and 13.
                ' For example, type 5 with "Saldate" checked is sent as Nothing.
                If Not {2, 3, 8, 9, 10, 13}.Contains(intTipoDocumento) Then
                    bitStatoDoc = Nothing
                End If


                Dim intIDMag As Integer

                ' The combo's SelectedIndex is used only to detect a choice, and index 0 is
                ' treated as no warehouse. Otherwise the warehouse ID is looked up by the
                ' displayed name, so a picked name gives its real ID rather than its list
                ' position.
                If Len2(cmbMagazzino.Text) = 0 Then
                    intIDMag = 0
                Else
                    intIDMag = Convert.ToInt32(cmbMagazzino.SelectedIndex)
                End If

                Dim cdmag As Integer
                If intIDMag <> 0 Then
                    cdmag = SQL_RicavaIDMagazzino(Trim(cmbMagazzino.Text))
                Else
                    cdmag = 0
                End If

                Dim strCriterioRicerca As String
                ' If none of the number-match options is checked, strCriterioRicerca stays
                ' Nothing.
                If opzCheiniziaPerNUM.Checked = True Then
                    strCriterioRicerca = "CheiniziaPer"
                ElseIf opzCheContieneNUM.Checked = True Then
                    strCriterioRicerca = "CheContiene"
                ElseIf opzUgualeNUM.Checked = True Then
                    strCriterioRicerca = "Uguale"
                End If


                Dim intIDAnagrafica As Integer

                ' The account filter is sent as an Integer only when
                ' _AttivaProcedArtInVIsione_Taldevex returns True. Otherwise 0 is passed, and the
                ' text-based intIDAnagr above still applies.
                If _AttivaProcedArtInVIsione_Taldevex() = True Then
                    If Len2(txtIDAnagr.Text) = 0 Then
                        intIDAnagrafica = 0
                    Else
                        intIDAnagrafica = txtIDAnagr.Text
                    End If
                Else
                    intIDAnagrafica = 0
                End If


                Dim intIDAgente As Integer
                ' An empty agent combo means no agent filter, and 0 is sent. Otherwise the agent's
                ' SelectedValue is converted to an integer.
                If Len2(cmbAgente.Text) = 0 Then
                    intIDAgente = 0
                Else
                    intIDAgente = Convert.ToInt32(cmbAgente.SelectedValue)
                End If


                Dim strLiberoString1 As String
                If Len2(txtLibero1.Text) Then
                    strLiberoString1 = Trim(txtLibero1.Text)
                Else
                    strLiberoString1 = Nothing
                End If

                Dim strLiberoString2 As String
                If Len2(txtLibero2.Text) Then
                    strLiberoString2 = Trim(txtLibero2.Text)
                Else
                    strLiberoString2 = Nothing
                End If

                Dim strLiberoString3 As String
                If Len2(txtLibero3.Text) Then
                    strLiberoString3 = Trim(txtLibero3.Text)
                Else
                    strLiberoString3 = Nothing
                End If

                Dim strXMLInviato As String
                ' Each of the three e-invoice states maps to a marker string for Yes or No, or to
                ' Nothing when neither option is checked, which leaves that state unfiltered.
                If opzXMLInviato_SI.Checked = True Then
                    strXMLInviato = "XMLInviato_SI"
                ElseIf opzXMLInviato_NO.Checked = True Then
                    strXMLInviato = "XMLInviato_NO"
                Else
                    strXMLInviato = Nothing
                End If

                Dim strXMLCreato As String
                If opzXMLCreato_SI.Checked = True Then
                    strXMLCreato = "XMLCreato_SI"
                ElseIf opzXMLCreato_NO.Checked = True Then
                    strXMLCreato = "XMLCreato_NO"
                Else
                    strXMLCreato = Nothing
                End If

                Dim strXMLConsegnato As String
                If opzXMLConsegnato_SI.Checked = True Then
                    strXMLConsegnato = "XMLConsegnato_SI"
                ElseIf opzXMLConsegnato_NO.Checked = True Then
                    strXMLConsegnato = "XMLConsegnato_NO"
                Else
                    strXMLConsegnato = Nothing
                End If

                ' The sync-state filter sends 1 by default, and 0 when the user asks to see
                ' documents not synchronized with the WMS.
                Dim strSymcSyncStato As Integer = 1
                If chkMostraNoSyncWMS.Checked = True Then
                    strSymcSyncStato = 0
                End If

                Dim strCodVettore As String = Nothing
                If Len2(cmbVettori.Text) Then
                    strCodVettore = Trim(cmbVettori.Text)
                End If

                ' DataInizio and DataFine are passed directly from fields, while every other
                ' argument was built above. The argument order must match the DSArchivioDocumenti
                ' signature, because all the arguments are positional.
                DSArchivioDocumenti(intTipoDoc, percorso, NominativoDest,
                                    strNumDoc,
                                    strDataDoc,
                                    DataInizio,
                                    DataFine,
                                    intAnnoDoc,
                                    intOrdinaPerCorrente,
                                    strScontrinoEmesso,
                                    intIDAnagr,
                                    numDocRicevuto,
                                    StrOperatore,
                                    strPostazioneVendita,
                                    strOrdineEvaso,
                                    bitStatoDoc,
                                    strCodCC,
                                    cdmag,
                                    chkNominativoInDestinazione.Checked,
                                    strDescrizioneCausale,
                                    strCriterioRicerca,
                                    intIDAnagrafica,
                                    Nothing,
                                    intIDAgente,
                                    strLiberoString1,
                                    strLiberoString2,
                                    strLiberoString3,
                                    strXMLInviato,
                                    strXMLCreato,
                                    strXMLConsegnato,
                                    strSymcSyncStato,
                                    intIDConto,
                                    strCodVettore
                                    )

            End If
        End If

    End Sub

    ''' <summary>
    ''' Converts an Italian month name into its number, for example "Marzo" gives 3 and "Dicembre"
    ''' gives 12. Any other text, including an empty string or an abbreviation, returns 0.
    ''' </summary>
    Public Function OttieniNumeroMese(nomeMese As String) As Integer
        Select Case nomeMese
            Case "Gennaio" : Return 1
            Case "Febbraio" : Return 2
            Case "Marzo" : Return 3
            Case "Aprile" : Return 4
            Case "Maggio" : Return 5
            Case "Giugno" : Return 6
            Case "Luglio" : Return 7
            Case "Agosto" : Return 8
            Case "Settembre" : Return 9
            Case "Ottobre" : Return 10
            Case "Novembre" : Return 11
            Case "Dicembre" : Return 12
            Case Else : Return 0
        End Select
    End Function

End Class
