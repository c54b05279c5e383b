<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAndamentoCostoArticolo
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.dteDataScadDocRIf = New System.Windows.Forms.DateTimePicker()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.txtPosizInDettDoc_DocRiferimento = New System.Windows.Forms.TextBox()
        Me.lblInsDichiarazione = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtCommessa_DocRiferimento = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.txtCIG_DocRiferimento = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.cmbDocRiferimento = New System.Windows.Forms.ComboBox()
        Me.txtIDNumDoc_Riferimento = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.txtCUP_DocRiferimento = New System.Windows.Forms.TextBox()
        Me.ChartAndamentoCostoArt = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btnInsDocRifFattPA = New System.Windows.Forms.Button()
        CType(Me.ChartAndamentoCostoArt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dteDataScadDocRIf
        '
        Me.dteDataScadDocRIf.CalendarFont = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataScadDocRIf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataScadDocRIf.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataScadDocRIf.Location = New System.Drawing.Point(509, 105)
        Me.dteDataScadDocRIf.Name = "dteDataScadDocRIf"
        Me.dteDataScadDocRIf.Size = New System.Drawing.Size(106, 23)
        Me.dteDataScadDocRIf.TabIndex = 928
        Me.dteDataScadDocRIf.TabStop = False
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(966, 88)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(123, 13)
        Me.Label131.TabIndex = 936
        Me.Label131.Text = "Posiz in Dettaglio Doc."
        '
        'txtPosizInDettDoc_DocRiferimento
        '
        Me.txtPosizInDettDoc_DocRiferimento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPosizInDettDoc_DocRiferimento.Location = New System.Drawing.Point(965, 105)
        Me.txtPosizInDettDoc_DocRiferimento.Name = "txtPosizInDettDoc_DocRiferimento"
        Me.txtPosizInDettDoc_DocRiferimento.Size = New System.Drawing.Size(124, 22)
        Me.txtPosizInDettDoc_DocRiferimento.TabIndex = 935
        '
        'lblInsDichiarazione
        '
        Me.lblInsDichiarazione.AutoSize = True
        Me.lblInsDichiarazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblInsDichiarazione.Location = New System.Drawing.Point(1101, 82)
        Me.lblInsDichiarazione.Name = "lblInsDichiarazione"
        Me.lblInsDichiarazione.Size = New System.Drawing.Size(48, 13)
        Me.lblInsDichiarazione.TabIndex = 934
        Me.lblInsDichiarazione.Text = "Inserisci"
        Me.lblInsDichiarazione.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(850, 88)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(61, 13)
        Me.Label23.TabIndex = 932
        Me.Label23.Text = "Commessa"
        '
        'txtCommessa_DocRiferimento
        '
        Me.txtCommessa_DocRiferimento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommessa_DocRiferimento.Location = New System.Drawing.Point(849, 105)
        Me.txtCommessa_DocRiferimento.Name = "txtCommessa_DocRiferimento"
        Me.txtCommessa_DocRiferimento.Size = New System.Drawing.Size(110, 22)
        Me.txtCommessa_DocRiferimento.TabIndex = 931
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(734, 88)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(28, 13)
        Me.Label111.TabIndex = 930
        Me.Label111.Text = "CUP"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(625, 88)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(25, 13)
        Me.Label110.TabIndex = 929
        Me.Label110.Text = "CIG"
        '
        'txtCIG_DocRiferimento
        '
        Me.txtCIG_DocRiferimento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCIG_DocRiferimento.Location = New System.Drawing.Point(620, 105)
        Me.txtCIG_DocRiferimento.Name = "txtCIG_DocRiferimento"
        Me.txtCIG_DocRiferimento.Size = New System.Drawing.Size(110, 22)
        Me.txtCIG_DocRiferimento.TabIndex = 926
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(246, 88)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(140, 13)
        Me.Label100.TabIndex = 921
        Me.Label100.Text = "Documento di riferimento"
        '
        'cmbDocRiferimento
        '
        Me.cmbDocRiferimento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbDocRiferimento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDocRiferimento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDocRiferimento.FormattingEnabled = True
        Me.cmbDocRiferimento.Items.AddRange(New Object() {"", "Ordine di acquisto", "Contratto", "Convenzione", "Ricezione", "Fattura collegata", "Doc. di trasporto"})
        Me.cmbDocRiferimento.Location = New System.Drawing.Point(249, 106)
        Me.cmbDocRiferimento.Name = "cmbDocRiferimento"
        Me.cmbDocRiferimento.Size = New System.Drawing.Size(137, 21)
        Me.cmbDocRiferimento.TabIndex = 922
        '
        'txtIDNumDoc_Riferimento
        '
        Me.txtIDNumDoc_Riferimento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDNumDoc_Riferimento.Location = New System.Drawing.Point(391, 105)
        Me.txtIDNumDoc_Riferimento.Name = "txtIDNumDoc_Riferimento"
        Me.txtIDNumDoc_Riferimento.Size = New System.Drawing.Size(110, 22)
        Me.txtIDNumDoc_Riferimento.TabIndex = 923
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(392, 88)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(97, 13)
        Me.Label102.TabIndex = 924
        Me.Label102.Text = "N° Doc. di riferim."
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(506, 88)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(109, 13)
        Me.Label103.TabIndex = 925
        Me.Label103.Text = "Data Doc. di riferim."
        '
        'txtCUP_DocRiferimento
        '
        Me.txtCUP_DocRiferimento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCUP_DocRiferimento.Location = New System.Drawing.Point(733, 105)
        Me.txtCUP_DocRiferimento.Name = "txtCUP_DocRiferimento"
        Me.txtCUP_DocRiferimento.Size = New System.Drawing.Size(110, 22)
        Me.txtCUP_DocRiferimento.TabIndex = 927
        '
        'ChartAndamentoCostoArt
        '
        ChartArea1.Area3DStyle.Inclination = 0
        ChartArea1.Area3DStyle.IsRightAngleAxes = False
        ChartArea1.Area3DStyle.Perspective = 10
        ChartArea1.Area3DStyle.Rotation = 10
        ChartArea1.BackColor = System.Drawing.Color.WhiteSmoke
        ChartArea1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        ChartArea1.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.BackwardDiagonal
        ChartArea1.Name = "ChartArea1"
        Me.ChartAndamentoCostoArt.ChartAreas.Add(ChartArea1)
        Me.ChartAndamentoCostoArt.Location = New System.Drawing.Point(93, 181)
        Me.ChartAndamentoCostoArt.Name = "ChartAndamentoCostoArt"
        Series1.BorderWidth = 5
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.MarkerBorderColor = System.Drawing.Color.Black
        Series1.MarkerBorderWidth = 5
        Series1.Name = "Series1"
        Series1.YValuesPerPoint = 2
        Me.ChartAndamentoCostoArt.Series.Add(Series1)
        Me.ChartAndamentoCostoArt.Size = New System.Drawing.Size(306, 255)
        Me.ChartAndamentoCostoArt.TabIndex = 937
        Me.ChartAndamentoCostoArt.Text = "Andamento Costo Articolo"
        '
        'btnInsDocRifFattPA
        '
        Me.btnInsDocRifFattPA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsDocRifFattPA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnInsDocRifFattPA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsDocRifFattPA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsDocRifFattPA.Image = My.Resources.Resources.w10_insert_32px
        Me.btnInsDocRifFattPA.Location = New System.Drawing.Point(1104, 98)
        Me.btnInsDocRifFattPA.Name = "btnInsDocRifFattPA"
        Me.btnInsDocRifFattPA.Size = New System.Drawing.Size(43, 31)
        Me.btnInsDocRifFattPA.TabIndex = 933
        Me.btnInsDocRifFattPA.UseVisualStyleBackColor = False
        '
        'FormAndamentoCostoArticolo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1368, 579)
        Me.Controls.Add(Me.ChartAndamentoCostoArt)
        Me.Controls.Add(Me.dteDataScadDocRIf)
        Me.Controls.Add(Me.Label131)
        Me.Controls.Add(Me.txtPosizInDettDoc_DocRiferimento)
        Me.Controls.Add(Me.lblInsDichiarazione)
        Me.Controls.Add(Me.btnInsDocRifFattPA)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtCommessa_DocRiferimento)
        Me.Controls.Add(Me.Label111)
        Me.Controls.Add(Me.Label110)
        Me.Controls.Add(Me.txtCIG_DocRiferimento)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.cmbDocRiferimento)
        Me.Controls.Add(Me.txtIDNumDoc_Riferimento)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.txtCUP_DocRiferimento)
        Me.Name = "FormAndamentoCostoArticolo"
        Me.Text = "Form1"
        CType(Me.ChartAndamentoCostoArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dteDataScadDocRIf As DateTimePicker
    Friend WithEvents Label131 As Label
    Friend WithEvents txtPosizInDettDoc_DocRiferimento As TextBox
    Friend WithEvents lblInsDichiarazione As Label
    Friend WithEvents btnInsDocRifFattPA As Button
    Friend WithEvents Label23 As Label
    Friend WithEvents txtCommessa_DocRiferimento As TextBox
    Friend WithEvents Label111 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents txtCIG_DocRiferimento As TextBox
    Friend WithEvents Label100 As Label
    Friend WithEvents cmbDocRiferimento As ComboBox
    Friend WithEvents txtIDNumDoc_Riferimento As TextBox
    Friend WithEvents Label102 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents txtCUP_DocRiferimento As TextBox
    Friend WithEvents ChartAndamentoCostoArt As DataVisualization.Charting.Chart
End Class
