Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.Reporting.WinForms
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form_SituazioniScorte
    Inherits System.Windows.Forms.Form

#Region "Eventi LostFocus e GotFocus textbox"

    Private Sub txtDescrizione_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtFornitore_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFornitore.GotFocus
        YellowColor(txtFornitore)
    End Sub

    Private Sub txtFornitore_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFornitore.LostFocus
        WhiteColor(txtFornitore)
    End Sub

#End Region

    ''' <summary>
    ''' Empties the shared selection collection and resets intIDArticolo to 0 before closing, so
    ''' nothing checked here is left in those values, and returns Cancel as the dialog result to a
    ''' caller that opened this form modally.
    ''' </summary>
    Private Sub btnCLose_Click(sender As Object, e As EventArgs) Handles btnCLose.Click
        CollectionArtInDoc.Clear()
        intIDArticolo = 0
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Needs at least one grid row and at least one article in CollectionArtInDoc, which only the
    ''' checkbox click handler fills. It then opens frmArtSottoscortaPerOrdine modally with the
    ''' current year and the checked articles.
    ''' </summary>
    Private Sub btnCreaOrdineAlFornitore_Click(sender As Object, e As EventArgs) Handles btnCreaOrdineAlFornitore.Click
        If dgSituazioneScorte.RowCount = 0 Then
            Exit Sub
        End If
        ' The document year comes from the system clock's current year, not from any date shown on
        ' the form.
        Dim intGioAnno As Integer = CInt(Now.Year)
        'Verifica che non ci siano record con check selezionati nella datagrid dei sotto scorta
        'oppure che ci siano righe nella collection non ha senso andare avanti
        If CollectionArtInDoc.Count = 0 Then
            ' No article is checked, so the user is warned and the order form is never opened.
            MessageBox.Show("Selezionare uno o più articoli cliccando sugli appositi check ", "Articolo non selezionato", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            'Apri form articoli sotto scorta per fare l'ordine
            Dim dlgImportaSottoScorta As New frmArtSottoscortaPerOrdine()
            ' Every property is assigned before ShowDialog, so all of them are in place when the
            ' dialog starts running.
            With dlgImportaSottoScorta
                .Owner = Me
                .intAnnoDocumento = intGioAnno
                ' Value 4 is the same document type that the QtàOrdinata subquery in
                ' FiltraSituazioneScorte sums outstanding quantities for.
                .intIDTipoDoc_Fattura_Vbanco = 4
                .FormPadre = Me.Name

                ' PanOpzOrdineCliente e opzOrdineCliente sono utili solo quando
                ' il form viene chiamato da form ordini
                .PanOpzOrdineCliente.Visible = False
                .opzOrdineCliente.Visible = False

                ' The collection holds the checked article IDs as Integer items keyed by their
                ' string form, for example item 57 under key "57".
                .collectionArtInSottoscorta = CollectionArtInDoc
                ' ShowDialog blocks this form until the order dialog is closed.
                .ShowDialog()
            End With
        End If

    End Sub

#Region " DataGrid "

    ''' <summary>
    ''' Handling DataError with an empty body stops the grid from showing its default error dialog
    ''' when a bound value cannot be formatted or parsed.
    ''' </summary>
    Private Sub dgElenco_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgSituazioneScorte.DataError
    End Sub

    ' gestione click singolo articolo
    Private Sub dgElenco_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSituazioneScorte.CellContentClick
        ' Toggles the selection checkbox and keeps CollectionArtInDoc in step with it. An empty
        ' (DBNull) or False cell becomes True: the row's article ID is added under its string key
        ' and the row turns yellow. A True cell becomes False: the ID is removed by that key and
        ' the row turns white. For example, checking article 57 adds item 57 under key "57", and
        ' unchecking it removes "57".
        Try

            If dgSituazioneScorte.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim objCelladgr As DataGridViewCell
            ' The cell is read from CurrentCell, which the click has already moved to the clicked
            ' cell, instead of from the event arguments.
            objCelladgr = Me.dgSituazioneScorte.CurrentCell
            ' collection articoli selezionati per fare ordine
            Dim intIDArticolo As Integer
            Dim RigaCorrente As Integer = objCelladgr.RowIndex
            ' check iniziale articolo
            If objCelladgr.ColumnIndex = FnumCol(Me.dgSituazioneScorte, "seleziona") Then
                ' There are three cell states. DBNull means the row has never been ticked since
                ' the grid was bound, True means it is ticked, and any other value (False after an
                ' untick) falls into the final Else branch.
                If dgSituazioneScorte.Rows(RigaCorrente).Cells("seleziona").Value Is DBNull.Value Then
                    'MESSAGGIO SELEZIONE documento
                    dgSituazioneScorte.Rows(RigaCorrente).Cells("seleziona").Value = True
                    intIDArticolo = CInt(dgSituazioneScorte.Item("IDArticolo", RigaCorrente).Value)
                    Dim strIDArticolo As String = Convert.ToString(intIDArticolo)
                    ' The article ID is stored as the item and its text as the key, so the Remove
                    ' call in the next branch can find it by the same string.
                    CollectionArtInDoc.Add(intIDArticolo, strIDArticolo)
                    ' The yellow background is the only visual cue, apart from the checkbox
                    ' itself, of which rows are in the collection.
                    dgSituazioneScorte.Rows(RigaCorrente).DefaultCellStyle.BackColor = Color.Yellow
                ElseIf dgSituazioneScorte.Rows(RigaCorrente).Cells("seleziona").Value = True Then
                    ' QUI SE TOLGO IL CHECK RIMUOVO L'ARTICOLO DALLA COLLECTION
                    dgSituazioneScorte.Rows(RigaCorrente).Cells("seleziona").Value = False
                    intIDArticolo = CInt(dgSituazioneScorte.Item("IDArticolo", RigaCorrente).Value)
                    Dim strIDArticolo As String = Convert.ToString(intIDArticolo)
                    ' The removal uses the key, so it needs exactly the string form that Add used
                    ' for this article.
                    CollectionArtInDoc.Remove(strIDArticolo)
                    ' White restores the normal background. Any other colouring this row had
                    ' before it was checked is not restored.
                    dgSituazioneScorte.Rows(RigaCorrente).DefaultCellStyle.BackColor = Color.White
                Else
                    ' caso che l'articolo venga visualizzato di nuovo sotto scorta
                    ' dopo una variazione tipo Qta o prezzo 
                    'MESSAGGIO SELEZIONE documento
                    dgSituazioneScorte.Rows(RigaCorrente).Cells("seleziona").Value = True
                    ' A row that was unchecked earlier is checked again with the same steps as the
                    ' first branch. Its key was removed on untick, so it can be added again.
                    intIDArticolo = CInt(dgSituazioneScorte.Item("IDArticolo", RigaCorrente).Value)
                    Dim strIDArticolo As String = Convert.ToString(intIDArticolo)
                    CollectionArtInDoc.Add(intIDArticolo, strIDArticolo)
                    dgSituazioneScorte.Rows(RigaCorrente).DefaultCellStyle.BackColor = Color.Yellow
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    ' proprietà cella
    Private Sub dgElenco_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgSituazioneScorte.CellFormatting
    End Sub

    ''' <summary>
    ''' Double-click writes the current row's article ID into the shared intIDArticolo and the
    ''' quantity in txtQtaDaCar into QtàArticolo. Convert.ToInt32 throws a FormatException if
    ''' txtQtaDaCar is empty or not a whole number.
    ''' </summary>
    Private Sub dgElenco_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgSituazioneScorte.DoubleClick
        If dgSituazioneScorte.RowCount = 0 Then
            Exit Sub
        End If
        Dim intRow As Integer = dgSituazioneScorte.CurrentCell.RowIndex
        intRow = dgSituazioneScorte.CurrentRow.Index
        ' Column 0 is the hidden IDArticolo column that Refreshdati configures, so the ID is read
        ' by position rather than by name.
        intIDArticolo = dgSituazioneScorte.Item(0, intRow).Value
        QtàArticolo = Convert.ToInt32(txtQtaDaCar.Text)

        If VerificaFormAperto("Form_Ordini") Then
            Dim intIDMagazzino As Integer = Convert.ToInt32(CStr(cmbMagazzino.SelectedItem("IDMagazzino")))
        End If
    End Sub

    ''' <summary>
    ''' Does the same as a double-click on the grid: it stores the current row's article ID and the
    ''' quantity from txtQtaDaCar into the shared variables. The same numeric-text requirement
    ''' applies to txtQtaDaCar.
    ''' </summary>
    Private Sub btnSeleziona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeleziona.Click
        If dgSituazioneScorte.RowCount = 0 Then
            Exit Sub
        End If

        Dim intRow As Integer = dgSituazioneScorte.CurrentCell.RowIndex
        intRow = dgSituazioneScorte.CurrentRow.Index
        QtàArticolo = Convert.ToInt32(txtQtaDaCar.Text)
        intIDArticolo = dgSituazioneScorte.Item(0, intRow).Value
        If VerificaFormAperto("Form_Ordini") Then
            Dim intIDMagazzino As Integer = Convert.ToInt32(CStr(cmbMagazzino.SelectedItem("IDMagazzino")))
        End If
    End Sub

#End Region          

#Region " Procedure speciali "

    ''' <summary>
    ''' Fills both warehouse combos with "Tutti i Magazzini" at index 0, then the warehouse names in
    ''' dataset order. FiltraSituazioneScorte treats index 0 as no warehouse filter and looks up any
    ''' other entry's ID by its displayed name, so that first entry must stay at index 0.
    ''' </summary>
    Public Sub PopolaSceltaMagazzini()
        Dim dsMagazzini As DataSet
        Dim strMagazzino As String
        ' Clearing first means repeated calls rebuild the lists instead of appending duplicate
        ' names.
        cmbMagazzino.Items.Clear()
        cmbMagazzino.Items.Add("Tutti i Magazzini")
        cmbMagazzino2.Items.Clear()
        cmbMagazzino2.Items.Add("Tutti i Magazzini")
        ' Only the first table of the returned DataSet and its Magazzino column are read.
        dsMagazzini = SQL_DSTabMagazzini(Nothing)
        For I As Integer = 0 To dsMagazzini.Tables(0).Rows.Count - 1
            strMagazzino = dsMagazzini.Tables(0).Rows(I).Item("Magazzino")
            cmbMagazzino.Items.Add(strMagazzino)
            cmbMagazzino2.Items.Add(strMagazzino)
        Next
    End Sub

    ''' <summary>
    ''' Builds and runs a three-level nested SQL query, then binds the result to the grid. The
    ''' innermost query groups articles of the current company, with their supplier name and stock
    ''' movements, per article (and per warehouse when one is chosen). dev1 adds NumeroGiorni, dev2
    ''' applies the stock-state filter, and dev3 adds the optional end-of-stock date, its filter and
    ''' the ORDER BY. Checked articles are cleared first because the grid rows are replaced.
    ''' </summary>
    Public Sub FiltraSituazioneScorte()
        'Inizializza il contenitore della collection
        CollectionArtInDoc.Clear()
        'Inizializzazione della variabile contenente la stringa in linguaggio SQL
        Dim strFiltro As New StringBuilder
        ' strRaggruppamento stays empty unless a warehouse is chosen. It then adds C.IDMagazzino
        ' both to the select list and to the GROUP BY of the inner query.
        Dim strRaggruppamento As New StringBuilder
        ' Fragments declared here but never assigned stay Nothing. VB's & operator treats Nothing
        ' as an empty string, so any clause not used for the current filters simply disappears
        ' from the SQL text.
        Dim strSorgente_TabMovimentazioneF As String
        Dim strSorgente_TabMovimentazioneG As String
        Dim strSorgente_TabMovimentazioneH As String
        Dim strSelect_Dev1 As String   ' seleziona dati finali dalla tab dev1
        Dim strFrom_Dev1 As String ' sorgente tabella dev1
        Dim strSelect_Dev2 As String   ' seleziona dati finali dalla tab dev2
        Dim strFrom_Dev2 As String ' sorgente tabella dev2
        Dim strSelect_Dev3 As String   ' seleziona dati finali dalla tab dev3
        Dim strFrom_Dev3 As String
        Dim strWhere_Quantità As String
        Dim strWhere_QuantitàDev2 As String
        Dim strWhere_QuantitàDev3 As String   '  filtro where per la dev3
        Dim strOrderParam As String     '    parametri di ordinamento
        ' Parameters for barcode, code and description collect here and are attached to the
        ' command after the SQL is built. @IDFornitore is added separately, at the same point.
        Dim lstParametri As New System.Collections.Generic.List(Of SqlParameter)
        ' Indice del magazzino selezionato nella combo
        Dim intStatoScorte As Integer
        ' A blank warehouse text is forced to 0, the same as picking "Tutti i Magazzini". Any
        ' other index, including -1 for typed text that matches no item, counts as a specific
        ' warehouse.
        If Len2(cmbMagazzino.Text) = 0 Then
            intStatoScorte = 0
        Else
            intStatoScorte = Convert.ToInt32(cmbMagazzino.SelectedIndex)
        End If
        ' Verifica che un fornitore sia scelto o meno
        If Len2(txtIDFornitore.Text) = 0 Then
        Else
            ' Stringa fornitore inserita attraverso la stringa generale
            ' compilata ad ogni rotazione
            strFiltro.Append("AND A.IDAnagraficaFornitore LIKE @IDFornitore + '%'")
        End If

        '' Verifiche filtro tipologia ricerca su barcode
        If Trim(txtBarcode.Text) <> String.Empty Then
            ' The barcode is first resolved through RecuperaIDArtDaBarcode. A non-zero ID filters
            ' on that single article. A result of 0 falls back to comparing the Barcode column
            ' directly through the @Barcode parameter.
            Dim intID As Integer
            intID = RecuperaIDArtDaBarcode(Trim(txtBarcode.Text))
            If intID <> 0 Then
                strFiltro.Append(" AND A.IDArticolo = '" & intID & "'")
            Else
                strFiltro.Append(" AND A.Barcode = @Barcode")
                lstParametri.Add(New SqlParameter("@Barcode", Trim(txtBarcode.Text)))
            End If
        End If

        '' Verifiche filtro tipologia ricerca su codice articolo
        If Trim(txtCodArticolo.Text) <> String.Empty Then
            ' Three match modes: starts with, contains, or equals. For example, "AB" becomes LIKE
            ' 'AB%' or LIKE '%AB%', or must equal AB. If none of the three options is checked, no
            ' code filter is added even when the box has text.
            If Me.opzCheIniziaPerCodArt.Checked = True Then
                strFiltro.Append(" AND A.CodiceArticolo LIKE @CodArticolo + '%'")
                lstParametri.Add(New SqlParameter("@CodArticolo", Trim(txtCodArticolo.Text)))
            ElseIf Me.opzCheContieneCodArt.Checked = True Then
                strFiltro.Append(" AND A.CodiceArticolo LIKE '%' + @CodArticolo + '%'")
                lstParametri.Add(New SqlParameter("@CodArticolo", Trim(txtCodArticolo.Text)))
            ElseIf Me.opzUgualeACodArt.Checked = True Then
                strFiltro.Append(" AND A.CodiceArticolo = @CodArticolo")
                lstParametri.Add(New SqlParameter("@CodArticolo", Trim(txtCodArticolo.Text)))
            End If
        End If

        '' Verifiche filtro tipologia ricerca su Descrizione articolo
        If Trim(txtDescrizione.Text) <> String.Empty Then
            ' Starts-with matching is used only when that option is checked. Any other state uses
            ' contains matching, and the parameter is added in both cases.
            If Me.opzCheiniziaPerDescr.Checked = True Then
                strFiltro.Append("AND A.Descrizione LIKE @Descrizione + '%'")
            Else
                strFiltro.Append("AND A.Descrizione LIKE '%' + @Descrizione + '%'")
            End If
            lstParametri.Add(New SqlParameter("@Descrizione", Trim(txtDescrizione.Text)))
        End If

        ' se è scelto un magazzino specifico filtra e raggruppa per magazzino
        Dim intIDMagazzino As Integer
        ' With a specific warehouse chosen, its ID is looked up by name. It filters the main
        ' WHERE, is added to the grouping, and restricts the sold, purchased and unloading-date
        ' subqueries through strWhere_Quantità. For example, an ID of 5 appends IDMagazzino = '5'
        ' in all of those places.
        If CInt(intStatoScorte) <> 0 Then
            intIDMagazzino = SQL_RicavaIDMagazzino(Trim(cmbMagazzino.Text))
            strFiltro.Append("AND IDMagazzino = '" & intIDMagazzino & "'")
            strRaggruppamento.Append(", C.IDMagazzino ")
            strSorgente_TabMovimentazioneF = ", IDMagazzino "
            ' condizione di filtro
            strWhere_Quantità = " AND (IDMagazzino = '" & intIDMagazzino & "') "
        End If

        ' Calcolo QtàOrdinata
        Dim ICM_DettaglioNonConsegnato As String
        ' QtàOrdinata is the sum of QtaDaConsegnare over document detail rows of type 4 for the
        ' outer article A, linked through the HAVING clause. It is 0 when there are none.
        ' strWhere_Quantità is not appended, so this sum ignores the warehouse filter.
        ICM_DettaglioNonConsegnato = " ISNULL((SELECT SUM(QtaDaConsegnare) AS Qtà" _
                              & " FROM TabDocumenti_Dettaglio" _
                              & " GROUP BY IDTipoDocumento,  " _
                              & " IDTipoDocumento, IDarticolo" _
                              & " HAVING (A.IDArticolo = IDarticolo) AND (IDTipoDocumento = '4')), 0) AS QtàOrdinata, "

        ' Calcolo DataUltimoScarico
        Dim ICM_DataUltimoScarico As String
        ' The latest DataOperazione among unloading movements linked to a document for article A,
        ' restricted to the chosen warehouse when there is one. Grouping yields several maxima,
        ' and TOP 1 with a descending order keeps the overall latest.
        ICM_DataUltimoScarico = " (SELECT TOP (1) MAX(DataOperazione) AS Data  " _
                              & " FROM MovimentazioneArticoli C " _
                              & " GROUP BY IDArticolo, TipoMovimento, IDMagazzino, IDDocumento, " _
                              & "IDAzienda, IDAnagrafica " _
                              & " HAVING (TipoMovimento = 'SCARICO') AND " _
                              & "(IDDocumento <> 0) AND (A.IDArticolo = IDArticolo) " & strWhere_Quantità _
                              & " ORDER BY Data DESC) AS DataUltimoScarico, "

        ' Calcolo DataPrimoScarico
        Dim ICM_DataPrimoScarico As String
        ' Mirror of DataUltimoScarico: the earliest document-linked unloading date. dev1 turns the
        ' span between the two dates into NumeroGiorni.
        ICM_DataPrimoScarico = " (SELECT  TOP (1) MIN(DataOperazione) AS Data " _
                              & " FROM MovimentazioneArticoli C " _
                              & " GROUP BY IDArticolo, TipoMovimento, IDMagazzino, IDDocumento, " _
                              & "IDAzienda, IDAnagrafica " _
                              & " HAVING (TipoMovimento = 'SCARICO') AND " _
                              & "(IDDocumento <> 0) AND (A.IDArticolo = IDArticolo) " _
                              & " " & strWhere_Quantità & " ORDER BY Data) AS DataPrimoScarico, "
        Dim ICM_QtàVenduta As String
        ' QtàVenduta totals Scaricato over SCARICO movements, leaving out 'Rettifica quantità'
        ' adjustments. It becomes 0 when nothing matches. Grouping by IDMagazzino, when a
        ' warehouse is chosen, lets the HAVING clause apply the warehouse condition.
        ICM_QtàVenduta = " ISNULL((SELECT SUM(Scaricato) AS QtàVenduta  " _
                        & " FROM MovimentazioneArticoli C " _
                        & " WHERE (TipoMovimento = N'SCARICO') AND (TipologiaConto <> N'Rettifica quantità')  "
        ICM_QtàVenduta &= " GROUP BY IDArticolo " & strSorgente_TabMovimentazioneF _
                       & " HAVING (A.IDArticolo = IDArticolo) " & strWhere_Quantità & " ), 0) AS QtàVenduta, "

        Dim ICM_QtàAcquistata As String
        ' QtàAcquistata is the same calculation for CARICO movements, totalling Caricato with
        ' adjustments left out.
        ICM_QtàAcquistata = " ISNULL((SELECT SUM(Caricato) AS QtàAcquistata  " _
                        & " FROM MovimentazioneArticoli C " _
                        & " WHERE (TipoMovimento = N'CARICO') AND (TipologiaConto <> N'Rettifica quantità')  "
        ICM_QtàAcquistata &= " GROUP BY IDArticolo " & strSorgente_TabMovimentazioneF _
                       & " HAVING (A.IDArticolo = IDArticolo) " & strWhere_Quantità & " ), 0) AS QtàAcquistata, "
        Dim strSorgente_TabArticoli As String
        ' QtàDisponibile sums Caricato minus Scaricato over every joined movement, adjustments
        ' included. For example, loads of 10 and 5 with an unload of 3 give 12. An article with no
        ' movements gets NULL from the LEFT JOIN, which ISNULL turns into 0.
        strSorgente_TabArticoli = "SELECT TOP (100) PERCENT A.IDArticolo, " _
                                & " ISNULL(SUM(C.Caricato - C.Scaricato), 0) AS QtàDisponibile, "
        strSorgente_TabArticoli &= ICM_DettaglioNonConsegnato & ICM_DataUltimoScarico & ICM_DataPrimoScarico & ICM_QtàVenduta & ICM_QtàAcquistata
        ' The RIGHT OUTER JOIN keeps articles that have no matching supplier record. Every plain
        ' column added to this select list must also be added to the GROUP BY below, and then
        ' carried through the dev1, dev2 and dev3 lists to reach the grid.
        strSorgente_TabArticoli &= " A.QtàMinima, A.QtàRiordino,  A.CodiceArticolo, A.IDcategorie, A.Descrizione, A.UM, " _
            & " A.PrezzoFornitore, A.IDAnagraficaFornitore, A.Barcode, A.Assemblato, " _
            & " B.DescrizioneNominativo " & strRaggruppamento.ToString.Substring(0) _
            & " FROM ANAGRAFICA B RIGHT OUTER JOIN ARTICOLI A ON B.IDAnagrafica = A.IDAnagraficaFornitore LEFT OUTER JOIN " _
            & " MovimentazioneArticoli C ON A.IDArticolo = C.IDArticolo " _
            & " WHERE A.IDAzienda = '" & intIDAziendaCorrente & "' " _
            & strFiltro.ToString.Substring(0) _
            & " GROUP BY A.IDArticolo, A.CodiceArticolo, A.IDcategorie, A.Descrizione, A.UM, A.PrezzoFornitore, " _
            & " A.IDAnagraficaFornitore, A.Barcode, A.Assemblato, A.QtàMinima, A.QtàRiordino, B.DescrizioneNominativo " & strRaggruppamento.ToString.Substring(0)
        ' The stock state is matched by the exact combo text. Text that matches no Case leaves the
        ' dev2 filter and the ORDER BY empty, so every article is listed in no set order. The "Da
        ' ordinare" label is hidden unless that case turns it back on.
        Dim strStatoScorte As String
        strStatoScorte = Trim(cmbStatoScorte.Text)
        lblDaOrdinare.Visible = False
        Select Case strStatoScorte
            Case "- Sotto scorta"
                ' Below minimum means stock plus quantity on order is at or under the minimum. For
                ' example, 3 available plus 2 ordered against a minimum of 5 gives 5 ≤ 5, so the
                ' article is listed. Articles with a minimum of 0 are excluded.
                strWhere_QuantitàDev2 = " WHERE(QtàDisponibile + QtàOrdinata <= QtàMinima) AND (QtàMinima > 0) "
                col_QtàVendutaGiornaliera.Visible = False
                col_DataFinescorta.Visible = False
                strOrderParam = " ORDER BY Descrizione "
            Case "- Disponibili in Magazzino"
                ' Lists only articles with positive available stock. The two date-based columns
                ' are hidden because they are computed only in the "Da ordinare" case.
                strWhere_QuantitàDev2 = " WHERE QtàDisponibile > 0 "
                col_QtàVendutaGiornaliera.Visible = False
                col_DataFinescorta.Visible = False
                strOrderParam = " ORDER BY Descrizione "
            Case "- Esauriti"
                ' Only negative availability counts here, so an article at exactly 0 appears
                ' neither in this list nor in the available list.
                strWhere_QuantitàDev2 = " WHERE QtàDisponibile < 0 "
                col_QtàVendutaGiornaliera.Visible = False
                col_DataFinescorta.Visible = False
                strOrderParam = " ORDER BY Descrizione "
            Case "- In arrivo"
                ' Incoming means a positive outstanding quantity on type 4 documents, whatever the
                ' current stock.
                strWhere_QuantitàDev2 = " WHERE QtàOrdinata > 0 "
                col_DataFinescorta.Visible = False
                col_QtàVendutaGiornaliera.Visible = False
                strOrderParam = " ORDER BY Descrizione "
            Case "- Da ordinare"
                ' Lists articles above their minimum and predicts when stock runs out. dev2
                ' computes daily sales as QtàVenduta divided by NumeroGiorni. dev3 adds
                ' (QtàOrdinata + QtàDisponibile) divided by that rate, cast to whole days, to
                ' today's date. For example, 60 sold over 30 days gives 2 per day, and 10
                ' available plus 4 ordered gives 7 days ahead. Rows are sorted soonest first.
                strWhere_QuantitàDev2 = " WHERE(QtàDisponibile + QtàOrdinata > QtàMinima) "
                strSorgente_TabMovimentazioneG = ", ISNULL((QtàVenduta/NumeroGiorni), 0) AS QtàVendutaGiornaliera "
                strWhere_QuantitàDev3 = ", QtàVendutaGiornaliera, DATEADD(DAY, CAST((QtàOrdinata + QtàDisponibile) / QtàVendutaGiornaliera AS int), CONVERT(date, GETDATE())) AS DataFinescorta "
                col_QtàVendutaGiornaliera.Visible = True
                col_DataFinescorta.Visible = True
                strOrderParam = " ORDER BY DataFinescorta "
                ' Despite its name, strFrom_Dev3 holds the dev3 WHERE clause. It keeps only
                ' articles with a positive day span and positive sales.
                strFrom_Dev3 = " WHERE (NumeroGiorni > 0) AND (QtàVenduta > 0) "
                lblDaOrdinare.Visible = True
        End Select
        ' Stringa select dev1
        strSelect_Dev1 = "SELECT TOP (100) PERCENT IDArticolo, QtàOrdinata, ISNULL(DATEDIFF(day, DataPrimoScarico, DataUltimoScarico), 0) AS NumeroGiorni, " _
                        & "CodiceArticolo, IDcategorie, Descrizione, UM,  " _
                        & "PrezzoFornitore, IDAnagraficaFornitore, Barcode, Assemblato, " _
                        & "QtàMinima, QtàRiordino,  QtàDisponibile, QtàVenduta, QtàAcquistata, DataUltimoScarico, DescrizioneNominativo " & strSorgente_TabMovimentazioneF _
                        & " FROM (" & strSorgente_TabArticoli & ") AS dev1 "

        ' dev1 adds NumeroGiorni, the days between the first and last unloading, or 0 when either
        ' date is NULL. dev2 selects from dev1, adds the optional daily-sales column and applies
        ' the stock-state filter. A column missing from one level's list cannot be used at the
        ' next level.
        strSelect_Dev2 = "SELECT TOP (100) PERCENT IDArticolo, QtàOrdinata, NumeroGiorni, " _
                        & "CodiceArticolo, IDcategorie, Descrizione, UM,  " _
                        & "PrezzoFornitore, IDAnagraficaFornitore, Barcode, Assemblato, " _
                        & "QtàMinima, QtàRiordino,  QtàDisponibile, QtàVenduta, QtàAcquistata, DataUltimoScarico, DescrizioneNominativo " & strSorgente_TabMovimentazioneF _
                        & strSorgente_TabMovimentazioneG _
                        & " FROM (" & strSelect_Dev1 & ") AS dev2 " _
                        & strWhere_QuantitàDev2

        ' dev3 is the query actually executed. It renames DescrizioneNominativo to UltimoFornitore
        ' and adds the optional end-of-stock columns, so grid columns must bind to these final
        ' names.
        strSelect_Dev3 = "SELECT TOP (100) PERCENT IDArticolo, QtàOrdinata, NumeroGiorni, " _
                        & "CodiceArticolo, IDcategorie, Descrizione, UM,  " _
                        & "PrezzoFornitore, IDAnagraficaFornitore, Barcode, Assemblato, " _
                        & "QtàMinima, QtàRiordino,  QtàDisponibile, QtàVenduta, QtàAcquistata, DataUltimoScarico, DescrizioneNominativo as UltimoFornitore " & strWhere_QuantitàDev3 _
                        & " FROM (" & strSelect_Dev2 & ") AS dev3 " _
                        & strFrom_Dev3 _
                        & strOrderParam
        'Connessione al database
        Dim dbConnection As New SqlConnection(GetConnectionString)
        'Inizializzazione del database adapter
        Dim dbAdapter As New SqlDataAdapter(strSelect_Dev3, dbConnection)
        ' This check matches the one that added the @IDFornitore placeholder, so the parameter is
        ' supplied exactly when the SQL refers to it.
        If Len2(txtIDFornitore.Text) <> 0 Then
            dbAdapter.SelectCommand.Parameters.AddWithValue("@IDFornitore", Trim(txtIDFornitore.Text))
        End If
        ' The list is created fresh on every call, so each parameter object is attached to this
        ' command only.
        For Each objParametro As SqlParameter In lstParametri
            dbAdapter.SelectCommand.Parameters.Add(objParametro)
        Next
        'Inizializzazione dell'insieme di dati
        Dim dbDataSet As New DataSet
        'Apertura della connessione al database
        dbConnection.Open()
        'Riempimento dell'insieme di dati
        dbAdapter.Fill(dbDataSet, "ARTICOLI")
        'Chiusura della connessione al database
        dbConnection.Close()
        'Disabilitazione della generazione automatica delle colonne della datagrid
        dgSituazioneScorte.AutoGenerateColumns = False
        'Collegamento della datagrid con il database
        dgSituazioneScorte.DataSource = dbDataSet
        ' DataMember must match the "ARTICOLI" name passed to Fill. With AutoGenerateColumns off,
        ' only existing grid columns whose DataPropertyName matches a result column show data.
        dgSituazioneScorte.DataMember = "ARTICOLI"
        'Salvataggio della query al database in una variabile pubblica
        DSSituazioneScorte = dbDataSet ' usato x aprire form di dettaglio movimentazione articolo da conto relativo
        'Visualizzazione numero di record nella label
        txtNumRecord.Text = Convert.ToInt32(dgSituazioneScorte.RowCount)
    End Sub

#End Region

#Region " Griglie "

#Region "Datagrid Esportazione offerte"

    ''' <summary>
    ''' Binds the ARTICOLI table of the given DataSet and configures grid columns by position. It
    ''' inserts checkbox columns at indexes 1 and 11, which shifts every later column one place to
    ''' the right. Because it then reaches index 14, the grid must hold at least 13 columns
    ''' beforehand, and each call inserts two more columns.
    ''' </summary>
    Public Sub Refreshdati(ByVal ds As DataSet)
        'definizione delle colonne non generate automaticamente della griglia
        Dim cmbTipo As New DataGridViewCheckBoxColumn
        Dim cbAssemblato As New DataGridViewCheckBoxColumn
        'Disabilitazione della generazione automatica delle colonne della datagrid
        dgSituazioneScorte.AutoGenerateColumns = False
        'Collegamento della datagrid con il database
        dgSituazioneScorte.DataSource = ds
        dgSituazioneScorte.DataMember = "ARTICOLI"

        ' Column 0 holds the hidden article ID that the double-click and Select handlers read by
        ' index.
        dgSituazioneScorte.Columns(0).Visible = False
        dgSituazioneScorte.Columns(0).DataPropertyName = "IDArticolo"
        dgSituazioneScorte.Columns(0).Name = "IDArticolo"
        dgSituazioneScorte.Columns(0).HeaderText = "IDArticolo"

        ' This applies to the column at index 1 before the insert on the next line moves it to
        ' index 2.
        dgSituazioneScorte.Columns(1).Visible = True
        dgSituazioneScorte.Columns.Insert(1, cmbTipo)
        ' The inserted checkbox column is the selection column that the cell-click handler uses to
        ' build CollectionArtInDoc.
        dgSituazioneScorte.Columns(1).DataPropertyName = "Seleziona"
        dgSituazioneScorte.Columns(1).Name = "Seleziona"
        dgSituazioneScorte.Columns(1).HeaderText = ""
        dgSituazioneScorte.Columns(1).Width = 20
        dgSituazioneScorte.Columns(1).Resizable = DataGridViewTriState.NotSet

        dgSituazioneScorte.Columns(2).Visible = True
        dgSituazioneScorte.Columns(2).ReadOnly = True
        dgSituazioneScorte.Columns(2).DataPropertyName = "CodiceArticolo"
        dgSituazioneScorte.Columns(2).Name = "CodiceArticolo"
        dgSituazioneScorte.Columns(2).HeaderText = "Cod.Articolo"
        dgSituazioneScorte.Columns(2).Width = 150


        dgSituazioneScorte.Columns(3).Visible = False
        dgSituazioneScorte.Columns(3).DataPropertyName = "IDCategorie"
        dgSituazioneScorte.Columns(3).Name = "IDCategorie"
        dgSituazioneScorte.Columns(3).HeaderText = "IDCategorie"

        dgSituazioneScorte.Columns(4).Visible = True
        dgSituazioneScorte.Columns(4).ReadOnly = True
        dgSituazioneScorte.Columns(4).DataPropertyName = "Descrizione"
        dgSituazioneScorte.Columns(4).Name = "Descrizione"
        dgSituazioneScorte.Columns(4).HeaderText = "Descrizione"
        dgSituazioneScorte.Columns(4).Width = 400
        dgSituazioneScorte.Columns(4).MinimumWidth = 300
        dgSituazioneScorte.Columns(4).Resizable = DataGridViewTriState.True
        dgSituazioneScorte.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


        dgSituazioneScorte.Columns(5).Visible = True
        dgSituazioneScorte.Columns(5).ReadOnly = True
        dgSituazioneScorte.Columns(5).DataPropertyName = "UM"
        dgSituazioneScorte.Columns(5).Name = "UM"
        dgSituazioneScorte.Columns(5).HeaderText = "UM"
        dgSituazioneScorte.Columns(5).Width = 70


        dgSituazioneScorte.Columns(6).Visible = False
        dgSituazioneScorte.Columns(6).DataPropertyName = "IDAnagraficaFornitore"
        dgSituazioneScorte.Columns(6).Name = "IDAnagraficaFornitore"
        dgSituazioneScorte.Columns(6).HeaderText = "IDAnagraficaFornitore"

        dgSituazioneScorte.Columns(7).Visible = False
        dgSituazioneScorte.Columns(7).DataPropertyName = "PrezzoFornitore"
        dgSituazioneScorte.Columns(7).Name = "PrezzoFornitore"
        dgSituazioneScorte.Columns(7).HeaderText = "Prz. Fornitore (IVA escl.)"
        ' N2 shows the supplier price with two decimal places, although the column itself is
        ' hidden.
        dgSituazioneScorte.Columns(7).DefaultCellStyle.Format = "N2"
        dgSituazioneScorte.Columns(7).Width = 100


        dgSituazioneScorte.Columns(8).Visible = False
        dgSituazioneScorte.Columns(8).DataPropertyName = "Barcode"
        dgSituazioneScorte.Columns(8).Name = "Barcode"
        dgSituazioneScorte.Columns(8).HeaderText = "Barcode"

        dgSituazioneScorte.Columns(9).Visible = True
        dgSituazioneScorte.Columns(9).ReadOnly = True
        dgSituazioneScorte.Columns(9).DataPropertyName = "QtàMinima"
        dgSituazioneScorte.Columns(9).Name = "QtàMinima"
        dgSituazioneScorte.Columns(9).HeaderText = "Qtà Minima"
        dgSituazioneScorte.Columns(9).Width = 80


        dgSituazioneScorte.Columns(10).Visible = True
        dgSituazioneScorte.Columns(10).ReadOnly = True
        dgSituazioneScorte.Columns(10).DataPropertyName = "QtàDisponibile"
        dgSituazioneScorte.Columns(10).Name = "QtàDisponibile"
        dgSituazioneScorte.Columns(10).HeaderText = "Qtà Dispon."
        dgSituazioneScorte.Columns(10).Width = 80

        ' Inserting at index 11 moves the former columns 11 and onward one place right, so indexes
        ' 12 to 14 below refer to shifted columns.
        dgSituazioneScorte.Columns.Insert(11, cbAssemblato)
        dgSituazioneScorte.Columns(11).Visible = True
        dgSituazioneScorte.Columns(11).ReadOnly = True
        dgSituazioneScorte.Columns(11).DataPropertyName = "Assemblato"
        dgSituazioneScorte.Columns(11).Name = "Assemblato"
        dgSituazioneScorte.Columns(11).HeaderText = "Prodotto Assemblato"
        dgSituazioneScorte.Columns(11).Width = 100

        ' Columns 12 and 13 are hidden and keep whatever binding they already had. Only column 14
        ' is rebound here.
        dgSituazioneScorte.Columns(12).Visible = False
        dgSituazioneScorte.Columns(13).Visible = False
        dgSituazioneScorte.Columns(14).Visible = True
        dgSituazioneScorte.Columns(14).ReadOnly = True
        dgSituazioneScorte.Columns(14).DataPropertyName = "CodiceMultiplo"
        dgSituazioneScorte.Columns(14).Name = "CodiceMultiplo"
        dgSituazioneScorte.Columns(14).HeaderText = "Cod.Multiplo"
        dgSituazioneScorte.Columns(14).Width = 100
    End Sub

#End Region

#End Region

#Region "Eventi SelectedIndexChanged combobox"

    ''' <summary>
    ''' Each filter handler runs a query only while bitAvviaFiltro is True. While it is False,
    ''' changes to these controls run no query.
    ''' </summary>
    Private Sub cmbTipoStatoScorte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStatoScorte.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraSituazioneScorte()
        End If
    End Sub

    ''' <summary>
    ''' Changing the warehouse reruns the stock query with the new warehouse index.
    ''' </summary>
    Private Sub cmbMagazzino_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMagazzino.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraSituazioneScorte()
        End If
    End Sub
    ''' <summary>
    ''' The second warehouse combo drives FiltraAndamentoScorte rather than the stock-situation
    ''' query.
    ''' </summary>
    Private Sub cmbMagazzino2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMagazzino2.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraAndamentoScorte()
        End If
    End Sub

#End Region

#Region "Eventi TextChanged textbox"

    ''' <summary>
    ''' The query runs again on every keystroke in the description box.
    ''' </summary>
    Private Sub txtDescrizione_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.TextChanged
        If bitAvviaFiltro = True Then
            FiltraSituazioneScorte()
        End If
    End Sub

    Private Sub txtDescrizione2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione2.TextChanged
        If bitAvviaFiltro = True Then
            FiltraAndamentoScorte()
        End If
    End Sub

    ''' <summary>
    ''' Both the displayed supplier name and its ID are cleared. The ID box is what the filter
    ''' checks, so the supplier condition drops out. The query reruns without checking
    ''' bitAvviaFiltro.
    ''' </summary>
    Private Sub lnkRimuoviFiltroFornitore_Click(sender As Object, e As EventArgs) Handles lnkRimuoviFiltroFornitore.Click
        txtFornitore.Text = Nothing
        txtIDFornitore.Text = Nothing
        FiltraSituazioneScorte()

    End Sub

    ''' <summary>
    ''' Same reset for the second supplier pair, rerunning FiltraAndamentoScorte.
    ''' </summary>
    Private Sub lnkRimuoviFiltroFornitore2_Click(sender As Object, e As EventArgs) Handles lnkRimuoviFiltroFornitore2.Click
        txtFornitore2.Text = Nothing
        txtIDFornitore2.Text = Nothing
        FiltraAndamentoScorte()
    End Sub

#End Region

#Region "Evento GotFocus textbox"

    Private Sub txtCodArticolo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodArticolo.GotFocus
        ' colora la textbox
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodArticolo2.GotFocus
        ' colora la textbox
        YellowColor(txtCodArticolo2)
    End Sub
#End Region

#Region "Evento LostFocus textbox"

    Private Sub txtCodArticolo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodArticolo.LostFocus
        ' set sfondo come prima
        WhiteColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodArticolo2.LostFocus
        ' set sfondo come prima
        WhiteColor(txtCodArticolo2)
    End Sub

#End Region

#Region "Eventi KeyDown e LinkClicked textbox"

    ''' <summary>
    ''' The Down arrow moves focus from the code box into the results grid.
    ''' </summary>
    Private Sub txtCodArticolo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodArticolo.KeyDown
        If e.KeyCode = Keys.Down Then
            dgSituazioneScorte.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The query runs again on every keystroke in the article code box.
    ''' </summary>
    Private Sub txtCodArticolo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodArticolo.TextChanged
        If bitAvviaFiltro = True Then
            FiltraSituazioneScorte()
        End If
    End Sub

    ''' <summary>
    ''' Each keystroke in the second code box reruns FiltraAndamentoScorte.
    ''' </summary>
    Private Sub txtCodArticolo2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodArticolo2.TextChanged
        If bitAvviaFiltro = True Then
            FiltraAndamentoScorte()
        End If
    End Sub
#Region "KEY DOWN BARCODE"

    ''' <summary>
    ''' The barcode filter runs only on a plain Enter (KeyData carries no modifiers), not on each
    ''' keystroke as the code and description boxes do.
    ''' </summary>
    Private Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown
        If e.KeyData = Keys.Enter Then
            FiltraSituazioneScorte()
        End If
    End Sub

    ''' <summary>
    ''' Same Enter-only behaviour for the second barcode box.
    ''' </summary>
    Private Sub txtBarcode2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode2.KeyDown
        If e.KeyData = Keys.Enter Then
            FiltraAndamentoScorte()
        End If
    End Sub

#End Region

#Region "LINKCANC BARCODE"
    ''' <summary>
    ''' Clears the barcode and requeries straight away, without checking bitAvviaFiltro.
    ''' </summary>
    Private Sub LinkCancBarcode_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCancBarcode.LinkClicked
        txtBarcode.Clear()
        FiltraSituazioneScorte()
    End Sub

    ''' <summary>
    ''' Clears the second barcode box and refreshes FiltraAndamentoScorte.
    ''' </summary>
    Private Sub LinkCancBarcode2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCancBarcode2.LinkClicked
        txtBarcode2.Clear()
        FiltraAndamentoScorte()
    End Sub

#End Region

#End Region

#Region "Dialog Ricerca Fornitore"

#Region "btn_ApriDlgAnagrafica"

    ''' <summary>
    ''' Opens the supplier search dialog without any starting text.
    ''' </summary>
    Private Sub btnApriDlgAnagrafica2_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica2.Click
        ApriDLgRicerca2()
    End Sub

#End Region

#Region "ApriDlgRicerca"
    ''' <summary>
    ''' Only one dlgAnagrafica is opened at a time. If one is already open, nothing happens here.
    ''' Otherwise intElementoSel is reset to 0 before the dialog is shown.
    ''' </summary>
    Public Sub ApriDLgRicerca2(Optional strCarattere As String = Nothing)
        'Verifica se è aperto il form, in caso affermativo il focus viene messo su di esso
        If VerificaFormAperto("dlgAnagrafica") = False Then
            'Apertura del form
            intElementoSel = 0
            VisualizzaFormDlgAnagrafica2(strCarattere)
        End If
    End Sub
    ''' <summary>
    ''' Shows a modeless search dialog lined up with txtFornitore2. It has the box's width and a
    ''' client height of 300, is prefilled with the character typed, and has its caret at the end so
    ''' typing continues in the dialog.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica2(ByVal strCarattere As String)
        ' Initialize a new instance of the dlgAnagrafica form to display
        Dim objDlgAnagrafica As New dlgAnagrafica
        objDlgAnagrafica.txtCercaXRagSociale.Text = strCarattere & ""
        objDlgAnagrafica.txtCercaXRagSociale.SelectionStart = objDlgAnagrafica.txtCercaXRagSociale.Text.Length
        'Acquisizione delle coordinate della textbox fornitore
        Dim strX As String = Recuperacoordinate_Oggetto(txtFornitore2, "X")
        Dim strY As String = Recuperacoordinate_Oggetto(txtFornitore2, "Y")
        Dim intWidth As Integer = txtFornitore2.Width

        objDlgAnagrafica.ClientSize = New Size(intWidth, 300)
        objDlgAnagrafica.Owner = Me
        ' The coordinates arrive as strings and are converted with CInt, so they must be numeric
        ' text.
        objDlgAnagrafica.Location = New Point(CInt(strX), CInt(strY))
        ' Visualize is called before Show so the dialog is configured for this form before it
        ' appears.
        objDlgAnagrafica.Visualizza(Me, 0, 2, "Rag Sociale")
        objDlgAnagrafica.Show()
    End Sub

#End Region

#Region "Eventi KeyDown e KeyPress textbox"

    Private Sub txtFornitore2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornitore2.KeyDown
        ' alla pressione del tasto Back viene riaggiornato il filtro
        ' reale onkeypress non lo prende
        Select Case e.KeyCode
            ' Backspace wipes the whole supplier name and ID rather than one character, then
            ' refilters at once without the supplier condition.
            Case Keys.Back
                txtFornitore2.Text = Nothing
                txtIDFornitore2.Text = Nothing
                FiltraAndamentoScorte()
        End Select
    End Sub

    Private Sub txtFornitore2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFornitore2.KeyPress
        ' Any character other than backspace or space, including Enter, opens the search dialog
        ' seeded with that character. e.Handled is not set, so the character still reaches the
        ' text box.
        If e.KeyChar <> Convert.ToChar(8) _
       AndAlso e.KeyChar <> Convert.ToChar(32) Then ' ok lascia backspace e spazio
            ' Apri dlg ricerca anagrafica che esegue il filtro
            ApriDLgRicerca2(e.KeyChar)
        End If

    End Sub


#End Region

#End Region

End Class
