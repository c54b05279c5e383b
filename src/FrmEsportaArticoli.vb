''' <summary>
''' Export dialog for the article list. Inizializza hands it the data and the record count, and the
''' user picks a format with the radio buttons. btnOK then dispatches to one of the export routines,
''' each of which asks for a destination through SaveFileDialog1 and reports the outcome with a
''' message box.
''' </summary>
Public Class FrmEsportaArticoli
    ''' <summary>
    ''' Set by Inizializza from the form that opened this dialog; it starts as an empty Form, so it
    ''' is never Nothing before that call.
    ''' </summary>
    Dim FormAttivo As New Form
    ''' <summary>
    ''' Holds the data to export. The export routines read it through Tables(0), except EsportaCSV,
    ''' which looks up the table named "ARTICOLI", so the caller's DataSet needs that table as well.
    ''' </summary>
    Dim objDataSet As New DataSet
    ''' <summary>
    ''' Stored by Inizializza alongside the dataset.
    ''' </summary>
    Dim strCondizWhere As String
    Dim collectionArtDaExport As Collection
    Dim strTipoEsportazione As String
    ''' <summary>
    ''' Upper bound of the progress bar in ExportToExcel_xls; it comes from the caller, not from the
    ''' table's row count.
    ''' </summary>
    Dim NumRecDaEsportare As Integer

    ''' <summary>
    ''' Replaces the icon set in the designer with the one returned by IconaProgramma each time the
    ''' form loads.
    ''' </summary>
    Private Sub FrmEsportaArticoli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub

    ''' <summary>
    ''' Must run before btnOK is clicked. It stores the caller form, the DataSet, the record count
    ''' and the filter string in the fields the export routines read, and shows the count in
    ''' lblNumArtSel; for example, 42 gives "N° Record Selezionati: 42".
    ''' </summary>
    Public Sub Inizializza(frm As Form, DSDatiDaEsportare As DataSet, intNumrecord As Integer, strCondizioneWhere As String)
        NumRecDaEsportare = intNumrecord
        FormAttivo = frm
        Me.lblNumArtSel.Text = "N° Record Selezionati: " & intNumrecord
        objDataSet = DSDatiDaEsportare
        strCondizWhere = strCondizioneWhere
    End Sub

    ''' <summary>
    ''' Writes the first table of the given DataSet to an .xlsx file with ClosedXML, so Excel does
    ''' not need to be installed. A fixed header row is written first and the data follows from row
    ''' 2; every failure, including the save, lands in the single Catch.
    ''' </summary>
    Public Sub ExportToExcel_xlsx(dataSet As DataSet)
        ' Open SaveFileDialog1 to get destination folder
        Dim extension As String = "xlsx" ' file extension without dot
        ' The filter built from extension reads "xlsx files (*.xlsx)|*.xlsx", so the dialog offers
        ' only that type and suggests ARTICOLI as the name.
        With SaveFileDialog1 ' SaveFileDialog control
            .FileName = "ARTICOLI" ' Suggested file name
            .Filter = extension & " files (*." & extension & ")|*." & extension ' file types
            .FilterIndex = 1
            .Title = "Salva il file in: "
        End With
        'If user selects some folder then export dataset to excel in this folder  
        Try
            ' Any result other than OK, such as closing the dialog, is treated as a cancellation
            ' and nothing is written.
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim filename As String = SaveFileDialog1.FileName 'have some file name  
                Me.Cursor = Cursors.WaitCursor
                ' The wait cursor and the Attendere form stay up until the workbook has been saved
                ' and disposed; both are reset below.
                Attendere.Show()

                ' The Using block disposes the workbook after SaveAs, whether or not the save
                ' succeeds.
                Using wb = New ClosedXML.Excel.XLWorkbook()
                    Dim ws As ClosedXML.Excel.IXLWorksheet
                    'Aggiungo foglio
                    ws = wb.Worksheets.Add("Data")
                    ' Header labels go in row 1, columns 1 to 25.
                    ws.Cell(1, 1).Value = "IDArticolo"
                    ws.Cell(1, 2).Value = "Cod.Articolo"
                    ws.Cell(1, 3).Value = "Cod.Articolo sostituito"
                    ws.Cell(1, 4).Value = "Cod.Fornitore"
                    ws.Cell(1, 5).Value = "Barcode"
                    ws.Cell(1, 6).Value = "Descrizione"
                    ' Widths are in Excel character units and only affect the display of columns
                    ' 2, 5, 6 and 11.
                    ws.Column(2).Width = 20.29
                    ws.Column(5).Width = 20.29
                    ws.Column(6).Width = 35.29
                    ws.Column(11).Width = 20.29
                    ws.Cell(1, 7).Value = "UM"
                    ws.Cell(1, 8).Value = "UMPeso"
                    ws.Cell(1, 9).Value = "Prz.Fornitore"
                    ws.Cell(1, 10).Value = "Prz.Fornitore Ivato"
                    ws.Cell(1, 11).Value = "Categoria"
                    ws.Cell(1, 12).Value = "Ultimo Fornitore"
                    ws.Cell(1, 13).Value = "QtàMinima"
                    ws.Cell(1, 14).Value = "QtàDisponibile"
                    ws.Cell(1, 15).Value = "Peso"
                    ws.Cell(1, 16).Value = "Misure"
                    ws.Cell(1, 17).Value = "% Sc.1"
                    ws.Cell(1, 18).Value = "% Sc.2"
                    ws.Cell(1, 19).Value = "% Sc.3"
                    ws.Cell(1, 20).Value = "Note"
                    ws.Cell(1, 21).Value = "Provvigione"
                    ws.Cell(1, 22).Value = "AliquotaIva"
                    ws.Cell(1, 23).Value = "Tipologia Articolo"
                    ws.Cell(1, 24).Value = "IDContoAcquisti"
                    ws.Cell(1, 25).Value = "IDContoVendita"

                    ' InsertData writes each DataRow's values left to right starting at A2, so the
                    ' first row lands in row 2, the second in row 3, and so on; the headers above
                    ' only line up if the table's columns come in the same order as the labels.
                    ws.Cell(2, 1).InsertData(dataSet.Tables(0).AsEnumerable())
                    ' SaveAs writes to the chosen path; by default SaveFileDialog has already
                    ' asked the user before replacing an existing file.
                    wb.SaveAs(filename) 'save workbook to selected file  
                    'All done 
                End Using
                ' Reached only after a successful save; on error the Catch does this cleanup
                ' instead.
                Me.Cursor = Cursors.Default
                Attendere.Close()

                MessageBox.Show("File Excel creato correttamente in " & filename, "Esportazione completata", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Esportazione Dati annullata!", Application.ProductName, MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            ' The wait form is closed only if it is open, since the error may be raised before
            ' Attendere.Show runs, for example by the dialog itself.
            If VerificaFormAperto("Attendere") = True Then
                Me.Cursor = Cursors.Default
                Attendere.Close()
            End If
            MessageBox.Show(ex.Message, "Si è verificato un errore durante l'esportazione:", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Builds an .xls workbook by automating an installed Excel through late-bound COM, filling
    ''' cells one at a time from objDataSet rather than from a parameter. strEstensionefile only
    ''' shapes the dialog filter, and btnOK passes "xls". Afterwards the routine ends the Excel
    ''' process it started.
    ''' </summary>
    Public Sub ExportToExcel_xls(strEstensionefile As String)
        ' Open SaveFileDialog1 to get destination folder
        With SaveFileDialog1 ' SaveFileDialog control
            .FileName = "ARTICOLI" ' Suggested file name
            .Filter = strEstensionefile & " files (*." & strEstensionefile & ")|*." & strEstensionefile   ' file types
            .FilterIndex = 1
            .Title = "Salva il file in: "
        End With
        'If user selects some folder then export dataset to excel in this folder  
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim filename As String = SaveFileDialog1.FileName 'have some file name  
            ' Snapshot of the Excel processes running before automation starts; it is compared
            ' later to find the one this routine created.
            Dim prc() As Process
            prc = Process.GetProcessesByName("EXCEL")
            ' CreateObject starts a new Excel instance through its ProgID. Every call on objExcel,
            ' ObjWorkbook and objSheet is resolved at run time, so member names are not checked
            ' when compiling.
            Dim objExcel = CreateObject("Excel.Application")
            ' Snapshot taken right after CreateObject: an Excel the user opens later is not in it.
            Dim prcDopoAvvio() As Process = Process.GetProcessesByName("EXCEL")
            Dim ObjWorkbook = objExcel.Workbooks.Add
            Dim objSheet = ObjWorkbook.Worksheets(1)

            objSheet.Range("A1").Value = "IDArticolo"
            objSheet.Range("B1").Value = "Cod.Articolo"
            objSheet.Range("C1").Value = "Cod.Articolo sostituito"
            objSheet.Range("D1").Value = "Cod.Fornitore"
            objSheet.Range("E1").Value = "Barcode"
            objSheet.Range("F1").Value = "Descrizione"
            objSheet.Range("G1").Value = "UM"
            objSheet.Range("H1").Value = "UMPeso"
            objSheet.Range("I1").Value = "Prz.Fornitore"
            objSheet.Range("J1").Value = "Prz.Fornitore Ivato"
            objSheet.Range("K1").Value = "Categoria"
            objSheet.Range("L1").Value = "Ultimo Fornitore"
            objSheet.Range("M1").Value = "QtàMinima"
            objSheet.Range("N1").Value = "QtàDisponibile"
            objSheet.Range("O1").Value = "Peso"
            objSheet.Range("P1").Value = "Misure"
            objSheet.Range("Q1").Value = "% Sc.1"
            objSheet.Range("R1").Value = "% Sc.2"
            objSheet.Range("S1").Value = "% Sc.3"
            objSheet.Range("T1").Value = "Note"
            objSheet.Range("U1").Value = "Provvigione"
            objSheet.Range("V1").Value = "AliquotaIva"
            objSheet.Range("W1").Value = "Tipologia Articolo"
            objSheet.Range("X1").Value = "IDContoAcquisti"
            objSheet.Range("Y1").Value = "IDContoVendita"

            ' Bolds the header row after all 25 labels are in place.
            objSheet.Range("A1:B1:C1:D1:E1:F1:G1:H1:I1:J1:K1:L1:M1:N1:O1:P1:Q1:R1:S1:T1:U1:V1:W1:X1:Y1").Font.Bold = True
            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = ProgressBar1.Minimum
            ' Progress counts rows against NumRecDaEsportare from Inizializza, with one step added
            ' per exported row.
            ProgressBar1.Maximum = NumRecDaEsportare

            Dim r As Integer = 2
            Dim conta As Integer = 0

            ' Columns are read by name, so the first table of objDataSet must contain every field
            ' named here; a missing column makes the row lookup throw.
            For I = 0 To objDataSet.Tables(0).Rows.Count - 1
                objSheet.Cells(r, 1).Value = objDataSet.Tables(0).Rows(I)("IDArticolo")
                ' ColumnWidth is set on the whole column each time a row is written, with the same
                ' value for every row.
                objSheet.Cells(r, 1).ColumnWidth = 20.29
                objSheet.Cells(r, 2).Value = objDataSet.Tables(0).Rows(I)("CodiceArticolo")
                objSheet.Cells(r, 2).ColumnWidth = 20.29
                objSheet.Cells(r, 3).Value = objDataSet.Tables(0).Rows(I)("CodiceArtSostituito")
                objSheet.Cells(r, 3).NumberFormat = "#,##0.00"
                objSheet.Cells(r, 3).ColumnWidth = 20.29
                objSheet.Cells(r, 4).Value = objDataSet.Tables(0).Rows(I)("CodiceFornitore")
                objSheet.Cells(r, 4).ColumnWidth = 20.29
                objSheet.Cells(r, 5).Value = objDataSet.Tables(0).Rows(I)("Barcode")
                ' "@" is Excel's text format, also used below for the two quantity columns.
                objSheet.Cells(r, 5).NumberFormat = "@"
                objSheet.Cells(r, 5).ColumnWidth = 20.29
                objSheet.Cells(r, 6).Value = objDataSet.Tables(0).Rows(I)("Descrizione")
                objSheet.Cells(r, 6).ColumnWidth = 30.29
                objSheet.Cells(r, 7).Value = objDataSet.Tables(0).Rows(I)("UM")
                objSheet.Cells(r, 7).ColumnWidth = 20.29
                objSheet.Cells(r, 8).Value = objDataSet.Tables(0).Rows(I)("UMPeso")
                objSheet.Cells(r, 8).ColumnWidth = 20.29
                objSheet.Cells(r, 9).Value = objDataSet.Tables(0).Rows(I)("PrezzoFornitore")
                objSheet.Cells(r, 9).NumberFormat = "#,##0.00"
                objSheet.Cells(r, 9).ColumnWidth = 20.29
                objSheet.Cells(r, 10).Value = objDataSet.Tables(0).Rows(I)("PrezzoFornitoreIvato")
                objSheet.Cells(r, 10).NumberFormat = "#,##0.00"
                objSheet.Cells(r, 10).ColumnWidth = 20.29
                objSheet.Cells(r, 11).Value = objDataSet.Tables(0).Rows(I)("categoria")
                objSheet.Cells(r, 11).ColumnWidth = 20.29
                objSheet.Cells(r, 12).Value = objDataSet.Tables(0).Rows(I)("UltimoFornitore")
                objSheet.Cells(r, 12).ColumnWidth = 30.29
                objSheet.Cells(r, 13).Value = objDataSet.Tables(0).Rows(I)("QtàMinima")
                objSheet.Cells(r, 13).NumberFormat = "@"
                objSheet.Cells(r, 13).ColumnWidth = 20.29
                objSheet.Cells(r, 14).Value = objDataSet.Tables(0).Rows(I)("QtàDisponibile")
                objSheet.Cells(r, 14).NumberFormat = "@"
                objSheet.Cells(r, 14).ColumnWidth = 20.29
                objSheet.Cells(r, 15).Value = objDataSet.Tables(0).Rows(I)("Peso")
                objSheet.Cells(r, 15).ColumnWidth = 20.29
                objSheet.Cells(r, 16).Value = objDataSet.Tables(0).Rows(I)("Misure")
                objSheet.Cells(r, 16).ColumnWidth = 20.29
                objSheet.Cells(r, 17).Value = objDataSet.Tables(0).Rows(I)("Sc1Art")
                objSheet.Cells(r, 17).ColumnWidth = 20.29
                objSheet.Cells(r, 18).Value = objDataSet.Tables(0).Rows(I)("Sc2Art")
                objSheet.Cells(r, 18).ColumnWidth = 20.29
                objSheet.Cells(r, 19).Value = objDataSet.Tables(0).Rows(I)("Sc3Art")
                objSheet.Cells(r, 19).ColumnWidth = 20.29
                ' Carriage returns and line feeds are removed from the notes so they stay on one
                ' line in the cell; "riga1\r\nriga2" becomes "riga1riga2", with nothing put
                ' between the parts.
                Dim strNoteArticolo As String = objDataSet.Tables(0).Rows(I)("NoteArticolo").ToString 'Pulisco il CarReturn dalle note
                strNoteArticolo = strNoteArticolo.ToString.Replace(vbCr, "")
                strNoteArticolo = strNoteArticolo.ToString.Replace(vbLf, "")
                objSheet.Cells(r, 20).Value = strNoteArticolo
                objSheet.Cells(r, 20).ColumnWidth = 40.29
                objSheet.Cells(r, 21).Value = objDataSet.Tables(0).Rows(I)("Provvigione")
                objSheet.Cells(r, 21).ColumnWidth = 20.29
                objSheet.Cells(r, 22).Value = objDataSet.Tables(0).Rows(I)("AliquotaIva")
                objSheet.Cells(r, 22).ColumnWidth = 20.29
                objSheet.Cells(r, 23).Value = objDataSet.Tables(0).Rows(I)("IDTipologiaArticolo")
                objSheet.Cells(r, 23).ColumnWidth = 20.29
                objSheet.Cells(r, 24).Value = objDataSet.Tables(0).Rows(I)("IDContoAcquisti")
                objSheet.Cells(r, 24).ColumnWidth = 20.29
                objSheet.Cells(r, 25).Value = objDataSet.Tables(0).Rows(I)("IDContoVendita")
                objSheet.Cells(r, 25).ColumnWidth = 20.29

                r = r + 1
                conta += 1
                ' conta equals the number of rows written so far, for example 3 after the third
                ' row.
                ProgressBar1.Value = conta
            Next

            ' The workbook is saved to the chosen path before any Excel reference is released.
            With ObjWorkbook
                .SaveAs(filename) 'save workbook to selected file  
            End With

            MessageBox.Show("Esportazione Dati completata!", Application.ProductName, MessageBoxButtons.OK)

            ' References are dropped, Excel is told to quit and GC.Collect runs so the COM
            ' wrappers can be finalised. The process may still be alive, which is why the search
            ' below follows.
            objSheet = Nothing
            ObjWorkbook = Nothing 'removes process EXCEL.exe
            objExcel.Quit() 'quit Excel  
            objExcel = Nothing 'removes process EXCEL.exe
            GC.Collect()
            'Killo processo per arrestare Excel
            Dim Kill As Boolean = False
            ' per killare l'istanza che sta girando "in background"
            Dim prc2 As Process()
            ' Second snapshot, taken after Quit, to compare with prc.
            prc2 = Process.GetProcessesByName("EXCEL")
            Dim ID0 As Integer = 0
            ' With no Excel running beforehand, every process found now that was already running
            ' right after CreateObject counts as created here, and ID0 ends up holding the Id of
            ' the last one listed.
            If prc.Length = 0 Then
                'Nessuna instance di Excel aperta
                'Eseguo il processo di Killing
                For Each p As Process In prc2
                    If prcDopoAvvio.Any(Function(x) x.Id = p.Id) Then ID0 = p.Id
                Next
            Else
                ' Otherwise a process is chosen only if its Id is absent from the first snapshot.
                ' With 100 before and 100 and 204 after, ID0 becomes 204 and process 100 is left
                ' alone.
                For Each p As Process In prc2
                    'Se l'ID del processo creato non è uguale all'elenco dei processi Attivi, lo killo
                    Dim IDExcel = p.Id
                    Kill = True
                    For Each pp As Process In prc
                        If IDExcel = pp.Id Then
                            Kill = False
                        End If
                    Next
                    If Kill AndAlso prcDopoAvvio.Any(Function(x) x.Id = p.Id) Then
                        ID0 = p.Id
                    End If
                Next
            End If
            ' ID0 stays 0 when no candidate was found, for example when Excel has already exited,
            ' and then nothing is killed.
            If ID0 <> 0 Then
                Dim prc0 As Process = Process.GetProcessById(ID0)
                prc0.Kill()  'killo il processo aperto da com.
            End If

        Else
            MessageBox.Show("Esportazione Dati annullata!", Application.ProductName, MessageBoxButtons.OK)
        End If


    End Sub

    ''' <summary>
    ''' Saves the table named "ARTICOLI" as a CSV through ExpCsv, with a header row of the column
    ''' names, then asks the owning list form to reload its records. btnOK takes this branch when
    ''' neither Excel option is checked.
    ''' </summary>
    Public Sub EsportaCSV()

        With SaveFileDialog1 ' SaveFileDialog control
            .FileName = "ARTICOLI" ' Suggested file name
            .Filter = "csv files (*.csv)|*.csv"
            .FilterIndex = 1
            .Title = "Salva il file in: "
        End With
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim filename As String = SaveFileDialog1.FileName 'have some file name  
            Dim mDataTable As DataTable

            mDataTable = objDataSet.Tables("ARTICOLI")
            ' ExpCsv shows its own message box if writing fails.
            If ExpCsv(mDataTable, filename, True) Then

                MessageBox.Show("Esportazione Dati completata!", Application.ProductName, MessageBoxButtons.OK)
                ' The form must have been shown with an Owner of type Elenco_Articoli for this cast;
                ' it runs only on the OK path.
                CType(Me.Owner, Elenco_Articoli).FiltraRecord()
            End If
        Else
            MessageBox.Show("Esportazione Dati annullata!", Application.ProductName, MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Writes dt as semicolon-separated UTF-8 text, one line per DataRow, optionally preceded by
    ''' the column names. It returns True once all lines are written, and False after showing the
    ''' exception message.
    ''' </summary>
    Function ExpCsv(ByVal dt As DataTable, ByVal CsvPathAndFileName As String, ByVal ColumnsHeader As Boolean) As Boolean
        ExpCsv = False
        Try
            ' The False argument means any existing file at the path is replaced instead of
            ' appended to.
            Using CsvStreamWriter As New System.IO.StreamWriter(CsvPathAndFileName, False, System.Text.Encoding.UTF8)

                'writing down the headers
                Dim strTextline As String = ""

                ' Header and rows both loop over this count, so every line has the same number of
                ' fields in the table's column order.
                Dim colsCount = dt.Columns.Count

                If ColumnsHeader Then
                    For i = 0 To colsCount - 1
                        strTextline &= dt.Columns(i).ColumnName & ";"
                    Next
                    ' Each value is followed by ";", and TrimEnd then removes the separator after
                    ' the last field: columns A, B and C give "A;B;C;" and then "A;B;C".
                    strTextline = strTextline.TrimEnd(";")
                    CsvStreamWriter.WriteLine(strTextline)
                End If

                ' Each field goes through ToString, so DBNull becomes an empty field, and numbers
                ' and dates take the current culture's format.
                For Each dr As DataRow In dt.Rows
                    strTextline = ""
                    For i = 0 To colsCount - 1
                        strTextline &= (CampoCsv(dr(i).ToString) & ";")
                    Next

                    ' Only the last separator is removed, so empty trailing cells keep their fields.
                    If strTextline.Length > 0 Then strTextline = strTextline.Remove(strTextline.Length - 1)
                    ' CR and LF are removed from the whole line after joining, so a multi-line
                    ' value cannot split a record over two lines of the file.
                    strTextline = strTextline.ToString.Replace(vbCr, "")
                    strTextline = strTextline.ToString.Replace(vbLf, "")
                    CsvStreamWriter.WriteLine(strTextline)
                Next

                CsvStreamWriter.Close()
                ' Set only after every row has been written; any exception before this leaves the
                ' result False.
                ExpCsv = True
            End Using
        Catch ex As Exception
            ExpCsv = False
            MsgBox(ex.Message)
        End Try
        Return ExpCsv
    End Function

    ''' <summary>
    ''' Writes the first table of objDataSet as CSV with fixed Italian headers and a fixed set of
    ''' columns. Quantities, weight, discounts and commission are converted to Single, VAT to
    ''' Decimal and the IDs to Integer before joining. Unlike EsportaCSV, it advances ProgressBar1
    ''' for each row.
    ''' </summary>
    Public Sub EsportaCSV_DS()

        With SaveFileDialog1 ' SaveFileDialog control
            .FileName = "ARTICOLI" ' Suggested file name
            .Filter = "csv files (*.csv)|*.csv"
            .FilterIndex = 1
            .Title = "Salva il file in: "
        End With
        Dim conta As Integer
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim filename As String = SaveFileDialog1.FileName 'have some file name  

            ' UTF-8 stream that replaces any existing file; the Using block closes it even if a
            ' row throws.
            Using objWriters As New System.IO.StreamWriter(filename, False, System.Text.Encoding.UTF8)

                'Scrivo l'intestazione
                objWriters.WriteLine("Cod.Articolo;" &
                                                "Cod.Articolo sostituito;" &
                                                "Cod.Fornitore;" &
                                                "Barcode;" &
                                                "Descrizione;" &
                                                "UM;" &
                                                "UM Peso;" &
                                                "Prz.Fornitore;" &
                                                "Prz.Fornitore Ivato;" &
                                                "Categoria;" &
                                                "Ultimo Fornitore;" &
                                                "QtàMinima;" &
                                                "QtàDisponibile;" &
                                                "Peso;" &
                                                "Misure;" &
                                                "% Sc.1;" &
                                                "% Sc.2;" &
                                                "% Sc.3;" &
                                                "Note;" &
                                                "Provvigione;" &
                                                "AliquotaIva;" &
                                                "Tipologia Articolo;" &
                                                "IDContoAcquisti;" &
                                                "IDContoVendita")

                ' Declared once outside the loop and overwritten for every row.
                Dim strCodArticolo, strCodArtSostituito, strCodFornitore, strBarcode, strDescrizione, strUM, strUMPeso, strPrezzoFornitore, strPrezzoFornitoreIvato, strCategoria, strUltimoFornitore, strMisure, strNoteArticolo As String
                Dim SingleQtàMinima As Single
                Dim SingleQtàDisponibile As Single
                Dim SinglePeso As Single
                Dim SingleSc1 As Single
                Dim SingleSc2 As Single
                Dim SingleSc3 As Single
                Dim SingleProvvigione As Single
                Dim DecimalIVA As Decimal
                Dim IntIDTipologiaArticolo, IDContoAcquisti, IDContoVendita As Integer
                For i = 0 To objDataSet.Tables(0).Rows.Count - 1
                    strCodArticolo = objDataSet.Tables(0).Rows(i)("CodiceArticolo").ToString
                    strCodArtSostituito = objDataSet.Tables(0).Rows(i)("CodiceArtSostituito").ToString
                    strCodFornitore = objDataSet.Tables(0).Rows(i)("CodiceFornitore").ToString
                    strBarcode = objDataSet.Tables(0).Rows(i)("Barcode").ToString
                    strDescrizione = objDataSet.Tables(0).Rows(i)("Descrizione").ToString
                    strUM = objDataSet.Tables(0).Rows(i)("UM").ToString
                    strUMPeso = objDataSet.Tables(0).Rows(i)("UMPeso").ToString
                    strPrezzoFornitore = objDataSet.Tables(0).Rows(i)("PrezzoFornitore").ToString
                    strPrezzoFornitoreIvato = objDataSet.Tables(0).Rows(i)("PrezzoFornitoreIvato").ToString
                    strCategoria = objDataSet.Tables(0).Rows(i)("categoria").ToString
                    strUltimoFornitore = objDataSet.Tables(0).Rows(i)("UltimoFornitore").ToString
                    ' These implicit conversions need numeric values; a DBNull in any of these
                    ' columns throws InvalidCastException and aborts the export.
                    SingleQtàMinima = objDataSet.Tables(0).Rows(i)("QtàMinima")
                    SingleQtàDisponibile = objDataSet.Tables(0).Rows(i)("QtàDisponibile")
                    SinglePeso = objDataSet.Tables(0).Rows(i)("Peso")
                    strMisure = objDataSet.Tables(0).Rows(i)("Misure").ToString
                    SingleSc1 = objDataSet.Tables(0).Rows(i)("Sc1Art")
                    SingleSc2 = objDataSet.Tables(0).Rows(i)("Sc2Art")
                    SingleSc3 = objDataSet.Tables(0).Rows(i)("Sc3Art")
                    strNoteArticolo = objDataSet.Tables(0).Rows(i)("NoteArticolo").ToString 'Pulisco il CarReturn dalle note
                    SingleProvvigione = objDataSet.Tables(0).Rows(i)("Provvigione")
                    DecimalIVA = objDataSet.Tables(0).Rows(i)("AliquotaIva")
                    IntIDTipologiaArticolo = objDataSet.Tables(0).Rows(i)("IDTipologiaArticolo")
                    IDContoAcquisti = objDataSet.Tables(0).Rows(i)("IDContoAcquisti")
                    IDContoVendita = objDataSet.Tables(0).Rows(i)("IDContoVendita")
                    ' Line breaks are stripped from the notes only; the other text fields go out
                    ' as stored.
                    strNoteArticolo = strNoteArticolo.ToString.Replace(vbCr, "")
                    strNoteArticolo = strNoteArticolo.ToString.Replace(vbLf, "")

                    ' & turns the numbers into text with the current culture, so with Italian
                    ' settings 1.5 is written as "1,5".
                    objWriters.WriteLine(strCodArticolo & ";" &
                                            strCodArtSostituito & ";" &
                                            strCodFornitore & ";" &
                                            strBarcode & ";" &
                                            strDescrizione & ";" &
                                            strUM & ";" &
                                            strUMPeso & ";" &
                                            strPrezzoFornitore & ";" &
                                            strPrezzoFornitoreIvato & ";" &
                                            strCategoria & ";" &
                                            strUltimoFornitore & ";" &
                                            SingleQtàMinima & ";" &
                                            SingleQtàDisponibile & ";" &
                                            SinglePeso & ";" &
                                            strMisure & ";" &
                                            SingleSc1 & ";" &
                                            SingleSc2 & ";" &
                                            SingleSc3 & ";" &
                                            strNoteArticolo & ";" &
                                            SingleProvvigione & ";" &
                                            DecimalIVA & ";" &
                                            IntIDTipologiaArticolo & ";" &
                                            IDContoAcquisti & ";" &
                                            IDContoVendita & ";")
                    conta += 1
                    ' The bar advances one step per row from wherever it currently stands; its
                    ' Minimum and Maximum are not set here.
                    ProgressBar1.Increment(1)
                Next
                objWriters.Close()
            End Using


            MessageBox.Show("Esportazione Dati completata!", Application.ProductName, MessageBoxButtons.OK)
            ' Like EsportaCSV, this requires an Owner of type Elenco_Articoli.
            CType(Me.Owner, Elenco_Articoli).FiltraRecord()
        Else
            MessageBox.Show("Esportazione Dati annullata!", Application.ProductName, MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Picks the export routine from the radio buttons, with CSV as the fallback when neither Excel
    ''' option is checked.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If opzExcel2007.Checked Then
            Call ExportToExcel_xlsx(objDataSet)
        ElseIf opzExcel97_2003.Checked Then
            Call ExportToExcel_xls("xls")
        Else
            Call EsportaCSV()
        End If
        ' The dialog closes after every outcome, including a cancelled save or a failed export.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without exporting anything.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
End Class
