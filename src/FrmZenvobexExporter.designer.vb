<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmZenvobexExporter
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
        Me.lblXml = New System.Windows.Forms.Label()
        Me.txtXmlPath = New System.Windows.Forms.TextBox()
        Me.btnBrowseXml = New System.Windows.Forms.Button()
        Me.lblCodForn = New System.Windows.Forms.Label()
        Me.txtCodForn = New System.Windows.Forms.TextBox()
        Me.lblCodCli = New System.Windows.Forms.Label()
        Me.txtCodCli = New System.Windows.Forms.TextBox()
        Me.lblOutput = New System.Windows.Forms.Label()
        Me.txtOutputFolder = New System.Windows.Forms.TextBox()
        Me.btnBrowseOutput = New System.Windows.Forms.Button()
        Me.btnGenera = New System.Windows.Forms.Button()
        Me.lblEsito = New System.Windows.Forms.Label()
        Me.progressBar = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'lblXml
        '
        Me.lblXml.AutoSize = True
        Me.lblXml.Location = New System.Drawing.Point(12, 20)
        Me.lblXml.Name = "lblXml"
        Me.lblXml.Size = New System.Drawing.Size(121, 15)
        Me.lblXml.TabIndex = 0
        Me.lblXml.Text = "File XML FatturaPA:"
        '
        'txtXmlPath
        '
        Me.txtXmlPath.Location = New System.Drawing.Point(15, 40)
        Me.txtXmlPath.Name = "txtXmlPath"
        Me.txtXmlPath.Size = New System.Drawing.Size(420, 23)
        Me.txtXmlPath.TabIndex = 1
        '
        'btnBrowseXml
        '
        Me.btnBrowseXml.Location = New System.Drawing.Point(441, 40)
        Me.btnBrowseXml.Name = "btnBrowseXml"
        Me.btnBrowseXml.Size = New System.Drawing.Size(35, 23)
        Me.btnBrowseXml.TabIndex = 2
        Me.btnBrowseXml.Text = "..."
        Me.btnBrowseXml.UseVisualStyleBackColor = True
        '
        'lblCodForn
        '
        Me.lblCodForn.AutoSize = True
        Me.lblCodForn.Location = New System.Drawing.Point(12, 85)
        Me.lblCodForn.Name = "lblCodForn"
        Me.lblCodForn.Size = New System.Drawing.Size(103, 15)
        Me.lblCodForn.TabIndex = 3
        Me.lblCodForn.Text = "Codice Fornitore:"
        '
        'txtCodForn
        '
        Me.txtCodForn.Location = New System.Drawing.Point(15, 105)
        Me.txtCodForn.Name = "txtCodForn"
        Me.txtCodForn.Size = New System.Drawing.Size(150, 23)
        Me.txtCodForn.TabIndex = 4
        '
        'lblCodCli
        '
        Me.lblCodCli.AutoSize = True
        Me.lblCodCli.Location = New System.Drawing.Point(200, 85)
        Me.lblCodCli.Name = "lblCodCli"
        Me.lblCodCli.Size = New System.Drawing.Size(92, 15)
        Me.lblCodCli.TabIndex = 5
        Me.lblCodCli.Text = "Codice Cliente:"
        '
        'txtCodCli
        '
        Me.txtCodCli.Location = New System.Drawing.Point(203, 105)
        Me.txtCodCli.Name = "txtCodCli"
        Me.txtCodCli.Size = New System.Drawing.Size(150, 23)
        Me.txtCodCli.TabIndex = 6
        '
        'lblOutput
        '
        Me.lblOutput.AutoSize = True
        Me.lblOutput.Location = New System.Drawing.Point(12, 150)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(107, 15)
        Me.lblOutput.TabIndex = 7
        Me.lblOutput.Text = "Cartella Output:"
        '
        'txtOutputFolder
        '
        Me.txtOutputFolder.Location = New System.Drawing.Point(15, 170)
        Me.txtOutputFolder.Name = "txtOutputFolder"
        Me.txtOutputFolder.Size = New System.Drawing.Size(420, 23)
        Me.txtOutputFolder.TabIndex = 8
        '
        'btnBrowseOutput
        '
        Me.btnBrowseOutput.Location = New System.Drawing.Point(441, 170)
        Me.btnBrowseOutput.Name = "btnBrowseOutput"
        Me.btnBrowseOutput.Size = New System.Drawing.Size(35, 23)
        Me.btnBrowseOutput.TabIndex = 9
        Me.btnBrowseOutput.Text = "..."
        Me.btnBrowseOutput.UseVisualStyleBackColor = True
        '
        'btnGenera
        '
        Me.btnGenera.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnGenera.Location = New System.Drawing.Point(15, 215)
        Me.btnGenera.Name = "btnGenera"
        Me.btnGenera.Size = New System.Drawing.Size(461, 35)
        Me.btnGenera.TabIndex = 10
        Me.btnGenera.Text = "Genera File ZENVOBEX"
        Me.btnGenera.UseVisualStyleBackColor = True
        '
        'lblEsito
        '
        Me.lblEsito.AutoSize = True
        Me.lblEsito.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblEsito.Location = New System.Drawing.Point(15, 300)
        Me.lblEsito.Name = "lblEsito"
        Me.lblEsito.Size = New System.Drawing.Size(0, 15)
        Me.lblEsito.TabIndex = 11
        '
        'progressBar
        '
        Me.progressBar.Location = New System.Drawing.Point(15, 265)
        Me.progressBar.Name = "progressBar"
        Me.progressBar.Size = New System.Drawing.Size(461, 23)
        Me.progressBar.TabIndex = 12
        '
        'FrmZenvobexExporter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 330)
        Me.Controls.Add(Me.progressBar)
        Me.Controls.Add(Me.lblEsito)
        Me.Controls.Add(Me.btnGenera)
        Me.Controls.Add(Me.btnBrowseOutput)
        Me.Controls.Add(Me.txtOutputFolder)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.txtCodCli)
        Me.Controls.Add(Me.lblCodCli)
        Me.Controls.Add(Me.txtCodForn)
        Me.Controls.Add(Me.lblCodForn)
        Me.Controls.Add(Me.btnBrowseXml)
        Me.Controls.Add(Me.txtXmlPath)
        Me.Controls.Add(Me.lblXml)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FrmZenvobexExporter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generatore File ZENVOBEX - Galriria"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblXml As Label
    Friend WithEvents txtXmlPath As TextBox
    Friend WithEvents btnBrowseXml As Button
    Friend WithEvents lblCodForn As Label
    Friend WithEvents txtCodForn As TextBox
    Friend WithEvents lblCodCli As Label
    Friend WithEvents txtCodCli As TextBox
    Friend WithEvents lblOutput As Label
    Friend WithEvents txtOutputFolder As TextBox
    Friend WithEvents btnBrowseOutput As Button
    Friend WithEvents btnGenera As Button
    Friend WithEvents lblEsito As Label
    Friend WithEvents progressBar As ProgressBar
End Class
