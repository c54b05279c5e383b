Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing

Public Class provaStampaPOS
    ''' <summary>
    ''' Document ID kept from the last StampaPos call.
    ''' </summary>
    Dim intIDDoc As Integer
    ''' <summary>
    ''' Disposes the form as soon as it closes, so each preview needs a new instance.
    ''' </summary>
    Private Sub provaStampaPOS_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
    End Sub

    Private Sub provaStampaPOS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        Me.Icon = VariabiliGlobali.IconaProgramma
    End Sub

    ''' <summary>
    ''' Binds the document's detail rows and parameters, then refreshes; printing starts from
    ''' RenderingComplete, not here.
    ''' </summary>
    Public Sub StampaPos(ByVal intIDFattura As Integer, ByVal bitStampaPrzIvati As Boolean)
        intIDDoc = intIDFattura
        Dim Parametri As New Object
        Parametri = Parametri_StampaVBancoSuPOS(intIDDoc, bitStampaPrzIvati)
        DTRigheDocumentoBindingSource.DataSource = DSDettaglioDoc(intIDDoc)
        DTRigheDocumentoBindingSource.DataMember = "TabDocumenti_Dettaglio"
        ' Rebuilds the resource name from the assembly name, replacing the designer's fixed value;
        ' the two agree only while the assembly is named GalsaNor.
        rptStampaPOS.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & ".rptStampaSuPOS.rdlc"

        rptStampaPOS.LocalReport.SetParameters(Parametri)
        rptStampaPOS.RefreshReport()
    End Sub

    ''' <summary>
    ''' Opens the print dialog each time a rendering finishes; exceptions from it are caught and the
    ''' preview stays open.
    ''' </summary>
    Private Sub rptStampaPOS_RenderingComplete(sender As Object, e As RenderingCompleteEventArgs) Handles rptStampaPOS.RenderingComplete
        Try
            rptStampaPOS.PrintDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
End Class
