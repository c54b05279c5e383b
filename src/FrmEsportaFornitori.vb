Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb
Imports System.Globalization
''' <summary>
''' Exports every row of the FORNITORI table either as a comma-separated file or as a workbook built
''' through late-bound Excel automation. On load, the whole table is read into the shared objDataSet
''' and bound to the hidden grid. The CSV path writes from that in-memory copy, while the Excel path
''' queries the database again and streams the rows with a data reader. The confirm button picks the
''' path from the radio buttons, and it must store the file extension in strEstensionefile before
''' calling the Excel export, which appends that extension to the saved name. Both paths ask for a
''' destination folder and report errors in a message box, and the form closes afterwards.
''' </summary>
Public Class FrmEsportaFornitori

    ''' <summary>
    ''' Extension including its dot, such as ".xlsx"; btnOK_Click and Esporta_CSV write it, and both
    ''' exports read it when building the output file name.
    ''' </summary>
    Private strEstensionefile As String
    ''' <summary>
    ''' Holds the snapshot loaded at startup; Esporta_CSV writes every table it contains, so any
    ''' other table filled into it would be exported as well.
    ''' </summary>
    Dim objDataSet As New DataSet

    Private Sub FrmEsportaFornitori_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' Loading here means the CSV export can run later without querying the database again.
        popolaDatagrid()
    End Sub

    Public Sub popolaDatagrid()
        Try
            ' Emptying the data set first keeps a repeated call from appending a second copy of
            ' every row to the existing table.
            objDataSet.Clear()
            Dim cnnQuery As New SqlConnection(GetConnectionString())

            Dim strSelect As String = "SELECT * FROM FORNITORI"
            Dim objDataAdapter As New SqlDataAdapter
            objDataAdapter.SelectCommand = New SqlCommand
            objDataAdapter.SelectCommand.Connection = cnnQuery
            objDataAdapter.SelectCommand.CommandText = strSelect
            cnnQuery.Open()
            Try
            ' The table name given to Fill is the one that DataMember must match when the grid is
            ' bound below.
            objDataAdapter.Fill(objDataSet, "FORNITORI")
            Finally
                cnnQuery.Close()
                cnnQuery.Dispose()
            End Try

            DGrid.AutoGenerateColumns = True
            DGrid.DataSource = objDataSet
            DGrid.DataMember = "FORNITORI"

            cnnQuery = Nothing
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        End Try
    End Sub

    Public Sub Esporta_CSV()
        Try
            Dim r As DataRow
            Dim t As DataTable
            Dim i As Integer = 0
            Dim s As String
            Dim cartella_xls As FolderBrowserDialog
            Dim percorso As String
            Dim nomefile As String
            cartella_xls = New FolderBrowserDialog
            With cartella_xls
                .Description = "Salva file in: "
                If .ShowDialog = DialogResult.OK Then
                    percorso = cartella_xls.SelectedPath
                    ' A drive root such as C:\ already ends in a backslash and gives
                    ' C:\FORNITORI.csv, whereas C:\Dati needs one added to give
                    ' C:\Dati\FORNITORI.csv.
                    If cartella_xls.SelectedPath.EndsWith("\") Then
                        nomefile = "FORNITORI"
                    Else
                        nomefile = "\FORNITORI"
                    End If
                    strEstensionefile = ".csv"
                    Dim strNomeCSV As String = nomefile & strEstensionefile
                    ' Answering anything but Yes returns before the writer is created, so the
                    ' existing file is left untouched.
                    If File.Exists(percorso & strNomeCSV) Then
                        If MessageBox.Show("Nome file esistente, sovrascrivere il file?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                            MessageBox.Show("Operazione annullata!", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                    End If
                    ' A StreamWriter opened on a path creates the file, or overwrites it when it
                    ' already exists.
                    Dim w As New StreamWriter(percorso & strNomeCSV)
                    For Each t In objDataSet.Tables
                        For Each r In t.Rows
                            s = ""
                            ' Each column except the last gets a trailing comma; the cell's
                            ' runtime type is compared with String (the type of s) and Int32 (the
                            ' type of i), so strings are wrapped in double quotes and integers are
                            ' written bare.
                            For i = 0 To t.Columns.Count - 2
                                If r(i).GetType Is s.GetType Then
                                    s = s & """" & r(i).ToString & ""","
                                ElseIf r(i).GetType Is i.GetType Then
                                    s = s & r(i).ToString & ","
                                Else
                                    s = s & Convert.ToString(r(i), CultureInfo.InvariantCulture) & ","
                                End If
                            Next
                            ' When the For loop ends, i holds Count - 1, so this step writes the
                            ' last column without a comma; with 17 columns the loop covers 0 to 15
                            ' and this writes column 16.
                            If r(i).GetType Is s.GetType Then
                                s = s & """" & r(i).ToString & """"
                            ElseIf r(i).GetType Is i.GetType Then
                                s = s & r(i).ToString
                            Else
                                s = s & Convert.ToString(r(i), CultureInfo.InvariantCulture)
                            End If

                            w.WriteLine(s)
                        Next
                    Next
                    w.Close()

                End If
            End With
            MessageBox.Show("Esportazione Dati completata!", Application.ProductName, MessageBoxButtons.OK)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub EsportaFORNITORI_EXCEL()
        Try
            '''''''''''''''APERTURA EXCEL PER AGGIUNTA RECORD DA SQLSERVER'''''''''''''''''''''''''''''''''
            Dim objAppEXCEL = CreateObject("Excel.Application")
            Dim objBookEXCEL = objAppEXCEL.Workbooks.Add
            Dim objSheetEXCEL = objBookEXCEL.Worksheets(1)
            ' Row 1 holds the header labels, in the same column order as the values written for
            ' each record below.
            objSheetEXCEL.Range("A1").Value = "IDFornitore"
            objSheetEXCEL.Range("B1").Value = "CodiceFornitore"
            objSheetEXCEL.Range("C1").Value = "SocietàF"
            objSheetEXCEL.Range("D1").Value = "PivaF"
            objSheetEXCEL.Range("E1").Value = "IndirizzoF"
            objSheetEXCEL.Range("F1").Value = "CapF"
            objSheetEXCEL.Range("G1").Value = "CittàF"
            objSheetEXCEL.Range("H1").Value = "ProvinciaF"
            objSheetEXCEL.Range("I1").Value = "TelefonoF"
            objSheetEXCEL.Range("J1").Value = "CellulareF"
            objSheetEXCEL.Range("K1").Value = "FaxF"
            objSheetEXCEL.Range("L1").Value = "EmailF"
            objSheetEXCEL.Range("M1").Value = "SitoWebF"
            objSheetEXCEL.Range("N1").Value = "NoteF"
            objSheetEXCEL.Range("O1").Value = "Banca"
            objSheetEXCEL.Range("P1").Value = "CodIBAN"
            objSheetEXCEL.Range("Q1").Value = "RiferimentoPersona"

            '''''APPLICO SINTASSI STILE TITOLO, AGGIUNGO GRASSETTO AL TITOLO'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            objSheetEXCEL.Range("A1:B1:C1:D1:E1:F1:G1:H1:I1:J1:K1:L1:M1:N1:O1:P1:Q1").Font.Bold = True

            Dim strquery As String
            Dim cnnQuery As New SqlConnection(GetConnectionString)
            cnnQuery.Open()
            Try
            Dim totRecord As Integer
            ' The count runs to completion before the reader opens, which lets both commands share
            ' one open connection.
            Dim countCMD As New SqlCommand("SELECT COUNT(*) FROM FORNITORI", cnnQuery)
            totRecord = CInt(countCMD.ExecuteScalar())
            strquery = "SELECT * FROM FORNITORI"
            Dim selectCMD As New SqlCommand(strquery, cnnQuery)
            Dim oReader As SqlDataReader = selectCMD.ExecuteReader()
            Try
            ProgressBar1.Minimum = 0   'Estremo inferiore
            ProgressBar1.Value = ProgressBar1.Minimum   ' Posizione iniziale (coincide con il minimo)
            ProgressBar1.Maximum = totRecord 'Estremo superiore
            ' i is the worksheet row and starts at 2, just below the headers; j counts the records
            ' read, for the progress bar.
            Dim i As Integer = 2
            Dim j As Integer = 0
            Do While oReader.Read() = True
                ' Setting the text format "@" before assigning the value makes Excel store it as
                ' text, so codes keep leading zeros instead of being converted to numbers.
                objSheetEXCEL.Cells(i, 1).NumberFormat = "@"
                objSheetEXCEL.Cells(i, 1).Value = oReader.Item("IDFornitore")
                objSheetEXCEL.Cells(i, 1).ColumnWidth = 10.29
                objSheetEXCEL.Cells(i, 2).NumberFormat = "@"
                objSheetEXCEL.Cells(i, 2).Value = oReader.Item("CodiceFornitore")
                objSheetEXCEL.Cells(i, 2).ColumnWidth = 10.29
                objSheetEXCEL.Cells(i, 3).Value = oReader.Item("SocietàF")
                objSheetEXCEL.Cells(i, 3).ColumnWidth = 43.29
                objSheetEXCEL.Cells(i, 4).Value = oReader.Item("PivaF")
                objSheetEXCEL.Cells(i, 4).ColumnWidth = 6.29
                objSheetEXCEL.Cells(i, 5).NumberFormat = "@"
                objSheetEXCEL.Cells(i, 5).Value = oReader.Item("IndirizzoF")
                objSheetEXCEL.Cells(i, 5).ColumnWidth = 15.29
                objSheetEXCEL.Cells(i, 6).Value = oReader.Item("CapF")
                objSheetEXCEL.Cells(i, 6).ColumnWidth = 15.29
                objSheetEXCEL.Cells(i, 7).NumberFormat = "@"
                objSheetEXCEL.Cells(i, 7).Value = oReader.Item("CittàF")
                objSheetEXCEL.Cells(i, 8).NumberFormat = "@"
                objSheetEXCEL.Cells(i, 8).Value = oReader.Item("ProvinciaF")
                objSheetEXCEL.Cells(i, 8).ColumnWidth = 20.29
                objSheetEXCEL.Cells(i, 9).NumberFormat = "@"
                objSheetEXCEL.Cells(i, 9).Value = oReader.Item("TelefonoF")
                objSheetEXCEL.Cells(i, 9).ColumnWidth = 10.29
                objSheetEXCEL.Cells(i, 10).NumberFormat = "@"
                objSheetEXCEL.Cells(i, 10).Value = oReader.Item("CellulareF")
                objSheetEXCEL.Cells(i, 10).ColumnWidth = 15.29
                objSheetEXCEL.Cells(i, 11).Value = oReader.Item("FaxF")
                objSheetEXCEL.Cells(i, 11).ColumnWidth = 20.29
                objSheetEXCEL.Cells(i, 12).Value = oReader.Item("EmailF")
                objSheetEXCEL.Cells(i, 12).ColumnWidth = 20.29
                objSheetEXCEL.Cells(i, 13).Value = oReader.Item("SitoWebF")
                objSheetEXCEL.Cells(i, 13).ColumnWidth = 20.29
                objSheetEXCEL.Cells(i, 14).Value = oReader.Item("NoteF")
                objSheetEXCEL.Cells(i, 14).ColumnWidth = 20.29
                objSheetEXCEL.Cells(i, 15).NumberFormat = "@"
                objSheetEXCEL.Cells(i, 15).Value = oReader.Item("Banca")
                objSheetEXCEL.Cells(i, 15).ColumnWidth = 20.29
                objSheetEXCEL.Cells(i, 16).Value = oReader.Item("CodIBAN")
                objSheetEXCEL.Cells(i, 16).ColumnWidth = 20.29
                objSheetEXCEL.Cells(i, 17).Value = oReader.Item("RiferimentoPersona")
                objSheetEXCEL.Cells(i, 17).ColumnWidth = 20.29
                i = i + 1
                j = j + 1
                ' Math.Min keeps the value in range if more rows are read than were counted
                ' earlier: with a count of 120, a 121st row leaves the bar at 120 instead of
                ' throwing.
                ProgressBar1.Value = Math.Min(j, ProgressBar1.Maximum)  'Aumenta la barra di avanzamento
            Loop
            Finally
                oReader.Close()
            End Try
            ' The reader and the connection are closed before the folder dialog opens, so the
            ' database is not held while the user chooses a folder.
            Finally
                cnnQuery.Close()
            End Try
            Dim folderDlg1 As New System.Windows.Forms.FolderBrowserDialog
            folderDlg1.Description = "Salva il file .xls in: "
            If folderDlg1.ShowDialog() = DialogResult.OK Then
                Dim folderPath As String = folderDlg1.SelectedPath
                Dim nomefile As String
                If folderDlg1.SelectedPath.EndsWith("\") Then
                    nomefile = "FORNITORI"
                Else
                    nomefile = "\FORNITORI"
                End If
                ' Uses the same separator rule as the CSV export; the extension comes from
                ' strEstensionefile, which btnOK_Click set before calling this method.
                Dim strNomeExcellPREDEFINITO As String = nomefile & strEstensionefile
                objBookEXCEL.SaveAs(folderPath & strNomeExcellPREDEFINITO, If(strEstensionefile = ".xls", 56, 51))
            End If
            MessageBox.Show("Esportazione Dati completata!", Application.ProductName, MessageBoxButtons.OK)
            objSheetEXCEL = Nothing
            objBookEXCEL = Nothing
            ' Dropping the sheet and workbook references before Quit, and collecting afterwards,
            ' lets the runtime release the COM wrappers so the Excel process can end.
            objAppEXCEL.Quit()
            objAppEXCEL = Nothing
            GC.Collect()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Excel 2007 is checked first, then 97-2003; when neither is selected, the CSV export
        ' runs.
        If opzExcel2007.Checked = True Then
            strEstensionefile = ".xlsx"
            EsportaFORNITORI_EXCEL()
        Else
            If opzExcel97_2003.Checked = True Then
                strEstensionefile = ".xls"
                EsportaFORNITORI_EXCEL()
            Else
                Esporta_CSV()
            End If
        End If
        ' The form closes whatever the outcome, because each export shows its own errors and
        ' handles its own cancellations.
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        ' Cancelling clears the chosen extension and closes without exporting anything.
        strEstensionefile = Nothing
        Me.Close()
    End Sub

End Class
