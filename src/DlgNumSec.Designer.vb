<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgNumSec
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.IDNumSec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtCercaXDescr = New System.Windows.Forms.TextBox()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.dgElenco)
        Me.Panel1.Location = New System.Drawing.Point(1, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(84, 192)
        Me.Panel1.TabIndex = 1
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.AllowUserToDeleteRows = False
        Me.dgElenco.BackgroundColor = System.Drawing.Color.White
        Me.dgElenco.ColumnHeadersVisible = False
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDNumSec, Me.Descrizione})
        Me.dgElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElenco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElenco.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgElenco.Location = New System.Drawing.Point(0, 0)
        Me.dgElenco.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dgElenco.MultiSelect = False
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.ReadOnly = True
        Me.dgElenco.RowHeadersVisible = False
        Me.dgElenco.RowHeadersWidth = 4
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElenco.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgElenco.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElenco.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgElenco.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElenco.Size = New System.Drawing.Size(84, 192)
        Me.dgElenco.TabIndex = 1
        '
        'IDNumSec
        '
        Me.IDNumSec.DataPropertyName = "IDNumSec"
        Me.IDNumSec.HeaderText = "IDNumSec"
        Me.IDNumSec.Name = "IDNumSec"
        Me.IDNumSec.ReadOnly = True
        Me.IDNumSec.Visible = False
        Me.IDNumSec.Width = 60
        '
        'Descrizione
        '
        Me.Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'txtCercaXDescr
        '
        Me.txtCercaXDescr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCercaXDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCercaXDescr.Location = New System.Drawing.Point(1, 0)
        Me.txtCercaXDescr.Name = "txtCercaXDescr"
        Me.txtCercaXDescr.Size = New System.Drawing.Size(84, 22)
        Me.txtCercaXDescr.TabIndex = 0
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.Location = New System.Drawing.Point(2, 217)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(84, 30)
        Me.btnChiudi.TabIndex = 3
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'dlgNumSec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(87, 250)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.txtCercaXDescr)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(10, 20)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgNumSec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "dlgAnagrafica"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents dgElenco As DataGridView
    Friend WithEvents txtCercaXDescr As TextBox
    Friend WithEvents btnChiudi As Button
    Friend WithEvents IDNumSec As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
End Class
