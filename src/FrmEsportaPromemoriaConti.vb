Imports System.Data.SqlClient


''' <summary>
''' Builds one customer's account-reminder sheet in a new Excel workbook and saves it, then shuts
''' Excel down. Clicking OK picks the file extension from the chosen radio button and stores it in
''' strEstensionefile, then calls EsportaPROMEMORIA_EXCEL. That method fills the sheet from a
''' SqlDataReader, adds SUM formulas under the purchase and payment columns, and saves the workbook
''' in a folder the user picks. It then quits Excel and calls ChiudiApplicazioneExcel, which kills
''' an EXCEL process this export started that is still running.
''' </summary>
Public Class FrmEsportaPromemoriaConti
    Dim PrcProcesso() As Process
    ''' <summary>
    ''' Must be set before EsportaPROMEMORIA_EXCEL runs, since it becomes the end of the saved file
    ''' name.
    ''' </summary>
    Dim strEstensionefile As String
    Dim objDataSet As New DataSet

    Private Sub FrmEsportaPromemoriaConti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' The form closes after the export whether or not the export succeeded, because errors are
        ' caught inside the export method.
        If opzExcel2007.Checked = True Then
            strEstensionefile = ".xlsx"

            Call EsportaPROMEMORIA_EXCEL()

        ElseIf opzExcel97_2003.Checked = True Then
            strEstensionefile = ".xls"

            Call EsportaPROMEMORIA_EXCEL()

        End If

        Me.Close()

    End Sub

    Public Sub EsportaPROMEMORIA_EXCEL()
        Dim strPath As String
        Try
            Dim strConnesione = "Data Source=.\SQLEXPRESS;AttachDbFilename=|DataDirectory|\Database\BelbeRel.mdf;Integrated Security=True;User Instance=True"

            ' The Excel object is late-bound, so its members are checked only at run time and no
            ' interop reference is needed.
            ' The Excel processes already running are listed first, so that only the one this export
            ' starts is killed at the end.
            PrcProcesso = Process.GetProcessesByName("EXCEL")
            Dim app = CreateObject("Excel.Application") 'OTTENGO UN RIFERIMENTO ALL'APPLICAZIONE EXCEL

            Dim wb = app.Workbooks.Add() 'OTTENGO IL WorkBook
            Dim fg = wb.Worksheets(1) 'OTTENGO IL PRIMO FOGLIO DELLA CARTELLA

            ' Headers go in row 2, and data starts in row 3, where x begins.
            fg.Cells(2, 1).Value = "Data"
            fg.Cells(2, 2).Value = "Descrizione"
            fg.Cells(2, 3).Value = "Tot.Acquistato"
            fg.Cells(2, 4).Value = "Tot.Saldato"

            fg.Range("A2:B2:C2:D2:E2").Font.Bold = True

            Using objConnection As New SqlConnection(strConnesione)
            objConnection.Open()

            Dim strsql100 = "SELECT * FROM TabPromemoriaConti WHERE IDAnagrafica = @IDAnagrafica"
            Dim objcomand100 As New SqlCommand(strsql100, objConnection)
            objcomand100.Parameters.AddWithValue("@IDAnagrafica", CStr(VariabiliGlobali.intIDCliente))
            Dim objreader100 As SqlDataReader = objcomand100.ExecuteReader

            Dim x As Integer = 3

            While objreader100.Read = True

                ' Setting the text format before assigning the value makes Excel store the date as
                ' the text that was read, with no date conversion.
                fg.Cells(x, 1).NumberFormat = "@"
                fg.Cells(x, 1).Value = objreader100("Data")
                fg.Cells(x, 1).ColumnWidth = 10.29

                fg.Cells(x, 2).Value = objreader100("Descrizione")
                fg.Cells(x, 2).ColumnWidth = 43.29

                fg.Cells(x, 3).NumberFormat = "€ #.##0,00"
                fg.Cells(x, 3).Value = Convert.ToDouble(objreader100("TotAcquistato"))
                fg.Cells(x, 3).ColumnWidth = 15.29

                fg.Cells(x, 4).NumberFormat = "€ #.##0,00"
                fg.Cells(x, 4).Value = Convert.ToDouble(objreader100("TotSaldato"))
                fg.Cells(x, 4).ColumnWidth = 15.29

                x = x + 1

            End While

            ' x is the first empty row after the data, and the totals go in row x+4, so these
            ' offsets give a range from row 3 to row x. For example, with two records x is 5, the
            ' sum sits in row 9, and R[-6] to R[-4] covers rows 3 to 5.
            Dim y = Convert.ToString(x + 4 - 3)
            Dim y1 = Convert.ToString(x + 4 - x)

            Dim a = Convert.ToString(x + 4 - 3)
            Dim a1 = Convert.ToString(x + 4 - x)

            Dim strFormulaR1C1 = "=SUM(R[-" & y & "]C:R[-" & y1 & "]C)"

            fg.Cells(x + 3, 3).Value = "TOT.ACQUISTATO"
            fg.Cells(x + 4, 3).FormulaR1C1 = strFormulaR1C1
            fg.Cells(x + 4, 3).NumberFormat = "€ #.##0,00"
            fg.Cells(x + 4, 3).Font.Bold = True

            Dim strFormulaR1C2 = "=SUM(R[-" & a & "]C:R[-" & a1 & "]C)"

            fg.Cells(x + 3, 4).Value = "TOT.SALDATO"
            fg.Cells(x + 4, 4).FormulaR1C1 = strFormulaR1C2
            fg.Cells(x + 4, 4).NumberFormat = "€ #.##0,00"
            fg.Cells(x + 4, 4).Font.Bold = True

            objreader100.Close()
            objConnection.Close()
            End Using

            Dim savefile As New FolderBrowserDialog
            savefile.Description = "Salva il file .xls in: "

            ' If the dialog is cancelled, nothing is saved, but Excel is still quit and closed
            ' below.
            If savefile.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                strPath = savefile.SelectedPath

                Dim strNomefile As String
                ' A root such as C:\ already ends with a backslash, so none is added; C:\Docs
                ' gives C:\Docs\PromemoriaCliente.xlsx.
                If savefile.SelectedPath.EndsWith("\") = True Then
                    strNomefile = ("PromemoriaCliente")
                Else
                    strNomefile = "\PromemoriaCliente"
                End If

                Dim strNomefileconestensione As String = strNomefile & strEstensionefile

                wb.SaveAs(strPath & strNomefileconestensione, If(strEstensionefile = ".xls", 56, 51))

                MessageBox.Show("Esportazione Dati completata!", Application.ProductName, MessageBoxButtons.OK)

            End If

            ' The references are dropped and a garbage collection is forced so the COM objects are
            ' released before the leftover processes are killed.
            fg = Nothing
            wb = Nothing

            app.Quit()
            app = Nothing

            GC.Collect()

            ChiudiApplicazioneExcel()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        strEstensionefile = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Kills the running processes named EXCEL that were not listed in PrcProcesso before the
    ''' export started, so an Excel the user had open keeps its work.
    ''' </summary>
    Sub ChiudiApplicazioneExcel()

        For Each processo As Process In Process.GetProcessesByName("EXCEL")
            If Not PrcProcesso.Any(Function(p) p.Id = processo.Id) Then processo.Kill()
        Next

    End Sub

End Class
