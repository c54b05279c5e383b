Imports Microsoft.Office.Interop

Partial Public Class ImportaArticoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The rounding checkbox is shown and pre-checked only when the parameter query returns True;
    ''' any other result hides and unchecks it, so a hidden box is never left checked.
    ''' </summary>
    Private Sub ImportaArticoli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        cmbElencoFogli.Text = "Foglio1"
        If cl.sqlScalar_bit("SELECT bitArrotondaListiniVendita FROM TAB_PARAMETRI ") = True Then
            chkArrotonda.Visible = True
            chkArrotonda.Checked = True
        Else
            chkArrotonda.Visible = False
            chkArrotonda.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Excel process IDs are recorded before the Application object exists, and the ID of the instance
    ''' started here is also read from its window handle, so that afterwards only that one is killed. In
    ''' between, three cells of the file are written and saved, and A1 to A10 are read back into
    ''' txtCodExc.
    ''' </summary>
    Public Sub ScriviLeggiFileExcelEChiudiProcesso()


        Dim oldProcessiExcel() As Process, newProcessoExcel As Process
        oldProcessiExcel = Process.GetProcessesByName("EXCEL")
        Dim percorsoFile As String = Trim(txtPercorsoFile.Text)

        Dim oApp As New Microsoft.Office.Interop.Excel.Application
        Dim oIDExcelAvviato As Integer
        If oApp.Hwnd <> 0 Then GetWindowThreadProcessId(New IntPtr(oApp.Hwnd), oIDExcelAvviato)
        Try
        Dim oBook As Microsoft.Office.Interop.Excel.Workbook = oApp.Workbooks.Add
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet = oApp.ActiveSheet
        ' oBook is reassigned to the workbook opened from the path, so every later write, save and
        ' read targets that file.
        oBook = oApp.Workbooks.Open(percorsoFile)
        Dim oSheetSCRITTURA As Microsoft.Office.Interop.Excel.Worksheet
        oSheetSCRITTURA = oBook.Worksheets(1)
        oSheetSCRITTURA.Activate()

        With oSheetSCRITTURA
            .Range("A5").Value = "Hello Word"
            .Range("A6").Value = "Hello Word"
            .Range("A7").Value = "Hello Word"

        End With
        ' Saving writes back to the opened file itself, so A5 to A7 are overwritten on disk.
        oBook.Save()

        'LETTURA
        Dim rng As Microsoft.Office.Interop.Excel.Range

        ' Cells(i, 1) is relative to the range's top-left cell, so i = 1 reads A1 and i = 6 reads
        ' A6, which now holds the text written above.
        rng = oSheetSCRITTURA.Range("A1", "A10")

        For i = 1 To 10
            ' Concatenating an empty cell's value with & gives an empty string, so each empty cell
            ' still adds a blank line.
            txtCodExc.Text = txtCodExc.Text & rng.Cells(i, 1).value & vbCrLf
        Next

        If opzVisualizzaFileExcel.Checked = True Then
            FileExcelInDatagrid()
        End If

        ' Local references are dropped and the thread pauses three seconds before the second
        ' process snapshot is taken.
        rng = Nothing
        oBook = Nothing
        Threading.Thread.Sleep(3000)

        Dim verificaProcesso As Boolean = False
        Dim oIDNuovoProcesso As Integer
        Dim newProcessiExcel() As Process = Process.GetProcessesByName("EXCEL")

        ' With no Excel running beforehand, every listed process counts as new and the last one
        ' enumerated is kept.
        If oldProcessiExcel.Length = 0 Then

            For Each x As Process In newProcessiExcel
                oIDNuovoProcesso = x.Id
            Next

        Else

            ' Otherwise a process counts as new only when its ID matches none of the earlier IDs;
            ' if several qualify, the last one enumerated is kept.
            For Each itemCorrente_NEW As Process In newProcessiExcel
                Dim oIDCorrente_NEW As Integer = itemCorrente_NEW.Id

                verificaProcesso = True
                For Each itemCorrente_OLD As Process In oldProcessiExcel
                    If oIDCorrente_NEW = itemCorrente_OLD.Id Then
                        verificaProcesso = False
                        Exit For
                    End If
                Next

                If verificaProcesso = True Then
                    oIDNuovoProcesso = itemCorrente_NEW.Id
                End If

            Next

        End If

        If oIDExcelAvviato <> 0 Then oIDNuovoProcesso = oIDExcelAvviato
        If oIDNuovoProcesso <> 0 Then
        newProcessoExcel = Process.GetProcessById(oIDNuovoProcesso)
        ' The instance is ended by killing its process, not by asking Excel to quit.
        newProcessoExcel.Kill()
        End If

        Catch
            If oIDExcelAvviato <> 0 Then
                Try
                    Process.GetProcessById(oIDExcelAvviato).Kill()
                Catch
                End Try
            End If
            Throw
        End Try

    End Sub

    Private Declare Function GetWindowThreadProcessId Lib "user32" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer


    Private Sub btnLeggiExcelEChiudiProcesso_Click(sender As Object, e As EventArgs) Handles btnLeggiExcelEChiudiProcesso.Click

        ' An empty path stops the routine with a message before any Excel process is started.
        If Len2(txtPercorsoFile.Text) = 0 Then
            MessageBox.Show("Selezionare il file excel da leggere!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The button stays disabled for the whole synchronous run and is enabled again only after
        ' the method ends.
        btnLeggiExcelEChiudiProcesso.Enabled = False

        Try
            ScriviLeggiFileExcelEChiudiProcesso()
        Finally
            btnLeggiExcelEChiudiProcesso.Enabled = True
        End Try

    End Sub
End Class
