Imports GalsaNor.VariabiliGlobali
Imports Bukimedia.PrestaSharp.Entities
Imports System.Windows.Forms.DataVisualization.Charting
Imports ClosedXML.Excel
Imports Saraff.Twain.TWRC
Imports GalsaNor.Mod_FunzioniSQL

Partial Public Class ElencoDocDaIncludere
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums TotaleImponibile and TotaleIVA over the grid rows whose ScegliDoc box is checked, then
    ''' shows both sums and their total in the footer labels. dgDoc_CellClick and CercaSerialeNelDOc
    ''' call it after each change. Unchecked rows are skipped, so with no rows or none checked all
    ''' three labels show zero. Example: checked rows of 100 + 22 and 50 + 11 give 150, 33 and 183.
    ''' </summary>
    Public Sub CalcoloTotaliDocSelezionati()
        Dim TotaleImponibile, TotaleIVA, TotaleDocumento As Decimal
        Dim j As Integer = 0
        Dim Evidenzia As DataGridViewCell

        'Sommo il totale dei record del dgDoc
        Evidenzia = dgDoc.CurrentCell
        ' Visits rows 0 to RowCount - 1 once each. The comparison with True is late-bound on the
        ' cell's object value.
        Do While j <> dgDoc.RowCount
            If dgDoc.Item("ScegliDoc", j).Value = True Then
                TotaleImponibile = TotaleImponibile + dgDoc.Item("TotaleImponibile", j).Value
                TotaleIVA = TotaleIVA + dgDoc.Item("TotaleIVA", j).Value
            End If
            j += 1
        Loop
        ' The document total is derived here, not read from a column, so it always equals the two
        ' parts shown.
        TotaleDocumento = TotaleImponibile + TotaleIVA

        'Visualizzo il Totale dioc and Piede
        lblTotImponibile.Text = String.Format("{0:N}", TotaleImponibile)
        ' {0:N} formats with the current culture and two decimals, so 1234.5 shows as 1.234,50
        ' under Italian settings and as 1,234.50 under en-US.
        lblTotIVA.Text = String.Format("{0:N}", TotaleIVA)
        lblTotaleFatt.Text = String.Format("{0:N}", TotaleDocumento)

    End Sub

    ''' <summary>
    ''' Writes the same footer totals as CalcoloTotaliDocSelezionati, but over every row of the
    ''' first table of the given DataSet, ignoring any selection. The labels are written only after
    ''' the whole loop, so if any row fails to add up the Catch leaves the previous label values in
    ''' place and never shows a partial sum.
    ''' </summary>
    Sub CalcoloTotali(ByVal DSArchivioDoc As DataSet)

        'Esegue i Totali
        Dim TotaleImponibile, TotaleIVA, TotaleDocumento As Decimal

        Try
            Dim j As Integer = 0
            For j = 0 To DSArchivioDoc.Tables(0).Rows.Count - 1
                TotaleImponibile = TotaleImponibile + DSArchivioDoc.Tables(0).Rows(j)("TotaleImponibile")
                TotaleIVA = TotaleIVA + DSArchivioDoc.Tables(0).Rows(j)("TotaleIVA")
            Next

            TotaleDocumento = TotaleImponibile + TotaleIVA

            'Visualizzo il Totale dioc and Piede
            lblTotImponibile.Text = String.Format("{0:N}", TotaleImponibile)
            lblTotIVA.Text = String.Format("{0:N}", TotaleIVA)
            lblTotaleFatt.Text = String.Format("{0:N}", TotaleDocumento)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the detail lines of the row being entered in the lower grid, so column 0 of dgDoc must
    ''' hold the document ID. AutoGenerateColumns is off, so only the grid's predefined columns
    ''' appear, and DataMember must match the table name inside the DataSet that DSDettaglioDoc
    ''' returns.
    ''' </summary>
    Private Sub dgDoc_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgDoc.RowEnter

        ' Skips the lookup when the grid has no rows.
        If dgDoc.RowCount <> 0 Then

            Dim IDDoc As Integer

            IDDoc = dgDoc(0, e.RowIndex).Value

            dgDettegli.AutoGenerateColumns = False
            dgDettegli.DataSource = Mod_FunzioniSQL.DSDettaglioDoc(IDDoc)
            dgDettegli.DataMember = "TabDocumenti_Dettaglio"

        End If


    End Sub

    ''' <summary>
    ''' Collects the checked documents, then copies them into the owner window chosen by
    ''' intIDTipoDocumentoContenitore: 10 goes to Form_FattCaricoMagazzino, 11 to Form_DDTFornitori
    ''' and any other value to Form_Documenti. The owner must be of that type, because each Includi
    ''' method casts Owner with CType, and the resulting InvalidCastException is caught only here.
    ''' </summary>
    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click

        ' PopolaCollectionDOcumenti runs before the Try, so an error while building the
        ' collection, such as a duplicate key, is not caught by this handler.
        PopolaCollectionDOcumenti()

        Try
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()

            Select Case intIDTipoDocumentoContenitore
                Case 10
                    IncludiIn_Form_FattCaricoMagazzino()
                Case 11
                    IncludiIn_Form_DDTFornitori()
                Case Else
                    IncludiIn_Form_Documenti()
            End Select

            Me.Cursor = Cursors.Default
            Attendere.Close()

            ' The confirmation also appears when an Includi method returned early after one of its
            ' own messages, because those exits are normal returns.
            MessageBoxAutoClose.Show("Operazione conclusa.", "Attenzione")

        Catch ex As Exception
            ' On any error the cursor and the wait window are reset and the error message is shown.
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds CollectionDocSelezionati from scratch from the checked rows, so pressing the button
    ''' twice does not add a document twice. Each ID is stored with its text form as key.
    ''' Collection.Add throws ArgumentException for a key already present, so the grid must not list
    ''' one document in two checked rows.
    ''' </summary>
    Sub PopolaCollectionDOcumenti()

        CollectionDocSelezionati.Clear()

        Dim j As Integer = 0
        Do While j <> dgDoc.RowCount


            If dgDoc.Rows(j).Cells("ScegliDoc").Value = True Then
                Dim IDDoc As Integer = dgDoc(0, j).Value
                Dim key As String = Convert.ToString(IDDoc)

                CollectionDocSelezionati.Add(IDDoc, key)
                ' Checked rows are repainted lavender, the same colour dgDoc_CellClick gives on
                ' selection.
                dgDoc.Rows(j).DefaultCellStyle.BackColor = Color.Lavender
            End If

            j += 1
        Loop

    End Sub

    ''' <summary>
    ''' Each period option highlights itself, returns the other three to transparent and black, and
    ''' enables only its own input: cmbAnno1 for the year, panDateRicerca for the date range, and
    ''' nothing for the current-month or up-to-today options. It then calls FiltraRecord.
    ''' </summary>
    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White

        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Enabled = False

        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Follows the pattern of opzMeseCorrente_Click with opzAdOggi highlighted. cmbAnno1 and
    ''' panDateRicerca both stay disabled.
    ''' </summary>
    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click
        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White

        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black

        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Enabled = False

        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Only this option enables cmbAnno1.
    ''' </summary>
    Private Sub opzAnno_Click(sender As Object, e As EventArgs) Handles opzAnno.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black

        opzAnno.BackColor = Color.FromArgb(44, 149, 207)
        opzAnno.ForeColor = Color.White
        cmbAnno1.Enabled = True

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Enabled = False

        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Only this option enables panDateRicerca. Changes to the two date pickers then reach
    ''' FiltraRecord through SelezionaRicercaDate.
    ''' </summary>
    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black

        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False

        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        panDateRicerca.Enabled = True

        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Both date pickers share SelezionaRicercaDate, so editing either bound runs the same path.
    ''' </summary>
    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()
    End Sub

    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged
        SelezionaRicercaDate()
    End Sub

    ''' <summary>
    ''' Stores the pickers' displayed text in DataInizio and DataFine, so the stored form follows
    ''' each picker's display format rather than a DateTime value. FiltraRecord runs unless both
    ''' stored values compare equal to Nothing.
    ''' </summary>
    Sub SelezionaRicercaDate()

        DataInizio = dteDataInizio.Text
        DataFine = dteDataFine.Text

        If DataInizio = Nothing And DataFine = Nothing Then
        Else
            FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the ScegliDoc value in code when the click lands in that column, so the stored value
    ''' changes on this click. The row colour follows the new state (lavender when checked, white
    ''' when unchecked), and SelezionaRigheDettagli receives "Seleziona" or "Deseleziona". Clicks on
    ''' other columns only recompute the totals.
    ''' </summary>
    Private Sub dgDoc_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDoc.CellClick

        ' Any exception, for example when CurrentCell is Nothing, ends the handler silently
        ' without recomputing the totals.
        Try
            Dim evidenzia As DataGridViewCell
            Dim int_Indexriga, int_indexColonna As Integer

            ' The row and column come from CurrentCell, not from e, so the toggle follows the cell
            ' the grid made current on this click.
            evidenzia = dgDoc.CurrentCell
            int_Indexriga = evidenzia.RowIndex
            int_indexColonna = evidenzia.ColumnIndex

            If dgDoc.Rows(int_Indexriga).Cells("ScegliDoc").ColumnIndex = int_indexColonna Then
                If dgDoc.Rows(int_Indexriga).Cells("ScegliDoc").Value = True Then
                    dgDoc.Rows(int_Indexriga).Cells("ScegliDoc").Value = False
                    dgDoc.Rows(int_Indexriga).DefaultCellStyle.BackColor = Color.White

                    SelezionaRigheDettagli("Deseleziona")
                Else
                    dgDoc.Rows(int_Indexriga).Cells("ScegliDoc").Value = True
                    dgDoc.Rows(int_Indexriga).DefaultCellStyle.BackColor = Color.Lavender

                    SelezionaRigheDettagli("Seleziona")
                End If
            End If

            CalcoloTotaliDocSelezionati()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies each collected document into the owner Form_Documenti. Two guards run first: an ID
    ''' read from txtIDAnagrafica, and at least one collected document. An empty or non-numeric text
    ''' box makes the Integer conversion throw, and btnAggiungiAlDoc_Click catches that. For an
    ''' Integer, Nothing compares as 0, so both tests in the first guard catch the same case.
    ''' </summary>
    Sub IncludiIn_Form_Documenti()

        Dim IDAnag As Integer = txtIDAnagrafica.Text

        If IDAnag = Nothing Or IDAnag = 0 Then
            MessageBox.Show("Selezionare un  cliente dall'Archivio!", "Nessun Nominativo selezionato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If CollectionDocSelezionati.Count = 0 Then
            MessageBox.Show("Selezionare un documento!", "Nessun Documento selezionato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim IDDoc, IdTIpoDoc As Integer
        Dim RagSoc, Descrizione, Numerazione, NumDDT, DataDDT, DataDoc As String
        Dim TotDocumento, Accont As Decimal

        ' For each document the loop refuses it if it was already converted, then reads its header
        ' rows. It skips the document when the owner check says so, and otherwise inserts, in this
        ' order, its reference, a "Rif." header line and its detail lines.
        For Each IDDoc In CollectionDocSelezionati
            'Verifico se il documento non è già stato convertito in un'altro documento
            If intIDTipoDocElencoDaIncludere = enumTipiDoc.Ordine_Cliente Then
                ' When the listed type is 5, a document that already generated another one is
                ' refused only if SQL_SommaQtaDaConsegnare also returns 0. For any other listed
                ' type, one generated document is enough to refuse it. VB's And does not
                ' short-circuit, so both queries always run.
                If SQL_RicavaIDDocGenerato(IDDoc) <> 0 And SQL_SommaQtaDaConsegnare(IDDoc) = 0 Then
                    MessageBox.Show("Il documento selezionato è già stato convertito nel documento: " & vbCrLf & SQL_RicavaTipoDocGenerato(IDDoc), "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Exit For stops the whole loop: documents processed before the refused one
                    ' stay included, and those after it are not processed.
                    Exit For
                End If
            Else
                If SQL_RicavaIDDocGenerato(IDDoc) <> 0 Then
                    MessageBox.Show("Il documento selezionato è già stato convertito nel documento: " & vbCrLf & SQL_RicavaTipoDocGenerato(IDDoc), "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit For
                End If
            End If

            ' Each ID is loaded with DSTabDocumenti, and the inner loop handles every row of the
            ' first table returned.
            Dim DS As DataSet = Mod_FunzioniSQL.DSTabDocumenti(IDDoc)

            For i As Integer = 0 To DS.Tables(0).Rows.Count - 1

                IdTIpoDoc = DS.Tables(0).Rows(i)("TipoDocumento")
                RagSoc = DS.Tables(0).Rows(i)("RagSociale_Nominativo")
                Numerazione = DS.Tables(0).Rows(i)("Numerazione")

                If Not DS.Tables(0).Rows(i)("NumDDT") Is DBNull.Value Then
                    NumDDT = Trim(DS.Tables(0).Rows(i)("NumDDT"))
                End If
                If Not DS.Tables(0).Rows(i)("DataDDT") Is DBNull.Value Then
                    DataDDT = Trim(DS.Tables(0).Rows(i)("DataDDT"))
                End If

                DataDoc = DS.Tables(0).Rows(i)("DataDocumento")
                IDAnag = DS.Tables(0).Rows(i)("IDAnagrafica")
                TotDocumento = DS.Tables(0).Rows(i)("TotaleIvato")
                Descrizione = DS.Tables(0).Rows(i)("DescrizioneDoc")
                ' Accont is declared outside both loops, so it keeps adding non-null Acconto
                ' values across documents and resets to 0 only when a row has a null Acconto. Each
                ' reference receives this running figure. Example: advances of 50 and then 30 pass
                ' 50 and then 80.
                If Not DS.Tables(0).Rows(i)("Acconto") Is DBNull.Value Then
                    Accont = Accont + DS.Tables(0).Rows(i)("Acconto")
                Else
                    Accont = 0
                End If

                ' When the row's own type is 5 and Len2 finds RifOrdine non-empty, the order
                ' reference is appended on a new line to the description, which then also feeds
                ' the "Rif." header line.
                If IdTIpoDoc = enumTipiDoc.Ordine_Cliente Then
                    If Len2(DS.Tables(0).Rows(i)("RifOrdine")) <> 0 Then
                        Descrizione = Descrizione & vbCrLf & " Con riferimento Ordine: " & DS.Tables(0).Rows(i)("RifOrdine").ToString
                    End If
                End If

                ' When VerificaInsDocInDoc returns True the document is skipped without any
                ' message.
                If CType(Owner, Form_Documenti).VerificaInsDocInDoc(IDDoc, IdTIpoDoc) = False Then
                    'Medoti in Form_Documenti
                    'Conserva i riferimenti del Documento che è stato incluso in quello Aperto
                    CType(Owner, Form_Documenti).InserisciRifDocIncluso(0, IDDoc, IdTIpoDoc, RagSoc, Descrizione, Numerazione, DataDoc, IDAnag, TotDocumento, Accont)
                    'Inserisce la riga di Testo che riporta il riferimento del Doc incluso
                    Dim intestazione As String = "Rif. " & Descrizione
                    CType(Owner, Form_Documenti).InsIntestazInDettagli(IDDoc, IdTIpoDoc, intestazione)

                    ' The source of the detail lines depends on the type the list was opened for,
                    ' not on the row's own type. Type 5 takes DS_DettagliOrdiniNonEvasi and any
                    ' other type takes DSTabDocumenti_Dettaglio, both with True as the second
                    ' argument.
                    Select Case intIDTipoDocElencoDaIncludere
                        Case enumTipiDoc.Ordine_Cliente
                            Dim DS_OC As DataSet = Mod_FunzioniSQL.DS_DettagliOrdiniNonEvasi(IDDoc, True)
                            CType(Owner, Form_Documenti).SQL_InsDettagliDocIncluso(DS_OC, IDDoc, IdTIpoDoc, intestazione, False)

                        Case Else
                            Dim DSRighe As DataSet = Mod_FunzioniSQL.DSTabDocumenti_Dettaglio(IDDoc, True)
                            CType(Owner, Form_Documenti).SQL_InsDettagliDocIncluso(DSRighe, IDDoc, IdTIpoDoc, intestazione, False)
                    End Select

                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Follows the same flow as IncludiIn_Form_Documenti, but into Form_FattCaricoMagazzino. Here 4
    ''' is the listed type whose conversion check also requires SQL_SommaQtaDaConsegnare to be 0 and
    ''' whose lines come from DS_DettagliOrdiniNonEvasi.
    ''' </summary>
    Sub IncludiIn_Form_FattCaricoMagazzino()

        Dim IDAnag As Integer = txtIDAnagrafica.Text

        If IDAnag = Nothing Or IDAnag = 0 Then
            MessageBox.Show("Selezionare un  cliente dall'Archivio!", "Nessun Nominativo selezionato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If CollectionDocSelezionati.Count = 0 Then
            MessageBox.Show("Selezionare un documento!", "Nessun Documento selezionato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim IDDoc, IdTIpoDoc As Integer
        Dim RagSoc, Descrizione, NumDDT, DataDDT, Numerazione, DataDoc As String
        Dim TotDocumento, Accont As Decimal

        For Each IDDoc In CollectionDocSelezionati
            'Verifico se il documento non è già stato convertito in un'altro documento
            If intIDTipoDocElencoDaIncludere = 4 Then
                If SQL_RicavaIDDocGenerato(IDDoc) <> 0 And SQL_SommaQtaDaConsegnare(IDDoc) = 0 Then
                    MessageBox.Show("Il documento selezionato è già stato convertito nel documento: " & vbCrLf & SQL_RicavaTipoDocGenerato(IDDoc), "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' As in IncludiIn_Form_Documenti, a refused document ends the loop for all
                    ' documents after it.
                    Exit For
                End If
            Else
                If SQL_RicavaIDDocGenerato(IDDoc) <> 0 Then
                    MessageBox.Show("Il documento selezionato è già stato convertito nel documento: " & vbCrLf & SQL_RicavaTipoDocGenerato(IDDoc), "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit For
                End If
            End If

            Dim DS As DataSet = Mod_FunzioniSQL.DSTabDocumenti(IDDoc)

            For i As Integer = 0 To DS.Tables(0).Rows.Count - 1

                IdTIpoDoc = DS.Tables(0).Rows(i)("TipoDocumento")
                RagSoc = DS.Tables(0).Rows(i)("RagSociale_Nominativo")
                Numerazione = DS.Tables(0).Rows(i)("Numerazione")

                ' Null DDT numbers and dates become empty strings, so the type 11 substitution
                ' below always has a defined value.
                If DS.Tables(0).Rows(i)("NumDDT") Is DBNull.Value Then
                    NumDDT = ""
                Else
                    NumDDT = Trim(DS.Tables(0).Rows(i)("NumDDT"))
                End If
                If DS.Tables(0).Rows(i)("DataDDT") Is DBNull.Value Then
                    DataDDT = ""
                Else
                    DataDDT = Trim(DS.Tables(0).Rows(i)("DataDDT"))
                End If

                DataDoc = DS.Tables(0).Rows(i)("DataDocumento")
                IDAnag = DS.Tables(0).Rows(i)("IDAnagrafica")
                TotDocumento = DS.Tables(0).Rows(i)("TotaleIvato")
                Descrizione = DS.Tables(0).Rows(i)("DescrizioneDoc")
                ' Keeps the same running Acconto total as IncludiIn_Form_Documenti.
                If Not DS.Tables(0).Rows(i)("Acconto") Is DBNull.Value Then
                    Accont = Accont + DS.Tables(0).Rows(i)("Acconto")
                Else
                    Accont = 0
                End If

                ' The presence check uses the row's own type and runs before Numerazione and
                ' DataDoc are replaced.
                Dim DocAperto As Boolean = CType(Owner, Form_FattCaricoMagazzino).VerificaInsDocInDoc(IDDoc, IdTIpoDoc)

                ' For a row of type 11, the stored reference shows the DDT number and date instead
                ' of Numerazione and DataDocumento. Example: a NumDDT of " 123 " is passed as
                ' "123"; with null DDT fields both values become empty strings.
                If IdTIpoDoc = 11 Then
                    Numerazione = NumDDT
                    DataDoc = DataDDT
                End If

                If DocAperto = False Then

                    'Conserva i riferimenti del Documento che è stato incluso in quello Aperto
                    CType(Owner, Form_FattCaricoMagazzino).InserisciRifDocIncluso(0, IDDoc, IdTIpoDoc, RagSoc, Descrizione, Numerazione, DataDoc, IDAnag, TotDocumento, Accont)
                    'Inserisce la riga di Testo che riporta il riferimento del Doc incluso
                    Dim intestazione As String = "Rif. " & Descrizione

                    CType(Owner, Form_FattCaricoMagazzino).InsIntestazInDettagli(IDDoc, IdTIpoDoc, intestazione)

                    Dim DS_OC As DataSet
                    ' Picks one of three sources by listed type: 4 reads
                    ' DS_DettagliOrdiniNonEvasi, while 11 and every other type read
                    ' DSTabDocumenti_Dettaglio. The 11 branch and Case Else make the same call.
                    Select Case intIDTipoDocElencoDaIncludere
                        Case 4
                            DS_OC = Mod_FunzioniSQL.DS_DettagliOrdiniNonEvasi(IDDoc, True)

                            CType(Owner, Form_FattCaricoMagazzino).SQL_InsDettagliDocIncluso(DS_OC, IDDoc, IdTIpoDoc, intestazione, False)
                        Case 11
                            Dim DS_DDTForn As DataSet = Mod_FunzioniSQL.DSTabDocumenti_Dettaglio(IDDoc, True)

                            CType(Owner, Form_FattCaricoMagazzino).SQL_InsDettagliDocIncluso(DS_DDTForn, IDDoc, IdTIpoDoc, intestazione, False)
                        Case Else
                            Dim DSRighe As DataSet = Mod_FunzioniSQL.DSTabDocumenti_Dettaglio(IDDoc, True)

                            CType(Owner, Form_FattCaricoMagazzino).SQL_InsDettagliDocIncluso(DSRighe, IDDoc, IdTIpoDoc, intestazione, False)
                    End Select

                End If
            Next
        Next


    End Sub

    ''' <summary>
    ''' Copies documents into Form_DDTFornitori. Here the conversion check always needs both
    ''' conditions, whatever the listed type: a document is refused only if it generated another one
    ''' and SQL_SommaQtaDaConsegnare returns 0.
    ''' </summary>
    Sub IncludiIn_Form_DDTFornitori()

        Dim IDAnag As Integer = txtIDAnagrafica.Text

        If IDAnag = Nothing Or IDAnag = 0 Then
            MessageBox.Show("Selezionare un  cliente dall'Archivio!", "Nessun Nominativo selezionato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If CollectionDocSelezionati.Count = 0 Then
            MessageBox.Show("Selezionare un documento!", "Nessun Documento selezionato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim IDDoc, IdTIpoDoc As Integer
        Dim RagSoc, Descrizione, Numerazione, NumDDT, DataDDT, DataDoc As String
        Dim TotDocumento, Accont As Decimal

        For Each IDDoc In CollectionDocSelezionati
            'Verifico se il documento non è già stato convertito in un'altro documento
            If SQL_RicavaIDDocGenerato(IDDoc) <> 0 And SQL_SommaQtaDaConsegnare(IDDoc) = 0 Then
                MessageBox.Show("Il documento selezionato è già stato convertito nel documento: " & vbCrLf & SQL_RicavaTipoDocGenerato(IDDoc), "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' A refused document ends the loop, and later documents are not processed.
                Exit For
            End If

            Dim DS As DataSet = Mod_FunzioniSQL.DSTabDocumenti(IDDoc)

            For i As Integer = 0 To DS.Tables(0).Rows.Count - 1

                IdTIpoDoc = DS.Tables(0).Rows(i)("TipoDocumento")
                RagSoc = DS.Tables(0).Rows(i)("RagSociale_Nominativo")
                Numerazione = DS.Tables(0).Rows(i)("Numerazione")

                If Not DS.Tables(0).Rows(i)("NumDDT") Is DBNull.Value Then
                    NumDDT = Trim(DS.Tables(0).Rows(i)("NumDDT"))
                End If
                If Not DS.Tables(0).Rows(i)("DataDDT") Is DBNull.Value Then
                    DataDDT = Trim(DS.Tables(0).Rows(i)("DataDDT"))
                End If

                DataDoc = DS.Tables(0).Rows(i)("DataDocumento")
                IDAnag = DS.Tables(0).Rows(i)("IDAnagrafica")
                TotDocumento = DS.Tables(0).Rows(i)("TotaleIvato")
                Descrizione = DS.Tables(0).Rows(i)("DescrizioneDoc")
                If Not DS.Tables(0).Rows(i)("Acconto") Is DBNull.Value Then
                    Accont = Accont + DS.Tables(0).Rows(i)("Acconto")
                Else
                    Accont = 0
                End If

                ' When VerificaInsDocInDoc returns True the document is skipped without a message.
                If CType(Owner, Form_DDTFornitori).VerificaInsDocInDoc(IDDoc, IdTIpoDoc) = False Then
                    'Conserva i riferimenti del Documento che è stato incluso in quello Aperto
                    CType(Owner, Form_DDTFornitori).InserisciRifDocIncluso(0, IDDoc, IdTIpoDoc, RagSoc, Descrizione, Numerazione, DataDoc, IDAnag, TotDocumento, Accont)
                    ' The lines always come from DS_DettagliOrdiniNonEvasi, loaded before the
                    ' header line is inserted. All three Select branches pass this same DataSet,
                    ' so the listed type does not change which lines are copied.
                    Dim DS_OC As DataSet = Mod_FunzioniSQL.DS_DettagliOrdiniNonEvasi(IDDoc, True)
                    'Inserisce la riga di Testo che riporta il riferimento del Doc incluso
                    Dim intestazione As String = "Rif. " & Descrizione
                    CType(Owner, Form_DDTFornitori).InsIntestazInDettagli(IDDoc, IdTIpoDoc, intestazione)

                    Select Case intIDTipoDocElencoDaIncludere
                        Case 4
                            CType(Owner, Form_DDTFornitori).SQL_InsDettagliDocIncluso(DS_OC, IDDoc, IdTIpoDoc, intestazione, False)
                        Case 11
                            CType(Owner, Form_DDTFornitori).SQL_InsDettagliDocIncluso(DS_OC, IDDoc, IdTIpoDoc, intestazione, False)
                            ' Exit Select only leaves the Select, which has the same effect as
                            ' reaching End Select.
                            Exit Select
                        Case Else
                            CType(Owner, Form_DDTFornitori).SQL_InsDettagliDocIncluso(DS_OC, IDDoc, IdTIpoDoc, intestazione, False)
                            Exit Select
                    End Select

                End If
            Next
        Next


    End Sub

    Private Sub dgDoc_MouseClick(sender As Object, e As MouseEventArgs) Handles dgDoc.MouseClick

    End Sub

    ''' <summary>
    ''' Colours the DDT number box with YellowColor on entry and WhiteColor on exit.
    ''' </summary>
    Private Sub txtNumDDTForn_GotFocus(sender As Object, e As EventArgs) Handles txtNumDDTForn.GotFocus
        YellowColor(txtNumDDTForn)
    End Sub

    Private Sub txtNumDDTForn_LostFocus(sender As Object, e As EventArgs) Handles txtNumDDTForn.LostFocus
        WhiteColor(txtNumDDTForn)
    End Sub

    ''' <summary>
    ''' FiltraRecord runs on every keystroke in the DDT number box, and again when Enter is pressed.
    ''' </summary>
    Private Sub txtNumDDTForn_TextChanged(sender As Object, e As EventArgs) Handles txtNumDDTForn.TextChanged
        FiltraRecord()
    End Sub

    Private Sub txtNumDDTForn_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumDDTForn.KeyDown
        If e.KeyCode = Keys.Enter Then FiltraRecord()
    End Sub

    ''' <summary>
    ''' Reads the current row's ScegliDoc value as text and converts it to Boolean, then checks the
    ''' row and shows the state read before the change. Value.ToString throws when the cell holds
    ''' Nothing, and text other than True or False fails the conversion; both cases land in the
    ''' Catch and give False.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)

        If dgDoc.RowCount = 0 Then Exit Sub
        Dim Seleziona As Boolean


        Try
            If Not IsDBNull(dgDoc.Item("ScegliDoc", dgDoc.CurrentCell.RowIndex).Value.ToString) Then
                Seleziona = dgDoc.Item("ScegliDoc", dgDoc.CurrentCell.RowIndex).Value.ToString
            Else
                Seleziona = False
            End If
        Catch ex As Exception
            Seleziona = False
        End Try

        dgDoc.Item("ScegliDoc", dgDoc.CurrentCell.RowIndex).Value = True
        MessageBox.Show(Seleziona)

    End Sub

    Private Sub txtFiltraDocConNUmSeriale_GotFocus(sender As Object, e As EventArgs) Handles txtFiltraDocConNUmSeriale.GotFocus
        YellowColor(txtFiltraDocConNUmSeriale)
    End Sub

    Private Sub txtFiltraDocConNUmSeriale_LostFocus(sender As Object, e As EventArgs) Handles txtFiltraDocConNUmSeriale.LostFocus
        WhiteColor(txtFiltraDocConNUmSeriale)
    End Sub

    Private Sub btnCercaSerialeNelDOc_Click(sender As Object, e As EventArgs) Handles btnCercaSerialeNelDOc.Click
        CercaSerialeNelDOc()
    End Sub

    ''' <summary>
    ''' Replaces the list with the document whose detail lines carry the typed serial, limited to
    ''' the listed document type. The serial is trimmed and its single quotes are doubled, so it
    ''' stays one SQL string literal. IDTipoDocumento and IDDocumento are written into the queries
    ''' as quoted text.
    ''' </summary>
    Sub CercaSerialeNelDOc()

        ' With an empty box, shows a message, returns focus to the box and runs no query.
        If Len2(txtFiltraDocConNUmSeriale.Text) = 0 Then
            MessageBox.Show("Specificare il numero seriale", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtFiltraDocConNUmSeriale.Focus()
            Exit Sub
        End If

        Dim NumSeriale As String = Trim(txtFiltraDocConNUmSeriale.Text)

        Dim IDDocumento As Integer = cl._sqlScalar_int("SELECT IDDocumento FROM TabDocumenti_Dettaglio WHERE SerialeLotto ='" & NumSeriale.Replace("'", "''") & "' AND IDTipoDocumento ='" & intIDTipoDocElencoDaIncludere & "'", Nothing)

        Dim ds As New DataSet
        ds = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento= '" & IDDocumento & "'", "TabDocumenti")

        dgDoc.AutoGenerateColumns = False
        dgDoc.DataSource = ds
        dgDoc.DataMember = "TabDocumenti"

        ' Recomputes the totals for the rebound grid.
        CalcoloTotaliDocSelezionati()

        ' With no rows RowEnter cannot fire, so the detail grid is cleared here so it does not
        ' keep lines of a document no longer listed.
        If dgDoc.RowCount = 0 Then
            dgDettegli.DataSource = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Empties the serial box, then calls FiltraRecord in place of the serial search result.
    ''' </summary>
    Private Sub lnkAnnullaFIltroSeriale_Click(sender As Object, e As EventArgs) Handles lnkAnnullaFIltroSeriale.Click
        txtFiltraDocConNUmSeriale.Clear()
        FiltraRecord()
    End Sub

End Class
