Imports System.Globalization
Imports Microsoft.Reporting.WinForms
Imports System.IO
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports GalsaNor.ModSQL_MOvimentazione

Partial Public Class Form_Documenti
    Inherits Form
    Private DSCalcolaPeso As New DataSet
    Private DTCalcolaPeso As DataTable


    ' _____________________________________________________________________________________________________________________________________
    ' crea file pdf
    Private Sub btnInviaMail_Click(sender As Object, e As EventArgs) Handles btnInviaMail.Click
        ' The id of the document on screen. Zero means it has not been registered yet, so there is
        ' nothing to send.
        Dim intID As Integer = Convert.ToInt32(txtIDDoc.Text)
        If intID = 0 Then Exit Sub
        Try
            ' Compares the taxable total saved in TabDocumenti with the one the form shows. Any
            ' exception from the lookup or from converting the text is swallowed by the empty
            ' Catch, and the flow goes on to Crea_Pdf.
            Dim totalefattura As Decimal = cl._sqlScalar_dec("SELECT TotaleImponibile FROM TabDocumenti WHERE IDDocumento = " & intID)
            Dim totaleFormMostrato As Decimal = Convert.ToDecimal(txtTotImponibile.Text)
            ' Only an exact match goes on. For example, a saved 100.00 against 120.00 on screen
            ' shows the message and stops before any PDF is made.
            If totalefattura <> totaleFormMostrato Then
                MessageBoxAutoClose.Show("Modificare prima il documento!", "Attenzione")
                Exit Sub
            End If
        Catch ex As Exception
        End Try
        ' True is handed straight to visRegDocPDF as its tenth argument, the send-after-PDF flag.
        ' Crea_Pdf then repeats the id and total checks on its own.
        Crea_Pdf(bitInviaEmailDopoPdf:=True)
    End Sub

    ''' <summary>
    ''' Builds the PDF of the current document through AperturaForm.visRegDocPDF. It first checks
    ''' that the document has an id, that its saved total matches the screen, and that the grid has
    ''' rows. bitInviaEmailDopoPdf is only passed through, never read here.
    ''' </summary>
    Public Sub Crea_Pdf(bitInviaEmailDopoPdf As Boolean)

        ''''verifica prima se ha salvato il doc o il cliente
        Dim coll As New Collection
        ' The collection is newly created, so clearing it leaves it empty, as it already was.
        coll.Clear()

        '''per non fare modifiche altrove , ho deciso di usare sempre una coll ,anche se viene passato un solo numdoc
        Dim intID As Integer = Convert.ToInt32(txtIDDoc.Text)
        ' Unlike the email button, this path tells the user to register the document before it
        ' stops.
        If intID = 0 Then
            MessageBoxAutoClose.Show("Registrare prima il documento!", "Attenzione")
            Exit Sub
        End If

        'PER AVERE SALVATO E POI FARE LA STAMPA GIUSTA SUL MODELLO USATO ( SENZA PERDERE EVENTULALI MODIFICHE FATTE )
        Try
            ' Same saved-versus-shown total check as in the email handler. A mismatch stops with a
            ' message, and a failure in the check is ignored.
            Dim totalefattura As Decimal = cl._sqlScalar_dec("SELECT TotaleImponibile FROM TabDocumenti WHERE IDDocumento = " & intID)
            Dim totaleFormMostrato As Decimal = Convert.ToDecimal(txtTotImponibile.Text)
            If totalefattura <> totaleFormMostrato Then
                MessageBoxAutoClose.Show("Modificare prima il documento!", "Attenzione")
                Exit Sub
            End If
        Catch ex As Exception
        End Try

        ' Stops with a message when the grid has no rows at all.
        If dgDettagli.RowCount = 0 Then
            MessageBoxAutoClose.Show("Non sono presenti articoli! Impossibile creare il file pdf!", "Attenzione")
            Exit Sub
        End If

        ' Captures the option for printing prices with VAT included, passed on as the seventh
        ' argument.
        Dim tmpStampaPrzIvato As Boolean = opzInsPrzIvato.Checked


        ' qui si possono unire tutti gli id alla collection 
        coll.Add(intID)
        ' The collection holds only this document's id here. It is passed as Object, so
        ' visRegDocPDF receives the same list form whether it gets one id or many.
        Dim myColletion As Object = coll

        ' The production-date-of-lot option travels as an integer flag: 1 when checked, 0
        ' otherwise.
        Dim int_opz_datalotto As Integer
        If opzDataProduzLotto.Checked Then
            int_opz_datalotto = 1
        Else
            int_opz_datalotto = 0
        End If
        ' Every branch makes the same call, except type 2, which also passes strTipoFatt as the
        ' fourth argument. Types 3, 10, 11 and 13, and any value not listed, call nothing, so no
        ' PDF is produced for them.
        Select Case intTipoDocumento
            Case eTipoDoc.Ddt, eTipoDoc.DocumentoDiTrasportoFornitore : AperturaForm.visRegDocPDF(Me, intTipoDocumento, intID, "", "", "", tmpStampaPrzIvato, myColletion, int_opz_datalotto, bitInviaEmailDopoPdf, False)
            Case eTipoDoc.Fatture : AperturaForm.visRegDocPDF(Me, intTipoDocumento, intID, strTipoFatt, "", "", tmpStampaPrzIvato, myColletion, int_opz_datalotto, bitInviaEmailDopoPdf, False)
            Case eTipoDoc.FatturaProforma : AperturaForm.visRegDocPDF(Me, intTipoDocumento, intID, "", "", "", tmpStampaPrzIvato, myColletion, int_opz_datalotto, bitInviaEmailDopoPdf, False)
            Case eTipoDoc.RicevuteFiscale : AperturaForm.visRegDocPDF(Me, intTipoDocumento, intID, "", "", "", tmpStampaPrzIvato, myColletion, int_opz_datalotto, bitInviaEmailDopoPdf, False)
            Case eTipoDoc.OrdineAlFornitore : AperturaForm.visRegDocPDF(Me, intTipoDocumento, intID, "", "", "", tmpStampaPrzIvato, myColletion, int_opz_datalotto, bitInviaEmailDopoPdf, False)
            Case eTipoDoc.OrdiniCliente : AperturaForm.visRegDocPDF(Me, intTipoDocumento, intID, "", "", "", tmpStampaPrzIvato, myColletion, int_opz_datalotto, bitInviaEmailDopoPdf, False)
            Case eTipoDoc.Preventivi  ''' REGISTRAZIONI CARICO/SCARICO MAGAZZINO
                AperturaForm.visRegDocPDF(Me, intTipoDocumento, intID, "", "", "", tmpStampaPrzIvato, myColletion, int_opz_datalotto, bitInviaEmailDopoPdf, False)
            Case eTipoDoc.notediAccredito  ''' REGISTRAZIONI CARICO/SCARICO MAGAZZINO
                AperturaForm.visRegDocPDF(Me, intTipoDocumento, intID, "", "", "", tmpStampaPrzIvato, myColletion, int_opz_datalotto, bitInviaEmailDopoPdf, False)
            Case eTipoDoc.VenditaDiretta  ''' fatture b
                AperturaForm.visRegDocPDF(Me, intTipoDocumento, intID, "", "", "", tmpStampaPrzIvato, myColletion, int_opz_datalotto, bitInviaEmailDopoPdf, False)
            Case 3, 10, 11, 13
        End Select
    End Sub

    ''' <summary>
    ''' Adds up weight times quantity over all article rows and shows the total in txtPeso.
    ''' </summary>
    Private Sub btnCalcolaPeso_Click(sender As Object, e As EventArgs) Handles btnCalcolaPeso.Click
        If dgDettagli.RowCount = 0 Then Exit Sub
        Dim numRiga As Integer = 0
        Dim intIDArt As Integer
        Dim pesoArt As Single
        Dim totPesoArt As Single
        Dim totPesoDoc As Single = 0.0F
        ' Walks every grid row by index. Each row costs one database lookup of the article weight.
        While numRiga <> dgDettagli.RowCount
            ' Rows whose article id is 0 add nothing to the total.
            intIDArt = CInt(dgDettagli.Item(nCol_IDarticolo, numRiga).Value)
            If intIDArt <> 0 Then
                pesoArt = ModSQL_ARTICOLI.SQL_PesoArticolo(intIDArt)
                Dim Qta As Single = CSng(dgDettagli.Item(nCol_Quantità, numRiga).Value)
                ' Example: an article weighing 2.5 with quantity 4 adds 10, and a second row of
                ' 1.2 × 5 adds 6, so txtPeso shows 16. Single precision can leave small rounding
                ' tails.
                totPesoArt = pesoArt * Qta
                totPesoDoc += totPesoArt
            End If
            numRiga += 1
        End While
        ' CStr formats with the current culture, so the decimal separator in txtPeso follows the
        ' regional settings.
        txtPeso.Text = CStr(totPesoDoc)
    End Sub

    ''' <summary>
    ''' Instead of summing, fills DSCalcolaPeso with one row per article line holding unit of
    ''' measure, unit weight and quantity. The totals are left to whatever reads that table.
    ''' </summary>
    Public Sub Calc_PesoArticoliInDoc()
        If dgDettagli.RowCount = 0 Then Exit Sub
        Dim numRiga As Integer = 0
        ' Must run first. It swaps DSCalcolaPeso for a new empty table, so repeated calls do not
        ' pile up rows from earlier runs.
        CreaDataTableCalcoloPeso()
        While numRiga <> dgDettagli.RowCount
            Dim intIDArt As Integer = CInt(dgDettagli.Item(nCol_IDarticolo, numRiga).Value)
            ' As in btnCalcolaPeso_Click, rows without an article id are skipped.
            If intIDArt <> 0 Then

                Dim TotQta As Decimal = CDec(dgDettagli.Item(nCol_Quantità, numRiga).Value)
                Dim PesoArt As Decimal = ModSQL_ARTICOLI.SQL_PesoArticolo(intIDArt)
                ' Each row makes two database lookups: the weight and its unit of measure.
                Dim UMPesoArt As String = ModSQL_ARTICOLI.SQL_UMPesoArticolo(intIDArt)

                Dim objNewrow As System.Data.DataRow = DSCalcolaPeso.Tables("TabcalcPeso").NewRow
                objNewrow.Item("UM") = UMPesoArt
                objNewrow.Item("Peso") = PesoArt
                objNewrow.Item("Qta") = TotQta
                DSCalcolaPeso.Tables("TabcalcPeso").Rows.Add(objNewrow)
                ' Marks the added row as unchanged right away, so the table never holds pending
                ' changes.
                DSCalcolaPeso.AcceptChanges()
            End If
            numRiga += 1
        End While
    End Sub

    ''' <summary>
    ''' Replaces the shared weight dataset with a new one holding a single table named TabcalcPeso,
    ''' with columns UM, Peso and Qta.
    ''' </summary>
    Private Sub CreaDataTableCalcoloPeso()

        ' Empties the previous dataset before the field is pointed at the new one.
        DSCalcolaPeso.Clear()
        Dim Ds As New System.Data.DataSet

        Dim dt As DataTable = Ds.Tables.Add("TabcalcPeso")

        dt.Columns.Add("UM", Type.GetType("System.String"))
        dt.Columns.Add("Peso", Type.GetType("System.Decimal"))
        dt.Columns.Add("Qta", Type.GetType("System.Decimal"))
        ' Both fields end up referring to the same new dataset and table. Calc_PesoArticoliInDoc
        ' adds its rows through DSCalcolaPeso.
        DSCalcolaPeso = Ds
        DTCalcolaPeso = dt
    End Sub

    ''' <summary>
    ''' Applies a chosen VAT code to one row, then recomputes its VAT-inclusive price and the row
    ''' calculations. A code of 0 puts the prompt text in the cell instead of a description.
    ''' </summary>
    Public Sub MOdificaAliquotaInDg(int_IDCodIva As Integer, DescrAliqIva As String, numRiga As Integer)
        If int_IDCodIva = 0 Then
            dgDettagli.Item(nCol_AliquotaIVA, numRiga).Value = "Scegliere Aliquota"
        Else
            dgDettagli.Item(nCol_AliquotaIVA, numRiga).Value = DescrAliqIva & "  (Apri...)"
        End If
        ' The numeric code is kept in its own column. ModificaPrezzoDaStorico reads it back from
        ' there when it recomputes the price with VAT.
        dgDettagli.Item(nCol_IDCodIva, numRiga).Value = int_IDCodIva

        ' The VAT-inclusive price comes from the 4-decimal unit price, not from the rounded price
        ' column.
        Dim przIvato As Decimal = CalcoloIVA(dgDettagli.Item(nCol_PrzUnit4dec, numRiga).Value, int_IDCodIva)
        dgDettagli.Item(ncol_PrzIvaIncl, numRiga).Value = przIvato

        ' Runs after both the code and the VAT-inclusive price are written, so the row totals see
        ' the new values.
        CalcoliInDettagli(numRiga)
    End Sub

    ''' <summary>
    ''' Copies a historical price and its five discounts into the row. Both the 4-decimal and the
    ''' VAT-excluded price columns get the same value, then the VAT-inclusive price is recomputed
    ''' with the VAT code already on the row.
    ''' </summary>
    Public Sub ModificaPrezzoDaStorico(przIvaEscl As Decimal, numRiga As Integer, sc1 As Decimal, sc2 As Decimal, sc3 As Decimal, sc4 As Decimal, sc5 As Decimal)
        dgDettagli.Item(nCol_PrzUnit4dec, numRiga).Value = przIvaEscl
        dgDettagli.Item(nCol_PrzIvaEscl, numRiga).Value = przIvaEscl
        dgDettagli.Item(nCol_Sconto1, numRiga).Value = sc1
        dgDettagli.Item(nCol_Sconto2, numRiga).Value = sc2
        dgDettagli.Item(nCol_Sconto3, numRiga).Value = sc3
        dgDettagli.Item(nCol_Sconto4, numRiga).Value = sc4
        dgDettagli.Item(nCol_Sconto5, numRiga).Value = sc5

        Dim przIvato As Decimal
        ' Relies on late-bound implicit conversion of the cell value to Integer.
        Dim int_IDCodIva As Integer = dgDettagli.Item(nCol_IDCodIva, numRiga).Value
        przIvato = CalcoloIVA(dgDettagli.Item(nCol_PrzUnit4dec, numRiga).Value, int_IDCodIva)
        dgDettagli.Item(ncol_PrzIvaIncl, numRiga).Value = przIvato

        CalcoliInDettagli(numRiga)
    End Sub

    ''' <summary>
    ''' Stores the chosen cost centre's id and label. Id 0 resets the label to the generic prompt.
    ''' </summary>
    Public Sub ModificaCentriCostoInDg(intID As Integer, Descriz As String, numRiga As Integer)
        If intID = 0 Then
            dgDettagli.Item(ncol_CentroDiCosto, numRiga).Value = "Centri di Costo  (Apri...)"
        Else
            dgDettagli.Item(ncol_CentroDiCosto, numRiga).Value = Descriz & "  (Apri...)"
        End If
        dgDettagli.Item(ncol_IDCentroDiCosto, numRiga).Value = intID
    End Sub

    ''' <summary>
    ''' Same pattern for the account type: id 0 restores the prompt label, and the id is always
    ''' written.
    ''' </summary>
    Public Sub ModificaTipoContoInDg(intID As Integer, Descriz As String, numRiga As Integer)
        If intID = 0 Then
            dgDettagli.Item(ncol_TipoConto, numRiga).Value = "Tipo di Conto  (Apri...)"
        Else
            dgDettagli.Item(ncol_TipoConto, numRiga).Value = Descriz & "  (Apri...)"
        End If
        dgDettagli.Item(nCol_IDTipoConto, numRiga).Value = intID
    End Sub

    ''' <summary>
    ''' Sets the row's warehouse, then recomputes stock on hand for that row. It uses the article,
    ''' typology, size, colour, serial or lot, lot dates and reference supplier.
    ''' </summary>
    Public Sub ModificaMagazzinoInDg(intIDMag As Integer, Descriz As String, numRiga As Integer)
        Try
            ' An index outside the grid, or the new-row placeholder, ends the call with nothing
            ' written.
            If numRiga < 0 OrElse numRiga >= dgDettagli.Rows.Count Then
                Exit Sub
            End If

            If dgDettagli.Rows(numRiga).IsNewRow Then
                Exit Sub
            End If

            ' FUNZIONE LOCALE PER ESTRARRE INT DA QUALSIASI COSA ( salvo vari valori in datagrid cosi per velocizzare calcoli giacenza fuori dal datagrid )
            Dim GetInt As Func(Of Object, Integer) =
            Function(valore As Object) As Integer
                ' GetInt turns Nothing, DBNull or anything Convert.ToInt32 rejects into 0. For
                ' example, "12" gives 12 and "abc" gives 0.
                If valore Is Nothing OrElse valore Is DBNull.Value Then
                    Return 0
                End If
                Try
                    Return Convert.ToInt32(valore)
                Catch
                    Return 0
                End Try
            End Function

            ' FUNZIONE LOCALE PER ESTRARRE STRING SICURA
            Dim GetString As Func(Of Object, String) =
            Function(valore As Object) As String
                ' GetString turns Nothing or DBNull into an empty string and trims any other
                ' value.
                If valore Is Nothing OrElse valore Is DBNull.Value Then
                    Return ""
                Else
                    Return Convert.ToString(valore).Trim()
                End If
            End Function

            ' FUNZIONE LOCALE PER DATE NULLABLE CON FORMATO ITALIANO
            Dim GetNullableDate As Func(Of Object, Nullable(Of Date)) =
            Function(valore As Object) As Nullable(Of Date)
                ' GetNullableDate returns Nothing, never an exception, for a missing, empty,
                ' unparseable or pre-1753 value, and strips the time part from what it returns.
                If valore Is Nothing OrElse valore Is DBNull.Value Then Return Nothing

                ' Se è già una Date, usala direttamente
                If TypeOf valore Is Date Then
                    Dim d As Date = CDate(valore)
                    ' The same 1753 floor applies to real Date values, so a default Date (year 1)
                    ' comes back as Nothing.
                    If d.Year < 1753 Then Return Nothing
                    Return d.Date
                End If

                ' Estrai la stringa e puliscila
                Dim strValore As String = Convert.ToString(valore).Trim()

                ' Stringa vuota o formato italiano vuoto
                If strValore = "" OrElse strValore = "  /  /" OrElse strValore = "/  /" Then
                    ' A blank cell or a date mask with only its slashes means no date, not a parse
                    ' error.
                    Return Nothing
                End If

                ' PROVA PARSING IN FORMATO ITALIANO: gg/mm/aaaa o g/m/aaaa
                Dim dataConvertita As Date
                ' Tries the listed layouts in order under it-IT. The day-first forms make the
                ' first number of a slashed or dashed date the day, never the month.
                If Date.TryParseExact(strValore,
                                      {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"},
                                      System.Globalization.CultureInfo.GetCultureInfo("it-IT"),
                                      System.Globalization.DateTimeStyles.None,
                                      dataConvertita) Then

                    ' Verifica limite minimo SQL Server
                    If dataConvertita.Year < 1753 Then
                        Return Nothing
                    End If
                    Return dataConvertita.Date
                End If

                ' FALLBACK: prova parsing generico se il formato non è riconosciuto
                If Date.TryParse(strValore, dataConvertita) Then
                    ' The fallback TryParse uses the current culture. Its result still goes
                    ' through the same 1753 floor.
                    If dataConvertita.Year < 1753 Then
                        Return Nothing
                    End If
                    Return dataConvertita.Date
                End If

                ' Se nessun formato funziona, ritorna Nothing
                Return Nothing
            End Function

            ' Id 0 puts the generic warehouse prompt in the cell. Otherwise the description gets
            ' the " (Apri...)" suffix.
            If intIDMag = 0 Then
                dgDettagli.Item(nCol_Magazzino, numRiga).Value = "Magazzino  (Apri...)"
            Else
                dgDettagli.Item(nCol_Magazzino, numRiga).Value = Descriz & "  (Apri...)"
            End If
            ' The warehouse id cell is addressed by column name, unlike the label cell.
            dgDettagli.Item("colIDMagazzino", numRiga).Value = intIDMag

            ' --- CALCOLO GIACENZA: leggo tutti i dati dalla riga ---
            Dim intTipologiaArt As Integer = GetInt(dgDettagli.Item(ncol_IDTipologiaArt, numRiga).Value)
            ' Every input goes through the helpers, so empty or DBNull cells become 0, "" or
            ' Nothing before the stock query.
            Dim intForRifID As Integer = GetInt(dgDettagli.Item(ncol_IdFornRif, numRiga).Value)
            Dim int_IDarticolo As Integer = GetInt(dgDettagli.Item(nCol_IDarticolo, numRiga).Value)
            Dim Taglia As String = GetString(dgDettagli.Item(ncol_Taglia, numRiga).Value)
            Dim Colore As String = GetString(dgDettagli.Item(ncol_Colore, numRiga).Value)
            Dim Seriale As String = GetString(dgDettagli.Item(ncol_SerialeLotto, numRiga).Value)

            ' Usa GetNullableDate che gestisce DBNull.Value senza bloccarsi
            Dim DataScadLotto As Nullable(Of Date) = GetNullableDate(dgDettagli.Item(ncol_DataScadLotto, numRiga).Value)
            Dim DataProdLotto As Nullable(Of Date) = GetNullableDate(dgDettagli.Item(nCol_DataProdLotto, numRiga).Value)

            ' Stock is looked up for this exact combination of attributes in the new warehouse.
            ' The result overwrites the row's stock cell.
            Dim Giacenza As Decimal = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(int_IDarticolo, intIDMag, intTipologiaArt, Taglia, Colore, Seriale, DataScadLotto, DataProdLotto, intForRifID, 0)
            dgDettagli.Item(ncol_Giacenza, numRiga).Value = Giacenza

        Catch ex As Exception
            ' Any failure is shown to the user. The warehouse label and id written above stay in
            ' place, even when the stock value was not updated.
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try

    End Sub

    ''' <summary>
    ''' Stores the reference supplier by column name. Id 0 blanks the shown name, and the id is
    ''' written either way.
    ''' </summary>
    Public Sub ModificaFornitoreRifInDg(intIDFornitoreRIf As Integer, strFornitoreRif As String, numRiga As Integer)
        If intIDFornitoreRIf = 0 Then
            dgDettagli.Item("NomeFornitoreRif", numRiga).Value = ""
        Else
            dgDettagli.Item("NomeFornitoreRif", numRiga).Value = strFornitoreRif
        End If
        dgDettagli.Item("IdFornRiferimento", numRiga).Value = intIDFornitoreRIf
    End Sub

    ''' <summary>
    ''' Loads the price-list prices for the article and list into the row. Then it updates the list
    ''' label and id, runs the row calculations and rounds the VAT-excluded price for display.
    ''' </summary>
    Public Sub ModificaListiniInDg(intIDArt As Integer, int_Listino As Integer, numRiga As Integer)
        Dim PrzListino As Decimal
        Dim PrzListinoIvato As Decimal
        Dim dsListino As DataSet = MosSQL_tabelle.SQL_TabListiniPrezzi(CStr(intIDArt), CStr(int_Listino))
        ' Each returned row overwrites the same cells, so with several rows the last one wins.
        ' With none, the price cells keep their old values while the list label and id still
        ' change.
        For i As Integer = 0 To dsListino.Tables(0).Rows.Count - 1
            PrzListino = dsListino.Tables(0).Rows(i).Item("Prezzo")
            PrzListinoIvato = dsListino.Tables(0).Rows(i).Item("PrezzoIvato")


            ' qui non faccio al funzione perchè stesso codice della funzione soprastante

            dgDettagli.Item(nCol_PrzUnit4dec, numRiga).Value = PrzListino
            dgDettagli.Item(nCol_PrzIvaEscl, numRiga).Value = PrzListino
            dgDettagli.Item(ncol_PrzIvaIncl, numRiga).Value = PrzListinoIvato
        Next
        ' List 0 shows "Nessun Listino". Otherwise the list name is looked up and given the "
        ' (Apri...)" suffix.
        If int_Listino = 0 Then
            dgDettagli.Item(ncol_ModListino, numRiga).Value = "Nessun Listino"
        Else
            dgDettagli.Item(ncol_ModListino, numRiga).Value = ModSQL_TabListiniDescrizione.RicavaNomeListino(int_Listino) & "  (Apri...)"
        End If
        dgDettagli.Item(nCol_Listino, numRiga).Value = int_Listino
        ' Runs after the price and list id are written, so the row calculations see the list
        ' prices.
        CalcoliInDettagli(numRiga)

        ' Rounds the VAT-excluded price to SQL_intNumDecPrz() decimals through txtValoreCella and
        ' writes the formatted text back into the cell. For example, 12.34567 with 2 decimals
        ' becomes 12.35, shown with the culture's separators.
        Dim cellValue As Decimal = dgDettagli.Item(nCol_PrzIvaEscl, numRiga).Value
        txtValoreCella.Text = FormatNumber(cellValue, SQL_intNumDecPrz())
        dgDettagli.Item(nCol_PrzIvaEscl, numRiga).Value = txtValoreCella.Text
    End Sub

    '<----------------------------------------------------------------------------------------------------------------------------------->
    '                   FORMATTAZIONE FORMATTAZIONE DELLE CELLE DEL DATAGRID SUL TIPO DI DOCUMENTO
    '<----------------------------------------------------------------------------------------------------------------------------------->
    Private Sub dgDettagli_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgDettagli.CellFormatting
        ' Runs for every cell the grid paints. The styles and ReadOnly flags are set again for the
        ' whole row on each call, and any exception inside is ignored.
        Try
            Dim rowIndex As Integer = e.RowIndex
            Dim colIndex As Integer = e.ColumnIndex

            ' Controlla che rowIndex sia valido
            If rowIndex < 0 Then
                ' Header cells (row index -1) are marked as formatted and left alone.
                e.FormattingApplied = True
                Exit Sub
            End If

            ' Ottieni la riga corrente
            Dim row As DataGridViewRow = dgDettagli.Rows(rowIndex)

            ' The row's article typology and reference supplier id decide the compensation and
            ' serial/lot styling below.
            Dim intTipologiaArt As Integer = dgDettagli.Item(ncol_IDTipologiaArt, rowIndex).Value
            Dim intForRifID As Integer = dgDettagli.Item("IdFornRiferimento", rowIndex).Value

            Dim NomeColonna As String
            NomeColonna = dgDettagli.Columns(colIndex).Name

            ' Importo is always grey and TotImponibileRicavo always light green, whichever column
            ' is being painted.
            dgDettagli.Rows(rowIndex).Cells("Importo").Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(rowIndex).Cells("TotImponibileRicavo").Style.BackColor = Color.FromArgb(192, 255, 192)

            '+++++++++++++++++colore celle compensi
            If intTipologiaArt = 5 Then
                ' For typology 5 with no reference supplier (and a name cell that is not DBNull),
                ' the name cell shows "Gestisci compenso" and the amount and paid cells are locked
                ' and grey. Once a supplier id is set, they become editable on a white background.
                If IsDBNull(dgDettagli.Item("NomeFornitoreRif", rowIndex).Value) = False And intForRifID = 0 Then
                    dgDettagli.Item("NomeFornitoreRif", rowIndex).Value = "Gestisci compenso"
                    dgDettagli.Rows(rowIndex).Cells("NomeFornitoreRif").Style.BackColor = Color.LightCyan
                    dgDettagli.Rows(rowIndex).Cells("col_ImportoCompenso").Style.BackColor = Color.Gainsboro
                    dgDettagli.Rows(rowIndex).Cells("col_CompSaldato").Style.BackColor = Color.Gainsboro

                    dgDettagli.Rows(rowIndex).Cells("col_ImportoCompenso").ReadOnly = True
                    dgDettagli.Rows(rowIndex).Cells("col_CompSaldato").ReadOnly = True
                Else
                    dgDettagli.Rows(rowIndex).Cells("NomeFornitoreRif").Style.BackColor = Color.GhostWhite
                    dgDettagli.Rows(rowIndex).Cells("col_ImportoCompenso").Style.BackColor = Color.GhostWhite
                    dgDettagli.Rows(rowIndex).Cells("col_CompSaldato").Style.BackColor = Color.GhostWhite

                    dgDettagli.Rows(rowIndex).Cells("col_ImportoCompenso").ReadOnly = False
                    dgDettagli.Rows(rowIndex).Cells("col_CompSaldato").ReadOnly = False

                End If
            Else
                ' For any other typology the compensation amount and paid cells are always locked
                ' and grey.
                dgDettagli.Rows(rowIndex).Cells("NomeFornitoreRif").Style.BackColor = Color.GhostWhite
                dgDettagli.Rows(rowIndex).Cells("col_ImportoCompenso").Style.BackColor = Color.Gainsboro
                dgDettagli.Rows(rowIndex).Cells("col_CompSaldato").Style.BackColor = Color.Gainsboro

                dgDettagli.Rows(rowIndex).Cells("col_ImportoCompenso").ReadOnly = True
                dgDettagli.Rows(rowIndex).Cells("col_CompSaldato").ReadOnly = True
            End If

            ' verifca seriale lotto se serve, il serve se cella è vuota, in caso contrario lo scrive.
            If intTipologiaArt = 3 Then

                ' Only the SerialeLotto cell itself is handled. For typology 3, an empty value is
                ' replaced with the placeholder "Seriale mancante" in red, a real serial is shown
                ' in black, and the placeholder stays red. The background is always light yellow.
                If NomeColonna = "SerialeLotto" Then
                    ' Writing the placeholder makes it the cell's value, which is why the later
                    ' branches test for that text.
                    If IsDBNull(dgDettagli.Item("SerialeLotto", rowIndex).Value) Or Len2(dgDettagli.Item("SerialeLotto", rowIndex).Value) = 0 Then
                        dgDettagli.Item("SerialeLotto", rowIndex).Value = "Seriale mancante"
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Red
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow

                    ElseIf dgDettagli.Item("SerialeLotto", rowIndex).Value <> "Seriale mancante" Then
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Black
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow

                    ElseIf dgDettagli.Item("SerialeLotto", rowIndex).Value = "Seriale mancante" Then
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Red
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow

                    End If
                End If

            ElseIf intTipologiaArt = 2 Then

                ' Same scheme for typology 2, with "Lotto mancante" as the placeholder.
                If NomeColonna = "SerialeLotto" Then
                    If IsDBNull(dgDettagli.Item("SerialeLotto", rowIndex).Value) Or Len2(dgDettagli.Item("SerialeLotto", rowIndex).Value) = 0 Then
                        dgDettagli.Item("SerialeLotto", rowIndex).Value = "Lotto mancante"
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Red
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow

                    ElseIf dgDettagli.Item("SerialeLotto", rowIndex).Value <> "Lotto mancante" Then
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Black
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow

                    ElseIf dgDettagli.Item("SerialeLotto", rowIndex).Value = "Lotto mancante" Then
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Red
                        dgDettagli.Rows(rowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow

                    End If
                End If
            End If


            ' A quantity typed with a leading comma, like ",5", is rewritten through FormatNumber
            ' with default digits. It gains its leading zero, for example 0,50 when comma is the
            ' separator and two decimals are the default.
            If NomeColonna = "Quantità" AndAlso Convert.ToString(dgDettagli.Item(nCol_Quantità, rowIndex).Value).ToString.StartsWith(",") Then
                dgDettagli.Item(nCol_Quantità, rowIndex).Value = FormatNumber(dgDettagli.Item("Quantità", rowIndex).Value, -1)
            End If
            ' The five discount columns get the same leading-comma rewrite, each only when it is
            ' the cell being painted.
            If NomeColonna = "Sconto1" AndAlso Convert.ToString(dgDettagli.Item(nCol_Sconto1, rowIndex).Value).ToString.StartsWith(",") Then
                dgDettagli.Item(nCol_Sconto1, rowIndex).Value = FormatNumber(dgDettagli.Item(nCol_Sconto1, rowIndex).Value, -1)
            End If
            If NomeColonna = "Sconto2" AndAlso Convert.ToString(dgDettagli.Item(nCol_Sconto2, rowIndex).Value).ToString.StartsWith(",") Then
                dgDettagli.Item(nCol_Sconto2, rowIndex).Value = FormatNumber(dgDettagli.Item(nCol_Sconto2, rowIndex).Value, -1)
            End If
            If NomeColonna = "Sconto3" AndAlso Convert.ToString(dgDettagli.Item(nCol_Sconto3, rowIndex).Value).ToString.StartsWith(",") Then
                dgDettagli.Item(nCol_Sconto3, rowIndex).Value = FormatNumber(dgDettagli.Item(nCol_Sconto3, rowIndex).Value, -1)
            End If
            If NomeColonna = "Sconto4" AndAlso Convert.ToString(dgDettagli.Item(nCol_Sconto4, rowIndex).Value).ToString.StartsWith(",") Then
                dgDettagli.Item(nCol_Sconto4, rowIndex).Value = FormatNumber(dgDettagli.Item(nCol_Sconto4, rowIndex).Value, -1)
            End If
            If NomeColonna = "Sconto5" AndAlso Convert.ToString(dgDettagli.Item(nCol_Sconto5, rowIndex).Value).ToString.StartsWith(",") Then
                dgDettagli.Item(nCol_Sconto5, rowIndex).Value = FormatNumber(dgDettagli.Item(nCol_Sconto5, rowIndex).Value, -1)
            End If
            ' Number of packages gets the same rewrite, but only when the cell is not empty.
            If NomeColonna = "NumColli" AndAlso Len2(dgDettagli.Item("NumColli", rowIndex).Value) <> 0 AndAlso Convert.ToString(dgDettagli.Item(ncol_NumColli, rowIndex).Value).ToString.StartsWith(",") Then
                dgDettagli.Item(ncol_NumColli, rowIndex).Value = FormatNumber(dgDettagli.Item(ncol_NumColli, rowIndex).Value, -1)
            End If


        Catch ex As Exception
        End Try
    End Sub

End Class
