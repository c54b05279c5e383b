Imports System.Text
Imports System.Text.RegularExpressions

Partial Public Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the name-search popup beside txtCercaXNominativo, seeded with strCarattere. It is
    ''' shown modeless with this form as owner, so this method returns at once.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)
        Dim frmDlg As New dlgAnagrafica
        frmDlg.txtCercaXRagSociale.Text = strCarattere & ""

        ' Puts the caret after the seeded text, so further keystrokes append to it instead of
        ' landing in front of it.
        frmDlg.txtCercaXRagSociale.SelectionStart = frmDlg.txtCercaXRagSociale.Text.Length

        ' The checkbox decides which of the popup's two grids is visible and sets its
        ' bitNominativoInDestinazione flag to match; exactly one grid is shown.
        If chkNominativoInDestinazione.Checked = True Then
            frmDlg.bitNominativoInDestinazione = True
            frmDlg.dgDestinazione.Visible = True
            frmDlg.dgElencoNominativi.Visible = False

        Else
            frmDlg.bitNominativoInDestinazione = False
            frmDlg.dgDestinazione.Visible = False
            frmDlg.dgElencoNominativi.Visible = True
        End If

        ' The popup takes the textbox's position and width, with a fixed height of 300. The
        ' coordinates arrive as strings and are turned into a Point with CInt.
        Dim X As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        Dim Y As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")

        Dim w As Integer = txtCercaXNominativo.Width

        frmDlg.ClientSize = New System.Drawing.Size(w, 300)
        frmDlg.Owner = Me
        frmDlg.Location = New Point(CInt(X), CInt(Y))

        frmDlg.Visualizza(Me, intTipoDocumento, 1, "Rag Sociale")
        frmDlg.Show()


    End Sub

    ''' <summary>
    ''' Any exception in this handler, including a failed lookup query, is caught and ignored,
    ''' leaving the fields as they were at that point.
    ''' </summary>
    Private Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click
        Try

            ' The shared selection is reset to 0 before the list opens, because 0 is what the code
            ' below reads as "nothing chosen"; a leftover ID from an earlier pick would otherwise
            ' count as a new choice.
            VariabiliGlobali.intElementoSel = 0
            AperturaForm.visElencoNominativiPerDoc(Me, 0, 0)

            Dim strNomeNumTrim As String = Trim(txtCercaXNominativo.Text)

            ' For an Integer, Nothing equals 0, so both tests match the same case. With no pick,
            ' the search box keeps its trimmed text, or is emptied when only blanks were typed.
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then
                If Len2(strNomeNumTrim) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = strNomeNumTrim
                End If
            Else
                ' A pick stores the ID in txtIDAnagr, replaces the search text with that record's
                ' DescrizioneNominativo and reruns the filter immediately.
                txtIDAnagr.Text = VariabiliGlobali.intElementoSel

                strNomeNumTrim = VariabiliGlobali.cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & VariabiliGlobali.intElementoSel & "'")

                txtCercaXNominativo.Text = Trim(strNomeNumTrim)
                FiltraRecord()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' At most one popup is closed per move: dlgArticoli if it is open, otherwise dlgAnagrafica.
    ''' The popups are placed once at fixed coordinates, so they are closed here rather than
    ''' repositioned.
    ''' </summary>
    Private Sub ArchivioDocumenti_Move(sender As Object, e As System.EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgArticoli") = True Then

            ChiusuraForm_PerNome("dlgArticoli")
        Else

            If VerificaFormAperto("dlgAnagrafica") = True Then

                ChiusuraForm_PerNome("dlgAnagrafica")
            End If

        End If

    End Sub

    ''' <summary>
    ''' With an empty grid nothing happens. The print menu is placed in client coordinates to the
    ''' right of the filter panel, offset by the button's X, and one button height below the top of
    ''' the print panel; e.g. a 400-wide filter panel and a button at X 12 put it at X 412.
    ''' </summary>
    Private Sub btnStampaElenco_Click(sender As Object, e As EventArgs) Handles btnStampaElenco.Click
        If dgElenco.RowCount = 0 Then
            Exit Sub
        End If

        Dim coordX As Integer
        Dim coordY As Integer

        coordX = (Me.FlowPanelFiltri.Width + Me.btnStampaElenco.Location.X)
        coordY = (Me.PanelStampe.Location.Y + Me.btnStampaElenco.Height)

        ContextMenuStampaElenco.Show(Me, coordX, coordY)

    End Sub

    ''' <summary>
    ''' Sends the list dataset, the trimmed type name, the row count as text and the three total
    ''' labels exactly as displayed, as already formatted strings, to the print form, which is then
    ''' shown modally.
    ''' </summary>
    Private Sub ToolStripMenuElencoFatture_Click(sender As Object, e As EventArgs) Handles ToolStripMenuElencoFatture.Click

        If dgElenco.RowCount = 0 Then
            Exit Sub
        End If

        Dim strSQL As String
        Dim strTot As String

        strTot = Convert.ToString(dgElenco.RowCount)

        Dim strTotCosto As String = lblTotaleCosto.Text
        Dim strTotRicavo As String = lblTotaleRicavo.Text
        Dim strPercRicavo As String = lblPercRicavo.Text

        Dim frmStampaInvioEmail As New StampaElencoDocumenti
        frmStampaInvioEmail.StampaElenco(DSElencoDocumenti, Trim(cmbTipoDoc.Text), strTot, strSQL, intTipoDocumento, strTotCosto, strTotRicavo, strPercRicavo)

        frmStampaInvioEmail.ShowDialog()


    End Sub

    Private Sub ToolStripMenuStampaDettagli_Click(sender As Object, e As EventArgs) Handles ToolStripMenuStampaDettagli.Click
        CreaDatasetDettagliDocumenti()
    End Sub

    ''' <summary>
    ''' Builds the detail print. For each listed document it adds a caption row and its header row
    ''' from TabDocumenti. Except for types 3 and 13, it then adds an article caption and one row
    ''' per detail line. Last comes an article summary over all documents. Every cell is a
    ''' preformatted string, and the print form receives it together with the rounded totals.
    ''' </summary>
    Public Sub CreaDatasetDettagliDocumenti()
        Try

            Attendere.Show()
            Me.Cursor = Cursors.WaitCursor

            Attendere.Show()
            Me.Cursor = Cursors.WaitCursor

            ' SelectedValue must be set and numeric; otherwise CInt throws and the Catch closes
            ' the wait form.
            Dim TipoDoc As Integer = CInt(cmbTipoDoc.SelectedValue)
            Dim NomeDocumento As String

            ' Maps the type code to the label used in each document row. A code missing from this
            ' list leaves NomeDocumento as Nothing, so that row's text starts with " N° ".
            Select Case TipoDoc
                Case 1
                    NomeDocumento = "DDT"
                Case 2
                    NomeDocumento = "Fattura Immediata / Acc."
                Case 7
                    NomeDocumento = "Fattura Proforma"
                Case 6
                    NomeDocumento = "Preventivo di Vendita"
                Case 4
                    NomeDocumento = "Ordine di Acquisto al Fornitore"
                Case 8
                    NomeDocumento = "Vendita a Banco"
                Case 9
                    NomeDocumento = "Ricevuta Fiscale"
                Case 12
                    NomeDocumento = "Nota di Credito"
                Case 5
                    NomeDocumento = "Ordine di Vendita Cliente"

                Case 10
                    NomeDocumento = "Reg. Fatt. da Fornitore Carico Magazzino"
                Case 11
                    NomeDocumento = "Reg. D.D.T. Acquisto da Fornitore"
                Case 13
                    NomeDocumento = "Reg. Nota di Accredito da Fornitore"
                Case 3
                    NomeDocumento = "Reg. Fatt. da Fornitore"
                Case 14
                    NomeDocumento = "Doc. Reso al Fornitore / D.D.T. Emesso"
                Case 15
                    NomeDocumento = "Doc. Carico Non Fiscale"

                Case 16
                    NomeDocumento = "Doc. Reso da Cliente / D.D.T. Ricevuto"
                Case 20
                    NomeDocumento = "Doc. Spostamento Merce"
                Case 21
                    NomeDocumento = "Doc. Scarico Non Fiscale"
            End Select

            ' sb collects one " OR IDDocumento = 'id'" clause per document for the grouped summary
            ' query that follows the loop.
            Dim sb As New StringBuilder


            Dim Ds As New DataSet
            Dim Dt As New DataTable("TableDettagliDoc")
            Dim l_Enum As Microsoft.VisualBasic.Collection

            Dim ID_Documento As Integer

            Dim totQta As Decimal
            Dim totImponibile As Decimal

            'Creo le colonne dataTable per i dati contenuti nella datasource ed aggiungo eventuali colonne calcolate 
            Dt.Columns.Add(New DataColumn("Col0", GetType(String)))
            Dt.Columns.Add(New DataColumn("Col1", GetType(String)))
            Dt.Columns.Add(New DataColumn("Col2", GetType(String)))
            Dt.Columns.Add(New DataColumn("Col3", GetType(String)))
            Dt.Columns.Add(New DataColumn("Col4", GetType(String)))
            Dt.Columns.Add(New DataColumn("Col5", GetType(String)))



            l_Enum = New Microsoft.VisualBasic.Collection

            For X As Integer = 0 To DSElencoDocumenti.Tables(0).Rows.Count - 1

                ID_Documento = CInt(DSElencoDocumenti.Tables(0).Rows(X).Item("IDDocumento"))
                l_Enum.Add(ID_Documento)
            Next

            ' With no documents the method returns here, before any query runs or any print form
            ' opens.
            If l_Enum.Count = 0 Then
                Exit Sub
            End If

            For Each m_ID_Documento In l_Enum


                sb.Append(" OR IDDocumento  = '" & m_ID_Documento & "'")

                Dim dataRow As DataRow = Dt.NewRow

                dataRow("Col0") = "Data Doc."
                dataRow("Col1") = "Documento"
                dataRow("Col2") = "Nominativo"
                dataRow("Col3") = "coolVuota"
                dataRow("Col4") = "coolVuota"
                dataRow("Col5") = "Tot. Imponibile Doc."

                Dt.Rows.Add(dataRow)


                ' The inner loop writes one table row for each header record returned for this ID.
                Dim ds1 As DataSet = cl._DataSet("SELECT RagSociale_Nominativo, TipoDocumento,Numerazione, DescrizioneDoc, DataDocumento, TotaleImponibile, TotaleIVA, TotaleIvato FROM TabDocumenti WHERE IDDocumento = '" & m_ID_Documento & "'", "TabDocumenti")

                For c1 As Integer = 0 To ds1.Tables(0).Rows.Count - 1

                    Dim dataRow2 As DataRow = Dt.NewRow

                    ' Dates are shortened with the current culture. Totals use the number of
                    ' decimals returned by SQL_intNumDecTotDoc: e.g. 2 builds "{0:N2}", which
                    ' shows 1234.5 with digit grouping and two decimals. Col4 stays empty on this
                    ' row.
                    dataRow2("Col0") = CDate(ds1.Tables(0).Rows(c1).Item("DataDocumento")).ToShortDateString

                    dataRow2("Col1") = NomeDocumento & " N° " & ds1.Tables(0).Rows(c1).Item("Numerazione").ToString
                    dataRow2("Col2") = ds1.Tables(0).Rows(c1).Item("RagSociale_Nominativo")
                    dataRow2("Col3") = ""

                    dataRow2("Col5") = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", ds1.Tables(0).Rows(c1).Item("TotaleImponibile"))


                    Dt.Rows.Add(dataRow2)

                Next



                ' Types 3 and 13 get no article rows here and no summary below, so their print
                ' holds only caption and header rows for each document.
                If TipoDoc = 3 Or TipoDoc = 13 Then

                Else


                    Dim dataRow3 As DataRow = Dt.NewRow

                    dataRow3("Col0") = ""
                    dataRow3("Col1") = "CodiceArticolo"
                    dataRow3("Col2") = "Articolo"
                    dataRow3("Col3") = "Quantità"
                    dataRow3("Col4") = "Prezzo Unitario"
                    dataRow3("Col5") = "Tot. Imponibile"

                    Dt.Rows.Add(dataRow3)


                    Dim ds2 As DataSet = cl._DataSet("SELECT CodiceArticolo, Descrizione, Quantità, PrezzoUnitario, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, TotaleImponibile, TotaleImposta, (TotaleImponibile + TotaleImposta) as TotaleIvato  FROM TabDocumenti_Dettaglio WHERE IDDocumento = '" & m_ID_Documento & "'", "TabDocumenti_Dettaglio")


                    For c As Integer = 0 To ds2.Tables(0).Rows.Count - 1

                        Dim dataRow4 As DataRow = Dt.NewRow
                        dataRow4("Col0") = ""
                        dataRow4("Col1") = ds2.Tables(0).Rows(c).Item("CodiceArticolo")
                        dataRow4("Col2") = ds2.Tables(0).Rows(c).Item("Descrizione")
                        dataRow4("Col3") = String.Format("{0:N2}", ds2.Tables(0).Rows(c).Item("Quantità"))
                        ' Col4 shows the net unit price. CalcImportXQtaESconti is called with
                        ' quantity 1, so it applies only the five cascading discounts to
                        ' PrezzoUnitario. Col5 shows the stored line total rather than a
                        ' recomputed one, and quantities always use two decimals (N2).
                        dataRow4("Col4") = String.Format("{0:N" & SQL_intNumDecPrz() & "}", (CalcImportXQtaESconti(ds2.Tables(0).Rows(c).Item("PrezzoUnitario"), 1, ds2.Tables(0).Rows(c).Item("Sconto1"), ds2.Tables(0).Rows(c).Item("Sconto2"), ds2.Tables(0).Rows(c).Item("Sconto3"), ds2.Tables(0).Rows(c).Item("Sconto4"), ds2.Tables(0).Rows(c).Item("Sconto5"))))
                        dataRow4("Col5") = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", ds2.Tables(0).Rows(c).Item("TotaleImponibile"))

                        Dt.Rows.Add(dataRow4)

                    Next


                End If

            Next


            If TipoDoc = 3 Or TipoDoc = 13 Then

            Else
                ' The fixed (IDDocumento = 0) term gives every appended clause an OR to attach to:
                ' with IDs 5 and 8 the filter becomes "(IDDocumento = 0) OR IDDocumento = '5' OR
                ' IDDocumento = '8'". Rows merge only when code, description, unit price and all
                ' five discounts match, so the same article sold at two prices prints twice.
                Dim strsSQL2 As String = " SELECT CodiceArticolo, Descrizione, SUM(Quantità) AS Quantità, PrezzoUnitario, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, SUM(TotaleImponibile) AS TotaleImponibile, SUM(TotaleImposta) AS TotaleImposta, SUM(TotaleImponibile) + SUM(TotaleImposta) AS TotaleIvato  FROM TabDocumenti_Dettaglio  WHERE (IDDocumento = 0) " & sb.ToString.Substring(0) & " GROUP BY CodiceArticolo, Descrizione, PrezzoUnitario, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5 "
                Dim ds3 As DataSet = cl._DataSet(strsSQL2, "TabDocumenti_Dettaglio")

                ' Two empty rows separate the per-document section from the summary in the
                ' printout.
                Dim dataRow5 As DataRow = Dt.NewRow

                dataRow5("Col0") = ""
                dataRow5("Col1") = ""
                dataRow5("Col2") = ""
                dataRow5("Col3") = ""
                dataRow5("Col4") = ""
                dataRow5("Col5") = ""

                Dt.Rows.Add(dataRow5)

                dataRow5 = Dt.NewRow

                dataRow5("Col0") = ""
                dataRow5("Col1") = ""
                dataRow5("Col2") = ""
                dataRow5("Col3") = ""
                dataRow5("Col4") = ""
                dataRow5("Col5") = ""

                Dt.Rows.Add(dataRow5)


                dataRow5 = Dt.NewRow

                dataRow5("Col0") = "Riepilogo Articoli"
                dataRow5("Col1") = "CodiceArticolo"
                dataRow5("Col2") = "Descrizione"
                dataRow5("Col3") = "Quantità"
                dataRow5("Col4") = "Prezzo Unitario"
                dataRow5("Col5") = "Tot. Imponibile"

                Dt.Rows.Add(dataRow5)

                For y As Integer = 0 To ds3.Tables(0).Rows.Count - 1


                    dataRow5 = Dt.NewRow
                    dataRow5("Col0") = ""
                    dataRow5("Col1") = ds3.Tables(0).Rows(y).Item("CodiceArticolo")
                    dataRow5("Col2") = ds3.Tables(0).Rows(y).Item("Descrizione")
                    dataRow5("Col3") = String.Format("{0:N2}", ds3.Tables(0).Rows(y).Item("Quantità"))

                    ' Running totals come only from the summary rows, so each listed document
                    ' counts once. Each cell is converted implicitly to Decimal, so a NULL sum
                    ' would throw into the Catch.
                    totQta += ds3.Tables(0).Rows(y).Item("Quantità")

                    dataRow5("Col4") = String.Format("{0:N" & SQL_intNumDecPrz() & "}", (CalcImportXQtaESconti(ds3.Tables(0).Rows(y).Item("PrezzoUnitario"), 1, ds3.Tables(0).Rows(y).Item("Sconto1"), ds3.Tables(0).Rows(y).Item("Sconto2"), ds3.Tables(0).Rows(y).Item("Sconto3"), ds3.Tables(0).Rows(y).Item("Sconto4"), ds3.Tables(0).Rows(y).Item("Sconto5"))))
                    dataRow5("Col5") = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", ds3.Tables(0).Rows(y).Item("TotaleImponibile"))

                    totImponibile += ds3.Tables(0).Rows(y).Item("TotaleImponibile")

                    Dt.Rows.Add(dataRow5)


                Next


            End If


            Ds.Tables.Add(Dt)

            ' The wait form is closed and the cursor restored before the modal print form opens.
            Attendere.Close()
            Me.Cursor = Cursors.Default


            ' Totals are rounded only here, the quantity to SQL_intNumDecQta decimals and the
            ' taxable amount to SQL_intNumDecTotDoc decimals. Rounding in the display strings
            ' never feeds into them: e.g. summary quantities 1.005 and 2.004 with 2 decimals add
            ' up to 3.009 and are passed as 3.01.
            totQta = System.Math.Round(totQta, SQL_intNumDecQta())
            totImponibile = System.Math.Round(totImponibile, SQL_intNumDecTotDoc())

            Dim FormStampa As New StampaDettagliDocumenti
            FormStampa.StampaElenco(Ds, totQta, totImponibile)

            FormStampa.ShowDialog()


        Catch ex As Exception

            ' On any failure the wait form is closed and the cursor restored; the error is not
            ' reported.
            Attendere.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Builds only the article summary for all listed documents, leaving out detail lines whose
    ''' IDTipologiaArticolo is '99'. For types 3 and 13 the table gets no rows, so only zero totals
    ''' reach the print form.
    ''' </summary>
    Public Sub CreaDatasetRiepilogoArticoli()
        Try

            Attendere.Show()
            Me.Cursor = Cursors.WaitCursor

            Dim TipoDoc As Integer = CInt(cmbTipoDoc.SelectedValue)

            Dim Ds As New DataSet
            Dim Dt As New DataTable("TableDettagliDoc")

            Dim sb As New StringBuilder
            Dim l_Enum As Microsoft.VisualBasic.Collection

            Dim totQta As Decimal
            Dim totImponibile As Decimal

            'Creo le colonne dataTable per i dati contenuti nella datasource ed aggiungo eventuali colonne calcolate 
            Dt.Columns.Add(New DataColumn("Col0", GetType(String)))
            Dt.Columns.Add(New DataColumn("Col1", GetType(String)))
            Dt.Columns.Add(New DataColumn("Col2", GetType(String)))
            Dt.Columns.Add(New DataColumn("Col3", GetType(String)))
            Dt.Columns.Add(New DataColumn("Col4", GetType(String)))
            Dt.Columns.Add(New DataColumn("Col5", GetType(String)))


            l_Enum = New Microsoft.VisualBasic.Collection

            For X As Integer = 0 To DSElencoDocumenti.Tables(0).Rows.Count - 1

                ' Here the form-level intIDDoc is overwritten for each ID instead of a local
                ' variable.
                intIDDoc = CInt(DSElencoDocumenti.Tables(0).Rows(X).Item("IDDocumento"))
                l_Enum.Add(intIDDoc)
            Next

            If l_Enum.Count = 0 Then
                Exit Sub
            End If

            For Each m_ID_Documento In l_Enum


                ' Each clause carries its own type test. Because AND binds tighter than OR in SQL,
                ' each one reads as OR (IDDocumento = 'id' AND IDTipologiaArticolo <> '99'), so
                ' the exclusion applies to every document and not just to the seed term.
                sb.Append(" OR IDDocumento  = '" & m_ID_Documento & "'" & " AND (IDTipologiaArticolo <> '99')")

            Next

            If TipoDoc = 3 Or TipoDoc = 13 Then

            Else

                Dim dataRow3 As DataRow = Dt.NewRow

                dataRow3("Col0") = "Riepilogo Articoli"
                dataRow3("Col1") = "CodiceArticolo"
                dataRow3("Col2") = "Articolo"
                dataRow3("Col3") = "Quantità"
                dataRow3("Col4") = "Prezzo Unitario"
                dataRow3("Col5") = "Tot. Imponibile"

                Dt.Rows.Add(dataRow3)

                ' Grouping is the same as in the detail print: lines merge when code, description,
                ' unit price and all five discounts agree, and quantities and taxable amounts are
                ' summed for each group.
                Dim strsSQL2 As String = " SELECT CodiceArticolo, Descrizione, SUM(Quantità) AS Quantità, PrezzoUnitario, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, SUM(TotaleImponibile) AS TotaleImponibile, SUM(TotaleImposta) AS TotaleImposta, SUM(TotaleImponibile) + SUM(TotaleImposta) AS TotaleIvato  FROM TabDocumenti_Dettaglio  WHERE (IDDocumento = 0) AND (IDTipologiaArticolo <> '99') " & sb.ToString.Substring(0) & " GROUP BY CodiceArticolo, Descrizione, PrezzoUnitario, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5 "
                Dim ds2 As DataSet = cl._DataSet(strsSQL2, "TabDocumenti_Dettaglio")


                For y As Integer = 0 To ds2.Tables(0).Rows.Count - 1


                    dataRow3 = Dt.NewRow
                    dataRow3("Col0") = ""
                    dataRow3("Col1") = ds2.Tables(0).Rows(y).Item("CodiceArticolo")
                    dataRow3("Col2") = ds2.Tables(0).Rows(y).Item("Descrizione")
                    dataRow3("Col3") = String.Format("{0:N2}", ds2.Tables(0).Rows(y).Item("Quantità"))

                    ' Quantity and taxable totals add up the grouped rows unrounded; they are
                    ' rounded once after the loop.
                    totQta += ds2.Tables(0).Rows(y).Item("Quantità")

                    dataRow3("Col4") = String.Format("{0:N" & SQL_intNumDecPrz() & "}", (CalcImportXQtaESconti(ds2.Tables(0).Rows(y).Item("PrezzoUnitario"), 1, ds2.Tables(0).Rows(y).Item("Sconto1"), ds2.Tables(0).Rows(y).Item("Sconto2"), ds2.Tables(0).Rows(y).Item("Sconto3"), ds2.Tables(0).Rows(y).Item("Sconto4"), ds2.Tables(0).Rows(y).Item("Sconto5"))))
                    dataRow3("Col5") = String.Format("{0:N" & SQL_intNumDecTotDoc() & "}", ds2.Tables(0).Rows(y).Item("TotaleImponibile"))

                    totImponibile += ds2.Tables(0).Rows(y).Item("TotaleImponibile")

                    Dt.Rows.Add(dataRow3)


                Next


            End If
            'fine else solo se diverso da 3 e 13

            Ds.Tables.Add(Dt)

            Attendere.Close()

            Me.Cursor = Cursors.Default

            ' Rounding follows the detail print: quantity to SQL_intNumDecQta decimals, taxable
            ' amount to SQL_intNumDecTotDoc decimals.
            totQta = System.Math.Round(totQta, SQL_intNumDecQta())
            totImponibile = System.Math.Round(totImponibile, SQL_intNumDecTotDoc())

            Dim FormStampa As New StampaDettagliDocumenti
            FormStampa.StampaElenco(Ds, totQta, totImponibile)

            FormStampa.ShowDialog()


        Catch ex As Exception

            Attendere.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Applies up to five percentage discounts in cascade, each one on the price left by the
    ''' previous step, then multiplies by qta. E.g. price 100 with discounts 10 and 5 gives 100 → 90
    ''' → 85.5; times qta 1 that is 85.5, not the 85 of a flat 15%. A zero discount leaves its step
    ''' unchanged, and no rounding is done here.
    ''' </summary>
    Public Function CalcImportXQtaESconti(ByVal przUnitario As Decimal, ByVal qta As Decimal, ByVal valSc1 As Decimal, ByVal valsc2 As Decimal, ByVal valsc3 As Decimal, ByVal valsc4 As Decimal, ByVal valsc5 As Decimal) As Decimal

        Dim prezzoRiga As Decimal

        Dim sc1 As Decimal
        Dim sc2 As Decimal
        Dim sc3 As Decimal
        Dim sc4 As Decimal
        Dim sc5 As Decimal

        sc1 = przUnitario - ((przUnitario * valSc1) / 100)
        sc2 = sc1 - ((sc1 * valsc2) / 100)
        sc3 = sc2 - ((sc2 * valsc3) / 100)
        sc4 = sc3 - ((sc3 * valsc4) / 100)
        sc5 = sc4 - ((sc4 * valsc5) / 100)

        prezzoRiga = qta * sc5

        Return prezzoRiga

    End Function

    Private Sub StampaRiepilogoArticoliToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StampaRiepilogoArticoliToolStripMenuItem.Click
        CreaDatasetRiepilogoArticoli()

    End Sub

    ''' <summary>
    ''' Clearing the text raises TextChanged, so while bitAvviaFiltro is set the list is refiltered
    ''' without an agent.
    ''' </summary>
    Private Sub lnkDelFiltroAgente_Click(sender As Object, e As EventArgs) Handles lnkDelFiltroAgente.Click
        cmbAgente.Text = Nothing
    End Sub

    Private Sub cmbAgente_GotFocus(sender As Object, e As EventArgs) Handles cmbAgente.GotFocus
        YellowColor(cmbAgente)
    End Sub

    Private Sub cmbAgente_LostFocus(sender As Object, e As EventArgs) Handles cmbAgente.LostFocus
        WhiteColor(cmbAgente)
    End Sub

    ''' <summary>
    ''' A selection change and a text change both rerun FiltraRecord while the flag is set.
    ''' </summary>
    Private Sub cmbAgente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAgente.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub
    Private Sub cmbAgente_TextChanged(sender As Object, e As EventArgs) Handles cmbAgente.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub
    ''' <summary>
    ''' Opens the nominee list with type 3 for agents, after resetting the shared selection to 0 as
    ''' the customer button does.
    ''' </summary>
    Private Sub btnAgente_Click(sender As Object, e As EventArgs) Handles btnAgente.Click
        VariabiliGlobali.intElementoSel = 0
        AperturaForm.visElencoNominativiPerDoc(Me, 0, 3)

        ' The typed text is saved first because PopolaAgenti reloads the combo and the text is
        ' cleared next; it is put back only when nothing was picked.
        Dim strNomeNumTrim As String = cmbAgente.Text

        PopolaAgenti()

        cmbAgente.Text = Nothing

        If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then
            If Len2(strNomeNumTrim) = 0 Then
                cmbAgente.Text = Nothing
            Else
                cmbAgente.Text = strNomeNumTrim
            End If
        Else
            ' A pick is applied through SelectedValue, so the ID must be among the values
            ' PopolaAgenti loaded. The list is always refiltered at the end, whether or not
            ' something was picked.
            cmbAgente.SelectedValue = VariabiliGlobali.intElementoSel
        End If

        FiltraRecord()
    End Sub

    Private Sub btnFattPA_Click(sender As Object, e As EventArgs) Handles btnFattPA.Click

        GeneraFattElettronica()

    End Sub

End Class
