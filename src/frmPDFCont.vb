Imports System.IO
Imports Microsoft.Reporting.WinForms

Public Class frmPDFCont

    ''' <summary>
    ''' Starts as the configured base folder. btnConferma_Click overwrites it with the final target
    ''' folder (base plus strCartellDoc) before either print routine runs, and both routines write
    ''' into it.
    ''' </summary>
    Private strPercorsoDefaultPdf As String
    ''' <summary>
    ''' Suffix added to the folder every time a path is built. When it is Nothing, Visual Basic
    ''' string concatenation treats it as an empty string.
    ''' </summary>
    Private strCartellDoc As String
    ''' <summary>
    ''' Chooses the report. "PrimaNotaContabile" and "PrimaNotaIVA" are the only values that render
    ''' anything.
    ''' </summary>
    Public FormChiamante As String
    ''' <summary>
    ''' Dataset provided by the caller. It must contain a table named TBLPrimaNota for the VAT
    ''' report or TabPrimaNotaContabile for the ledger report, because those are the DataMember
    ''' values used below.
    ''' </summary>
    Public DSPrimaNota As DataSet
    ''' <summary>
    ''' Passed late-bound to LocalReport.SetParameters, so it must hold report parameters that the
    ''' chosen report definition declares.
    ''' </summary>
    Public Params As Object
    ''' <summary>
    ''' Never added to the form's controls. It serves only to render off-screen.
    ''' </summary>
    Private WithEvents rptPrimaNota As ReportViewer
    Private Sub frmPDFCont_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' Reset so that, after this window closes, it holds a path only if a print routine got
        ' past its file write.
        Percorso_Nome_PDF = Nothing
        strPercorsoDefaultPdf = Trim(_PathFilePDF())
        ' With no default folder the text box stays empty, and Conferma then asks for a path.
        If Len2(strPercorsoDefaultPdf) <> 0 Then
            txtPercorsoPDF.Text = strPercorsoDefaultPdf & strCartellDoc
        End If
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        GC.Collect()
        Me.Close()
    End Sub


    Private Sub btnModificaPathPDF_Click(sender As Object, e As EventArgs) Handles btnModificaPathPDF.Click
        ' Cancelling the dialog leaves both the field and the displayed path unchanged.
        Dim FBrou As New FolderBrowserDialog
        FBrou.Description = "Imposta il percorso dei file PDF in: "
        If FBrou.ShowDialog = DialogResult.OK Then
            strPercorsoDefaultPdf = FBrou.SelectedPath
            txtPercorsoPDF.Text = strPercorsoDefaultPdf & strCartellDoc
        End If
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        ' The text box is read-only, so it can only have been filled by the load handler or the
        ' folder dialog.
        If Len2(txtPercorsoPDF.Text) = 0 Then
            MessageBox.Show("Inserire il percorso!")
            Exit Sub
        Else
            ' CreateDirectory also creates any missing parent folders. Both branches append the
            ' same suffix, so afterwards the field always names the target folder.
            If Not Directory.Exists(strPercorsoDefaultPdf & strCartellDoc) Then 'verifica che la cartella esista e se non esiste la crea
                Directory.CreateDirectory(strPercorsoDefaultPdf & strCartellDoc)
                strPercorsoDefaultPdf = strPercorsoDefaultPdf & strCartellDoc
            Else
                strPercorsoDefaultPdf = strPercorsoDefaultPdf & strCartellDoc
            End If
            ' A fresh viewer for each confirm means no earlier data source stays in
            ' LocalReport.DataSources.
            rptPrimaNota = New ReportViewer
            If FormChiamante = "PrimaNotaContabile" Then
                StampaPDF_PN_Contabile()
            ElseIf FormChiamante = "PrimaNotaIVA" Then
                StampaPDF_PN_Iva()
            End If
            rptPrimaNota.Dispose()

            If Percorso_Nome_PDF IsNot Nothing Then
                MessageBox.Show("Documento Pdf Creato in " & vbCrLf & strPercorsoDefaultPdf)
            End If
            Me.DisposeMe()
            Me.Close()

        End If
    End Sub


    ''' <summary>
    ''' Renders rptPrimaNotaIVA.rdlc over the TBLPrimaNota table and writes a PDF. Any exception
    ''' stops here: the wait window closes and the cursor is restored.
    ''' </summary>
    Sub StampaPDF_PN_Iva()
        Try
            Me.Cursor = Cursors.WaitCursor

            Attendere.Show()

            Dim varstrDataDOWN As String
            Dim varData = Date.Now

            varstrDataDOWN = varData.ToShortDateString
            ' ToShortDateString follows the current culture, and slashes are not allowed in file
            ' names. A dd/MM/yyyy date therefore becomes dd_MM_yyyy, while separators such as dots
            ' or dashes pass through unchanged.
            varstrDataDOWN = Replace(varstrDataDOWN, "/", "_")

            Dim varstrDataVA As String
            Dim varstrDataSTA As String
            Dim varstrDataPlant As String
            Dim vartrpDati() As String
            Dim varbytesReport As Byte()
            Dim warnings As Microsoft.Reporting.WinForms.Warning()
            Dim varstrFileName As String
            Dim varstrReportEmbeddedResource As String
            Dim nomeFlusso As Microsoft.Reporting.WinForms.ReportDataSource

            ' These receive Render's ByRef outputs: MIME type, encoding, file extension, stream
            ' ids and warnings.
            varstrDataVA = Nothing
            varstrDataSTA = Nothing
            varstrDataPlant = Nothing
            vartrpDati = Nothing
            warnings = Nothing

            TblPrimaNotaBindingSource.DataSource = DSPrimaNota
            TblPrimaNotaBindingSource.DataMember = "TBLPrimaNota"
            nomeFlusso = New ReportDataSource


            varstrFileName = "rptPrimaNotaIVA.rdlc"
            varstrReportEmbeddedResource = "Prima Nota Iva"


            ' The resource name is the namespace prefix plus the file name. It must match the
            ' .rdlc file embedded in the assembly.
            rptPrimaNota.LocalReport.ReportEmbeddedResource = "GalsaNor." & varstrFileName
            rptPrimaNota.Dock = DockStyle.Fill
            ' Must equal the dataset name declared inside the report definition, or the report
            ' finds no data.
            nomeFlusso.Name = "DataSet1"
            nomeFlusso.Value = TblPrimaNotaBindingSource
            rptPrimaNota.LocalReport.DataSources.Add(nomeFlusso)
            rptPrimaNota.Name = "rptPrimaNota"
            rptPrimaNota.LocalReport.EnableExternalImages = True
            rptPrimaNota.PrinterSettings.DefaultPageSettings.Landscape = True
            rptPrimaNota.LocalReport.SetParameters(Params)
            ' With deviceInfo set to Nothing, the whole PDF is returned as one byte array.
            varbytesReport = Me.rptPrimaNota.LocalReport.Render("PDF", Nothing, varstrDataVA, varstrDataSTA, varstrDataPlant, vartrpDati, warnings)

            ' Produces names like "<folder>\Prima Nota Iva - del dd_MM_yyyy.pdf". A second export
            ' on the same day overwrites the earlier file.
            File.WriteAllBytes(strPercorsoDefaultPdf & "\" & varstrReportEmbeddedResource & " " & "- del " & varstrDataDOWN & ".pdf", varbytesReport)
            rptPrimaNota.RefreshReport()

            ' Set only after WriteAllBytes succeeded, so a failed render leaves it Nothing.
            Percorso_Nome_PDF = strPercorsoDefaultPdf & "\" & varstrReportEmbeddedResource & " " & "- del " & varstrDataDOWN & ".pdf"


            Me.Cursor = Cursors.Default
            Attendere.Close()
        Catch ex As Exception
            If VerificaFormAperto("Attendere") = True Then
                Attendere.Close()
            End If
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Same steps as StampaPDF_PN_Iva, but with StampaPrimaNota.rdlc and the TabPrimaNotaContabile
    ''' table. A change to one routine usually belongs in both.
    ''' </summary>
    Sub StampaPDF_PN_Contabile()
        Try
            Me.Cursor = Cursors.WaitCursor

            Attendere.Show()

            Dim varstrDataDOWN As String
            Dim varData = Date.Now

            varstrDataDOWN = varData.ToShortDateString
            varstrDataDOWN = Replace(varstrDataDOWN, "/", "_")

            Dim varstrDataVA As String
            Dim varstrDataSTA As String
            Dim varstrDataPlant As String
            Dim vartrpDati() As String
            Dim varbytesReport As Byte()
            Dim warnings As Microsoft.Reporting.WinForms.Warning()
            Dim varstrFileName As String
            Dim varstrReportEmbeddedResource As String
            Dim nomeFlusso As Microsoft.Reporting.WinForms.ReportDataSource

            varstrDataVA = Nothing
            varstrDataSTA = Nothing
            varstrDataPlant = Nothing
            vartrpDati = Nothing
            warnings = Nothing

            TabPrimaNotaContabileBindingSource.DataSource = DSPrimaNota
            TabPrimaNotaContabileBindingSource.DataMember = "TabPrimaNotaContabile"
            nomeFlusso = New ReportDataSource


            varstrFileName = "StampaPrimaNota.rdlc"
            varstrReportEmbeddedResource = "Prima Nota Contabile"


            rptPrimaNota.LocalReport.ReportEmbeddedResource = "GalsaNor." & varstrFileName
            rptPrimaNota.Dock = DockStyle.Fill
            nomeFlusso.Name = "DataSet1"
            nomeFlusso.Value = TabPrimaNotaContabileBindingSource
            rptPrimaNota.LocalReport.DataSources.Add(nomeFlusso)
            rptPrimaNota.Name = "rptPrimaNota"
            rptPrimaNota.LocalReport.EnableExternalImages = True
            rptPrimaNota.PrinterSettings.DefaultPageSettings.Landscape = True
            rptPrimaNota.LocalReport.SetParameters(Params)
            varbytesReport = Me.rptPrimaNota.LocalReport.Render("PDF", Nothing, varstrDataVA, varstrDataSTA, varstrDataPlant, vartrpDati, warnings)

            File.WriteAllBytes(strPercorsoDefaultPdf & "\" & varstrReportEmbeddedResource & " " & "- del " & varstrDataDOWN & ".pdf", varbytesReport)
            rptPrimaNota.RefreshReport()

            Percorso_Nome_PDF = strPercorsoDefaultPdf & "\" & varstrReportEmbeddedResource & " " & "- del " & varstrDataDOWN & ".pdf"


            Me.Cursor = Cursors.Default
            Attendere.Close()
        Catch ex As Exception
            If VerificaFormAperto("Attendere") = True Then
                Attendere.Close()
            End If
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Forces a collection and waits for pending finalizers, then suppresses this form's own
    ''' finalizer before btnConferma_Click closes it.
    ''' </summary>
    Public Sub DisposeMe()
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        System.GC.SuppressFinalize(Me)
    End Sub

End Class
