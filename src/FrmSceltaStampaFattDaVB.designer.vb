<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSceltaStampaFattDaVB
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
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSceltaStampaFattDaVB))
        Me.TabDocumenti_DettaglioBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblInfoDoc = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIDDoc = New System.Windows.Forms.TextBox()
        Me.opzInsPrzIvato = New System.Windows.Forms.CheckBox()
        Me.rptFattAccRitAcc = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnChiusuraFiscaleGiornaliera = New System.Windows.Forms.Button()
        Me.btnStampaFatt = New System.Windows.Forms.Button()
        CType(Me.TabDocumenti_DettaglioBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblInfoDoc
        '
        Me.lblInfoDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoDoc.Location = New System.Drawing.Point(6, 6)
        Me.lblInfoDoc.Name = "lblInfoDoc"
        Me.lblInfoDoc.Size = New System.Drawing.Size(314, 23)
        Me.lblInfoDoc.TabIndex = 0
        Me.lblInfoDoc.Text = "La Fattura è stata registrata con il numero:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(321, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Il documento registrato è archiviato nell'Archivio fatture"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(251, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Seleziona stampa Fattura"
        '
        'txtIDDoc
        '
        Me.txtIDDoc.Location = New System.Drawing.Point(263, 55)
        Me.txtIDDoc.Name = "txtIDDoc"
        Me.txtIDDoc.Size = New System.Drawing.Size(42, 22)
        Me.txtIDDoc.TabIndex = 716
        Me.txtIDDoc.Visible = False
        '
        'opzInsPrzIvato
        '
        Me.opzInsPrzIvato.AutoSize = True
        Me.opzInsPrzIvato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInsPrzIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzInsPrzIvato.ForeColor = System.Drawing.Color.Navy
        Me.opzInsPrzIvato.Location = New System.Drawing.Point(9, 78)
        Me.opzInsPrzIvato.Name = "opzInsPrzIvato"
        Me.opzInsPrzIvato.Size = New System.Drawing.Size(149, 17)
        Me.opzInsPrzIvato.TabIndex = 717
        Me.opzInsPrzIvato.Text = "Stampa Prezzi Ivati in A4"
        Me.opzInsPrzIvato.UseVisualStyleBackColor = True
        Me.opzInsPrzIvato.Visible = False
        '
        'rptFattAccRitAcc
        '
        Me.rptFattAccRitAcc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rptFattAccRitAcc.DocumentMapWidth = 14
        ReportDataSource2.Name = "DSDettaglioDoc"
        ReportDataSource2.Value = Me.TabDocumenti_DettaglioBindingSource
        Me.rptFattAccRitAcc.LocalReport.DataSources.Add(ReportDataSource2)
        Me.rptFattAccRitAcc.LocalReport.ReportEmbeddedResource = "GalsaNor.FattAccomp.rdlc"
        Me.rptFattAccRitAcc.Location = New System.Drawing.Point(308, 55)
        Me.rptFattAccRitAcc.Name = "rptFattAccRitAcc"
        Me.rptFattAccRitAcc.Size = New System.Drawing.Size(16, 16)
        Me.rptFattAccRitAcc.TabIndex = 718
        Me.rptFattAccRitAcc.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.btnAnnulla)
        Me.Panel4.Controls.Add(Me.btnChiusuraFiscaleGiornaliera)
        Me.Panel4.Controls.Add(Me.btnStampaFatt)
        Me.Panel4.Location = New System.Drawing.Point(4, 108)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(343, 44)
        Me.Panel4.TabIndex = 1005
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = Global.GalsaNor.My.Resources.Resources.win10_exit_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(227, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 36)
        Me.btnAnnulla.TabIndex = 1005
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnChiusuraFiscaleGiornaliera
        '
        Me.btnChiusuraFiscaleGiornaliera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnChiusuraFiscaleGiornaliera.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiusuraFiscaleGiornaliera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiusuraFiscaleGiornaliera.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiusuraFiscaleGiornaliera.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiusuraFiscaleGiornaliera.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiusuraFiscaleGiornaliera.ForeColor = System.Drawing.Color.Black
        Me.btnChiusuraFiscaleGiornaliera.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiusuraFiscaleGiornaliera.Location = New System.Drawing.Point(7, 4)
        Me.btnChiusuraFiscaleGiornaliera.Name = "btnChiusuraFiscaleGiornaliera"
        Me.btnChiusuraFiscaleGiornaliera.Size = New System.Drawing.Size(110, 36)
        Me.btnChiusuraFiscaleGiornaliera.TabIndex = 1004
        Me.btnChiusuraFiscaleGiornaliera.Text = "Fattura su scontrino"
        Me.btnChiusuraFiscaleGiornaliera.UseVisualStyleBackColor = False
        '
        'btnStampaFatt
        '
        Me.btnStampaFatt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStampaFatt.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampaFatt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampaFatt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampaFatt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampaFatt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampaFatt.ForeColor = System.Drawing.Color.Black
        Me.btnStampaFatt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampaFatt.Location = New System.Drawing.Point(117, 4)
        Me.btnStampaFatt.Name = "btnStampaFatt"
        Me.btnStampaFatt.Size = New System.Drawing.Size(110, 36)
        Me.btnStampaFatt.TabIndex = 1003
        Me.btnStampaFatt.Text = "Fattura su A4"
        Me.btnStampaFatt.UseVisualStyleBackColor = False
        '
        'FrmSceltaStampaFattDaVB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(353, 159)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.rptFattAccRitAcc)
        Me.Controls.Add(Me.opzInsPrzIvato)
        Me.Controls.Add(Me.txtIDDoc)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblInfoDoc)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSceltaStampaFattDaVB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scelta Stampa Fattura"
        CType(Me.TabDocumenti_DettaglioBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInfoDoc As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtIDDoc As TextBox
    Friend WithEvents opzInsPrzIvato As CheckBox
    Friend WithEvents rptFattAccRitAcc As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TabDocumenti_DettaglioBindingSource As BindingSource
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnChiusuraFiscaleGiornaliera As Button
    Friend WithEvents btnStampaFatt As Button
End Class
