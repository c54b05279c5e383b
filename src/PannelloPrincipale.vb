Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnBloccaPulsanti As System.Windows.Forms.Button
    Friend WithEvents PinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblVersioneSO As System.Windows.Forms.Label
    Friend WithEvents panVersion As System.Windows.Forms.Panel
    Friend WithEvents panBackup As System.Windows.Forms.Panel
    ''' <summary>
    ''' TimerVerServBackup follows the same UI-thread Tick rules as the timers above.
    ''' </summary>
    Friend WithEvents TimerVerServBackup As System.Windows.Forms.Timer
    Friend WithEvents chkStatoSerBackupUSB As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' LinkLabel raises LinkClicked rather than Click when its link text is pressed. Clicking
    ''' outside the link area of the label raises only Click.
    ''' </summary>
    Friend WithEvents lnkInfoBackup As System.Windows.Forms.LinkLabel
    Friend WithEvents btnTotaliPerCentriCosto As System.Windows.Forms.Button
    Friend WithEvents MnuAcquistaSoftware As System.Windows.Forms.Button
    Friend WithEvents PanAcquistaSoftware As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button

    ''' <summary>
    ''' Stopwatch is Nothing until an instance is created. Elapsed keeps growing across Start and
    ''' Stop until Reset or Restart clears it.
    ''' </summary>
    Private watch As Stopwatch
    Private BtnNameCambioColore As String
    Private NomeTabControl As String
    ''' <summary>
    ''' mousePosX and mousePosY are Integer fields that start at 0. Mouse event arguments give
    ''' client coordinates of the control that raised them, so positions from different controls
    ''' must be converted with PointToScreen or PointToClient before being compared.
    ''' </summary>
    Private mousePosX As Integer
    Private mousePosY As Integer
    Private thAgg As Thread

    ''' <summary>
    ''' Dim at class level declares a Private field. currentX and currentY start at 0 and isDragging
    ''' starts False, so a drag step that runs before any press is recorded sees a start point of
    ''' 0,0.
    ''' </summary>
    Dim currentX As Integer
    Dim currentY As Integer

    Public VersioneDemoSceltaAvvio As String ' serve per visualizzare la versione scelta alla partenza
    Dim versione As String                'memorizza la versione principale di DocBox
    ''' <summary>
    ''' ora is a Date structure and holds Date.MinValue until assigned. It is never Nothing, so a
    ''' test for an unset value must compare against that default.
    ''' </summary>
    Dim ora As Date

    Dim PrimaAttivazioneDemo As Boolean     ' mi serve come segnale che la demo è stata già attivata

    ''' <summary>
    ''' thAndamento and the other Thread fields here start as Nothing. A Thread object can be
    ''' started only once, and a second Start throws ThreadStateException, so each run needs a new
    ''' Thread. Controls must be reached from such a thread only through Invoke or BeginInvoke. A
    ''' thread left with IsBackground False keeps the process alive after the form closes.
    ''' </summary>
    Dim thAndamento As Thread
    Dim BitAvviaAndamento As Boolean

    ' inizializzo la progress bar
    ' inizializzo la gressbar da chiudere

    Private tr As Thread
    ''' <summary>
    ''' NumColTrend, NumRowsTrend and SommaColXRighe are Integers. With Visual Basic's default
    ''' overflow checking, arithmetic past 2,147,483,647 throws OverflowException. For example,
    ''' 50,000 multiplied by 50,000 is 2,500,000,000, which exceeds that limit.
    ''' </summary>
    Private NumColTrend As Integer
    Private NumRowsTrend As Integer
    Private SommaColXRighe As Integer
    ''' <summary>
    ''' thRiepilogo, thScadenze and thNavigate follow the same one-start rule as the other Thread
    ''' fields. Checking IsAlive before creating a new thread keeps two runs of the same work from
    ''' overlapping.
    ''' </summary>
    Private thRiepilogo As Thread
    Private thScadenze As Thread
    Private thNavigate As Thread
End Class
