Imports Microsoft.Reporting.WinForms
Public Class StampaSitPatrimonio

    ''' <summary>
    ''' Replaces the icon that InitializeComponent loaded from resources with the one IconaProgramma
    ''' returns.
    ''' </summary>
    Private Sub StampaSitPatrimonio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub


    ''' <summary>
    ''' Each call creates a new viewer and adds it to panReport, so repeated calls stack viewers in
    ''' the panel.
    ''' </summary>
    Public Sub AnteprimaStampa(ByVal DS As DataSet)
        Dim Rds As ReportDataSource = New ReportDataSource()

        Dim NomeReport As String = "rptPatrimoniale.rdlc"

        Dim _ReportParameters As New List(Of ReportParameter)

        ' Must match the dataset name inside rptPatrimoniale.rdlc, or the report gets no rows.
        Rds.Name = "DTSituazionePatrimoniale"
        _ReportParameters.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)))


        ' Rebinds the designer's source from DataSet1 to the caller's DS, which must contain a
        ' TabRiscontriContabili table.
        DTSituazionePatrimonialeBindingSource.DataSource = DS
        DTSituazionePatrimonialeBindingSource.DataMember = "TabRiscontriContabili"

        Me.rptViewer = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.rptViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Rds.Value = Me.DTSituazionePatrimonialeBindingSource

        Me.rptViewer.LocalReport.DataSources.Add(Rds)
        Me.rptViewer.LocalReport.ReportEmbeddedResource = Nothing
        Me.rptViewer.Location = New System.Drawing.Point(0, 0)

        Me.rptViewer.Name = "rptViewer"
        Me.rptViewer.Size = New System.Drawing.Size(782, 533)
        Me.rptViewer.TabIndex = 2

        ' Assembly name plus file name means the rdlc must be embedded at the project root.
        Me.rptViewer.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & NomeReport
        Me.rptViewer.LocalReport.EnableExternalImages = True

        Me.rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
        Me.rptViewer.ZoomMode = ZoomMode.Percent
        Me.rptViewer.ZoomPercent = 80
        Me.panReport.Controls.Add(Me.rptViewer)

        ' Set after the report definition is assigned, because SetParameters checks names against
        ' it.
        Me.rptViewer.LocalReport.SetParameters(_ReportParameters)

        Me.rptViewer.RefreshReport()
    End Sub
    ''' <summary>
    ''' Forces two full collections around the finalizer wait; it neither closes nor disposes the
    ''' form.
    ''' </summary>
    Public Sub DisposeMe()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()
    End Sub


End Class
