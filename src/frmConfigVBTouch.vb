<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigVBTouch
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnAggiungiAlDoc As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Del4 As System.Windows.Forms.Button
    Friend WithEvents Del3 As System.Windows.Forms.Button
    Friend WithEvents Del2 As System.Windows.Forms.Button
    Friend WithEvents Del1 As System.Windows.Forms.Button
    Friend WithEvents btnModPagPredef1 As System.Windows.Forms.Button
    Friend WithEvents btnModPagPredef2 As System.Windows.Forms.Button
    Friend WithEvents btnModPagPredef3 As System.Windows.Forms.Button
    Friend WithEvents btnModPagPredef4 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkNascondiPrezzoSuDisplayTotale As System.Windows.Forms.CheckBox
    Friend WithEvents chkNascondiPrezzoSuDisplayDettagli As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisattivaTastiRapidi As System.Windows.Forms.CheckBox
    Friend WithEvents TabPageReportStampa As System.Windows.Forms.TabPage
    Friend WithEvents btnReportStampa As System.Windows.Forms.Button
    Friend WithEvents chkMostraSoloTotDoc As System.Windows.Forms.CheckBox
    Friend WithEvents chkNonVisTotIvatiInStampa As System.Windows.Forms.CheckBox
    Friend WithEvents chkVisIntestazioneAzienda As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' This public field has no initializer, so it holds 0 until a caller assigns it.
    ''' </summary>
    Public intIDTipoDOc As Integer

    ''' <summary>
    ''' The control fields above are declared without initializers and stay Nothing until they are
    ''' assigned. Any code added here that reads or changes controls must come after the
    ''' InitializeComponent call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' disposing is False on the finalizer path, where other managed objects must not be
            ' touched. components can also be Nothing when no component was ever added to it, so
            ' both conditions are checked before calling into it.
            If disposing AndAlso components IsNot Nothing Then
                ' This releases only the objects held in the components container. The child
                ' controls are released by the base form's Dispose through its Controls
                ' collection.
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and disposes the child controls, so
            ' it has to run on every path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
