<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class InfoFattPAEstero
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(460, 180)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Fattura elettronica verso soggetto estero:" & vbCrLf & vbCrLf &
            "- Codice destinatario: XXXXXXX" & vbCrLf &
            "- CAP: 00000" & vbCrLf &
            "- Provincia: EE" & vbCrLf &
            "- Nazione: codice ISO del paese (es. DE, FR)" & vbCrLf &
            "- Partita IVA: quella estera, con il codice del paese."
        '
        'btnChiudi
        '
        Me.btnChiudi.Location = New System.Drawing.Point(397, 200)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(75, 25)
        Me.btnChiudi.TabIndex = 1
        Me.btnChiudi.Text = "Chiudi"
        '
        'InfoFattPAEstero
        '
        Me.ClientSize = New System.Drawing.Size(484, 237)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.btnChiudi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InfoFattPAEstero"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fattura elettronica - soggetto estero"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
End Class
