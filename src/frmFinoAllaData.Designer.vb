<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinoAllaData
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFinoAllaData))
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.panDate = New System.Windows.Forms.Panel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panDate.SuspendLayout
        Me.SuspendLayout
        '
        'dteDataFine
        '
        Me.dteDataFine.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataFine.Location = New System.Drawing.Point(96, 28)
        Me.dteDataFine.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(144, 25)
        Me.dteDataFine.TabIndex = 39
        '
        'panDate
        '
        Me.panDate.BackColor = System.Drawing.SystemColors.Control
        Me.panDate.Controls.Add(Me.Cancel_Button)
        Me.panDate.Controls.Add(Me.OK_Button)
        Me.panDate.Controls.Add(Me.dteDataFine)
        Me.panDate.Controls.Add(Me.Label1)
        Me.panDate.Location = New System.Drawing.Point(5, 5)
        Me.panDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.panDate.Name = "panDate"
        Me.panDate.Size = New System.Drawing.Size(336, 109)
        Me.panDate.TabIndex = 44
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(44,Byte),Integer), CType(CType(149,Byte),Integer), CType(CType(207,Byte),Integer))
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Cancel_Button.ForeColor = System.Drawing.Color.White
        Me.Cancel_Button.Location = New System.Drawing.Point(169, 77)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(156, 23)
        Me.Cancel_Button.TabIndex = 41
        Me.Cancel_Button.Text = "ANNULLA"
        Me.Cancel_Button.UseVisualStyleBackColor = false
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(44,Byte),Integer), CType(CType(149,Byte),Integer), CType(CType(207,Byte),Integer))
        Me.OK_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OK_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.OK_Button.ForeColor = System.Drawing.Color.White
        Me.OK_Button.Location = New System.Drawing.Point(11, 77)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(156, 23)
        Me.OK_Button.TabIndex = 40
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = false
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(96, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 19)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Data Fine Ricerca"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmFinoAllaData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 17!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(346, 118)
        Me.Controls.Add(Me.panDate)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmFinoAllaData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleziona la Data"
        Me.panDate.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents dteDataFine As DateTimePicker
    Friend WithEvents panDate As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents OK_Button As Button
End Class
