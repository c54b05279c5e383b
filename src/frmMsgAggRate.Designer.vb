<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgAggRate
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMsgAggRate))
        Me.LabelMex1 = New System.Windows.Forms.Label()
        Me.LabelMex2 = New System.Windows.Forms.Label()
        Me.btSI = New System.Windows.Forms.Button()
        Me.btnNO = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'LabelMex1
        '
        Me.LabelMex1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMex1.Location = New System.Drawing.Point(27, 7)
        Me.LabelMex1.Name = "LabelMex1"
        Me.LabelMex1.Size = New System.Drawing.Size(318, 42)
        Me.LabelMex1.TabIndex = 0
        Me.LabelMex1.Text = "Il totale del documento è cambiato mentre le rate dei pagamenti non sono state agg" &
    "iornate." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LabelMex1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMex2
        '
        Me.LabelMex2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMex2.Location = New System.Drawing.Point(27, 63)
        Me.LabelMex2.Name = "LabelMex2"
        Me.LabelMex2.Size = New System.Drawing.Size(318, 42)
        Me.LabelMex2.TabIndex = 3
        Me.LabelMex2.Text = "Si desidera aggiornare le rate prima di salvare il documento?"
        Me.LabelMex2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btSI
        '
        Me.btSI.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btSI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btSI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSI.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSI.ForeColor = System.Drawing.Color.White
        Me.btSI.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btSI.Location = New System.Drawing.Point(30, 128)
        Me.btSI.Name = "btSI"
        Me.btSI.Size = New System.Drawing.Size(144, 41)
        Me.btSI.TabIndex = 4
        Me.btSI.Text = "SI"
        Me.btSI.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btSI, "Salva e aggiorna i pagamenti")
        Me.btSI.UseVisualStyleBackColor = False
        '
        'btnNO
        '
        Me.btnNO.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnNO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNO.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnNO.ForeColor = System.Drawing.Color.White
        Me.btnNO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNO.Location = New System.Drawing.Point(199, 128)
        Me.btnNO.Name = "btnNO"
        Me.btnNO.Size = New System.Drawing.Size(144, 41)
        Me.btnNO.TabIndex = 5
        Me.btnNO.Text = "NO"
        Me.btnNO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnNO, Global.Microsoft.VisualBasic.ChrW(10) & "Salva senza aggiornare le rate")
        Me.btnNO.UseVisualStyleBackColor = False
        '
        'frmMsgAggRate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(373, 178)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnNO)
        Me.Controls.Add(Me.btSI)
        Me.Controls.Add(Me.LabelMex2)
        Me.Controls.Add(Me.LabelMex1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMsgAggRate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attenzione:"
        Me.ToolTip1.SetToolTip(Me, "SI:")
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelMex1 As Label
    Friend WithEvents LabelMex2 As Label
    Friend WithEvents btSI As Button
    Friend WithEvents btnNO As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
