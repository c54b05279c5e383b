<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAggiornaConfig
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
        Me.txtStringaPrecedente = New System.Windows.Forms.TextBox()
        Me.txtStringaAggiornata = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnConfermaEApplica = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtStringaPrecedente
        '
        Me.txtStringaPrecedente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStringaPrecedente.BackColor = System.Drawing.Color.White
        Me.txtStringaPrecedente.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStringaPrecedente.Location = New System.Drawing.Point(3, 56)
        Me.txtStringaPrecedente.Multiline = True
        Me.txtStringaPrecedente.Name = "txtStringaPrecedente"
        Me.txtStringaPrecedente.ReadOnly = True
        Me.txtStringaPrecedente.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtStringaPrecedente.Size = New System.Drawing.Size(463, 57)
        Me.txtStringaPrecedente.TabIndex = 3
        '
        'txtStringaAggiornata
        '
        Me.txtStringaAggiornata.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStringaAggiornata.BackColor = System.Drawing.Color.White
        Me.txtStringaAggiornata.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStringaAggiornata.Location = New System.Drawing.Point(3, 135)
        Me.txtStringaAggiornata.Multiline = True
        Me.txtStringaAggiornata.Name = "txtStringaAggiornata"
        Me.txtStringaAggiornata.ReadOnly = True
        Me.txtStringaAggiornata.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtStringaAggiornata.Size = New System.Drawing.Size(463, 57)
        Me.txtStringaAggiornata.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(463, 40)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Questa procedura verifica e aggiorna la stringa di connessione nel file di config" &
    "urazione (.config)."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Stringa PRIMA dell’aggiornamento"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Stringa DOPO l’aggiornamento"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label4.Location = New System.Drawing.Point(8, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(463, 45)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Premi il pulsante per aggiornare la stringa di connessione nel file .config." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La" &
    " stringa attuale verrà mostrata nella sezione ""PRIMA""." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La stringa aggiornata verrà m" &
    "ostrata nella sezione ""DOPO""."
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnConfermaEApplica)
        Me.Panel2.Location = New System.Drawing.Point(3, 242)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(463, 52)
        Me.Panel2.TabIndex = 898
        '
        'btnConfermaEApplica
        '
        Me.btnConfermaEApplica.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaEApplica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaEApplica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaEApplica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaEApplica.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaEApplica.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaEApplica.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConfermaEApplica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaEApplica.Location = New System.Drawing.Point(6, 5)
        Me.btnConfermaEApplica.Name = "btnConfermaEApplica"
        Me.btnConfermaEApplica.Size = New System.Drawing.Size(449, 40)
        Me.btnConfermaEApplica.TabIndex = 730
        Me.btnConfermaEApplica.Text = "APPLICA STRINGA"
        Me.btnConfermaEApplica.UseVisualStyleBackColor = False
        '
        'FrmAggiornaConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(470, 298)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtStringaAggiornata)
        Me.Controls.Add(Me.txtStringaPrecedente)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAggiornaConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiorna stringa di configurazione"
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtStringaPrecedente As TextBox
    Friend WithEvents txtStringaAggiornata As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnConfermaEApplica As Button
End Class
