Partial Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.Label147.Location = New System.Drawing.Point(7, 242)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(70, 13)
        Me.Label147.TabIndex = 901
        Me.Label147.Text = "Uscita Banca"
        '
        'txtDescrContropUBanca
        '
        Me.txtDescrContropUBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrContropUBanca.Location = New System.Drawing.Point(154, 242)
        Me.txtDescrContropUBanca.Name = "txtDescrContropUBanca"
        Me.txtDescrContropUBanca.ReadOnly = True
        Me.txtDescrContropUBanca.Size = New System.Drawing.Size(160, 22)
        Me.txtDescrContropUBanca.TabIndex = 902
        Me.txtDescrContropUBanca.Text = "Prelievo denaro dalla banca"
        '
        'txtCodContropUBanca
        '
        Me.txtCodContropUBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodContropUBanca.Location = New System.Drawing.Point(81, 242)
        Me.txtCodContropUBanca.Name = "txtCodContropUBanca"
        Me.txtCodContropUBanca.ReadOnly = True
        Me.txtCodContropUBanca.Size = New System.Drawing.Size(67, 22)
        Me.txtCodContropUBanca.TabIndex = 903
        Me.txtCodContropUBanca.Text = "UBANCA"
        '
        'txtTipologiaUBanca
        '
        Me.txtTipologiaUBanca.AcceptsReturn = True
        Me.txtTipologiaUBanca.AcceptsTab = True
        Me.txtTipologiaUBanca.BackColor = System.Drawing.SystemColors.Control
        Me.txtTipologiaUBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTipologiaUBanca.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTipologiaUBanca.Location = New System.Drawing.Point(320, 242)
        Me.txtTipologiaUBanca.MaxLength = 3276700
        Me.txtTipologiaUBanca.Name = "txtTipologiaUBanca"
        Me.txtTipologiaUBanca.ReadOnly = True
        Me.txtTipologiaUBanca.Size = New System.Drawing.Size(50, 22)
        Me.txtTipologiaUBanca.TabIndex = 904
        Me.txtTipologiaUBanca.Text = "Passività"
        Me.txtTipologiaUBanca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnEntrataBanca
        '
        Me.btnEntrataBanca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEntrataBanca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEntrataBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEntrataBanca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEntrataBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnEntrataBanca.Image = My.Resources.Resources.w10_search_25px
        Me.btnEntrataBanca.Location = New System.Drawing.Point(372, 270)
        Me.btnEntrataBanca.Name = "btnEntrataBanca"
        Me.btnEntrataBanca.Size = New System.Drawing.Size(30, 30)
        Me.btnEntrataBanca.TabIndex = 905
        Me.btnEntrataBanca.TabStop = False
        Me.btnEntrataBanca.UseVisualStyleBackColor = False
        '
        'txtCodContropEBanca
        '
        Me.txtCodContropEBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodContropEBanca.Location = New System.Drawing.Point(81, 274)
        Me.txtCodContropEBanca.Name = "txtCodContropEBanca"
        Me.txtCodContropEBanca.ReadOnly = True
        Me.txtCodContropEBanca.Size = New System.Drawing.Size(67, 22)
        Me.txtCodContropEBanca.TabIndex = 906
        Me.txtCodContropEBanca.Text = "EBANCA"
        '
        'txtDescrContropEBanca
        '
        Me.txtDescrContropEBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrContropEBanca.Location = New System.Drawing.Point(154, 274)
        Me.txtDescrContropEBanca.Name = "txtDescrContropEBanca"
        Me.txtDescrContropEBanca.ReadOnly = True
        Me.txtDescrContropEBanca.Size = New System.Drawing.Size(160, 22)
        Me.txtDescrContropEBanca.TabIndex = 907
        Me.txtDescrContropEBanca.Text = "Versamento denaro in banca"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label146.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label146.Location = New System.Drawing.Point(3, 205)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(222, 13)
        Me.Label146.TabIndex = 908
        Me.Label146.Text = "Contropartite movimenti Cassa e Banca"
        '
        'txtIDContoVendite
        '
        Me.txtIDContoVendite.Location = New System.Drawing.Point(358, 66)
        Me.txtIDContoVendite.Name = "txtIDContoVendite"
        Me.txtIDContoVendite.Size = New System.Drawing.Size(43, 22)
        Me.txtIDContoVendite.TabIndex = 909
        Me.txtIDContoVendite.Visible = False
        '
        'txtIDContoAcq
        '
        Me.txtIDContoAcq.Location = New System.Drawing.Point(358, 141)
        Me.txtIDContoAcq.Name = "txtIDContoAcq"
        Me.txtIDContoAcq.Size = New System.Drawing.Size(43, 22)
        Me.txtIDContoAcq.TabIndex = 910
        Me.txtIDContoAcq.Visible = False
        '
        'txtIDContoServizi
        '
        Me.txtIDContoServizi.Location = New System.Drawing.Point(358, 191)
        Me.txtIDContoServizi.Name = "txtIDContoServizi"
        Me.txtIDContoServizi.Size = New System.Drawing.Size(43, 22)
        Me.txtIDContoServizi.TabIndex = 911
        Me.txtIDContoServizi.Visible = False
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label76.Location = New System.Drawing.Point(5, 71)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(78, 13)
        Me.Label76.TabIndex = 912
        Me.Label76.Text = "Vendita merci"
        '
        'txtDescrContropVMerce
        '
        Me.txtDescrContropVMerce.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrContropVMerce.Location = New System.Drawing.Point(182, 66)
        Me.txtDescrContropVMerce.Name = "txtDescrContropVMerce"
        Me.txtDescrContropVMerce.ReadOnly = True
        Me.txtDescrContropVMerce.Size = New System.Drawing.Size(219, 22)
        Me.txtDescrContropVMerce.TabIndex = 913
        '
        'txtCodVenditaMerci
        '
        Me.txtCodVenditaMerci.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodVenditaMerci.Location = New System.Drawing.Point(108, 66)
        Me.txtCodVenditaMerci.Name = "txtCodVenditaMerci"
        Me.txtCodVenditaMerci.ReadOnly = True
        Me.txtCodVenditaMerci.Size = New System.Drawing.Size(67, 22)
        Me.txtCodVenditaMerci.TabIndex = 914
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label73.Location = New System.Drawing.Point(5, 146)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(84, 13)
        Me.Label73.TabIndex = 915
        Me.Label73.Text = "Acquisto merci"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label72.Location = New System.Drawing.Point(108, 50)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(36, 13)
        Me.Label72.TabIndex = 916
        Me.Label72.Text = "Codice"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label71.Location = New System.Drawing.Point(182, 50)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(66, 13)
        Me.Label71.TabIndex = 917
        Me.Label71.Text = "Descrizione"
        '
        'txtDescrContropAcqMerce
        '
        Me.txtDescrContropAcqMerce.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrContropAcqMerce.Location = New System.Drawing.Point(182, 141)
        Me.txtDescrContropAcqMerce.Name = "txtDescrContropAcqMerce"
        Me.txtDescrContropAcqMerce.ReadOnly = True
        Me.txtDescrContropAcqMerce.Size = New System.Drawing.Size(219, 22)
        Me.txtDescrContropAcqMerce.TabIndex = 918
        '
        'txtCodAcqMerci
        '
        Me.txtCodAcqMerci.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodAcqMerci.Location = New System.Drawing.Point(108, 141)
        Me.txtCodAcqMerci.Name = "txtCodAcqMerci"
        Me.txtCodAcqMerci.ReadOnly = True
        Me.txtCodAcqMerci.Size = New System.Drawing.Size(67, 22)
        Me.txtCodAcqMerci.TabIndex = 919
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label70.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label70.Location = New System.Drawing.Point(5, 12)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(222, 13)
        Me.Label70.TabIndex = 920
        Me.Label70.Text = "Conti predefiniti delle registrazioni"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label74.Location = New System.Drawing.Point(5, 196)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(90, 13)
        Me.Label74.TabIndex = 921
        Me.Label74.Text = "Vendita servizi"
        '
        'txtCodVenditaServizi
        '
        Me.txtCodVenditaServizi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodVenditaServizi.Location = New System.Drawing.Point(108, 191)
        Me.txtCodVenditaServizi.Name = "txtCodVenditaServizi"
        Me.txtCodVenditaServizi.ReadOnly = True
        Me.txtCodVenditaServizi.Size = New System.Drawing.Size(67, 22)
        Me.txtCodVenditaServizi.TabIndex = 922
        '
        'txtDescrContropServ
        '
        Me.txtDescrContropServ.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrContropServ.Location = New System.Drawing.Point(182, 191)
        Me.txtDescrContropServ.Name = "txtDescrContropServ"
        Me.txtDescrContropServ.ReadOnly = True
        Me.txtDescrContropServ.Size = New System.Drawing.Size(219, 22)
        Me.txtDescrContropServ.TabIndex = 923
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.SystemColors.Control
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label135)
        Me.Panel18.Controls.Add(Me.Label130)
        Me.Panel18.Controls.Add(Me.opzParLocaleDoc)
        Me.Panel18.Controls.Add(Me.opzParPersonalizzDoc)
        Me.Panel18.Controls.Add(Me.opzParNoCopiaDoc)
        Me.Panel18.Controls.Add(Me.Label131)
        Me.Panel18.Controls.Add(Me.Label158)
        Me.Panel18.Controls.Add(Me.txtPathAllegatiDoc)
        Me.Panel18.Controls.Add(Me.btnPathAllegatiDoc)
        Me.Panel18.Location = New System.Drawing.Point(456, 399)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(498, 172)
        Me.Panel18.TabIndex = 924
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label135.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label135.Location = New System.Drawing.Point(8, 7)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(198, 13)
        Me.Label135.TabIndex = 925
        Me.Label135.Text = "Percorso copia Allegati Documenti"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label130.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label130.Location = New System.Drawing.Point(8, 24)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(504, 13)
        Me.Label130.TabIndex = 926
        Me.Label130.Text = "Imposta il percorso e la cartella dove verranno copiati i file allegati ai documenti"
        '
        'opzParLocaleDoc
        '
        Me.opzParLocaleDoc.AutoSize = True
        Me.opzParLocaleDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzParLocaleDoc.Location = New System.Drawing.Point(20, 44)
        Me.opzParLocaleDoc.Name = "opzParLocaleDoc"
        Me.opzParLocaleDoc.Size = New System.Drawing.Size(248, 17)
        Me.opzParLocaleDoc.TabIndex = 927
        Me.opzParLocaleDoc.TabStop = True
        Me.opzParLocaleDoc.Text = "Usa percorso predefinito del programma"
        Me.opzParLocaleDoc.UseVisualStyleBackColor = True
        '
        'opzParPersonalizzDoc
        '
        Me.opzParPersonalizzDoc.AutoSize = True
        Me.opzParPersonalizzDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzParPersonalizzDoc.Location = New System.Drawing.Point(20, 66)
        Me.opzParPersonalizzDoc.Name = "opzParPersonalizzDoc"
        Me.opzParPersonalizzDoc.Size = New System.Drawing.Size(224, 17)
        Me.opzParPersonalizzDoc.TabIndex = 928
        Me.opzParPersonalizzDoc.TabStop = True
        Me.opzParPersonalizzDoc.Text = "Scegli una cartella personalizzata"
        Me.opzParPersonalizzDoc.UseVisualStyleBackColor = True
        '
        'opzParNoCopiaDoc
        '
        Me.opzParNoCopiaDoc.AutoSize = True
        Me.opzParNoCopiaDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzParNoCopiaDoc.Location = New System.Drawing.Point(20, 88)
        Me.opzParNoCopiaDoc.Name = "opzParNoCopiaDoc"
        Me.opzParNoCopiaDoc.Size = New System.Drawing.Size(182, 17)
        Me.opzParNoCopiaDoc.TabIndex = 929
        Me.opzParNoCopiaDoc.TabStop = True
        Me.opzParNoCopiaDoc.Text = "Non copiare i file allegati"
        Me.opzParNoCopiaDoc.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label131.Location = New System.Drawing.Point(8, 112)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(54, 13)
        Me.Label131.TabIndex = 930
        Me.Label131.Text = "Cartella:"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label158.Location = New System.Drawing.Point(8, 150)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(384, 13)
        Me.Label158.TabIndex = 931
        Me.Label158.Text = "I file allegati ai documenti vengono copiati in questa cartella."
        '
        'txtPathAllegatiDoc
        '
        Me.txtPathAllegatiDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPathAllegatiDoc.Location = New System.Drawing.Point(70, 108)
        Me.txtPathAllegatiDoc.Name = "txtPathAllegatiDoc"
        Me.txtPathAllegatiDoc.Size = New System.Drawing.Size(380, 22)
        Me.txtPathAllegatiDoc.TabIndex = 932
        '
        'btnPathAllegatiDoc
        '
        Me.btnPathAllegatiDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnPathAllegatiDoc.Image = My.Resources.Resources.w10_search_25px
        Me.btnPathAllegatiDoc.Location = New System.Drawing.Point(458, 104)
        Me.btnPathAllegatiDoc.Name = "btnPathAllegatiDoc"
        Me.btnPathAllegatiDoc.Size = New System.Drawing.Size(30, 30)
        Me.btnPathAllegatiDoc.TabIndex = 933
        Me.btnPathAllegatiDoc.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.SystemColors.Control
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label133)
        Me.Panel16.Controls.Add(Me.opzModuloFattPA)
        Me.Panel16.Controls.Add(Me.btnParFattElettronica)
        Me.Panel16.Controls.Add(Me.lnkPathFileFatturePA)
        Me.Panel16.Location = New System.Drawing.Point(208, 5)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(245, 59)
        Me.Panel16.TabIndex = 934
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label133.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label133.Location = New System.Drawing.Point(5, 6)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(120, 13)
        Me.Label133.TabIndex = 935
        Me.Label133.Text = "Fattura Elettronica:"
        '
        'opzModuloFattPA
        '
        Me.opzModuloFattPA.AutoSize = True
        Me.opzModuloFattPA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzModuloFattPA.Location = New System.Drawing.Point(120, 5)
        Me.opzModuloFattPA.Name = "opzModuloFattPA"
        Me.opzModuloFattPA.Size = New System.Drawing.Size(95, 17)
        Me.opzModuloFattPA.TabIndex = 936
        Me.opzModuloFattPA.UseVisualStyleBackColor = True
        '
        'btnParFattElettronica
        '
        Me.btnParFattElettronica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnParFattElettronica.Location = New System.Drawing.Point(5, 27)
        Me.btnParFattElettronica.Name = "btnParFattElettronica"
        Me.btnParFattElettronica.Size = New System.Drawing.Size(110, 25)
        Me.btnParFattElettronica.TabIndex = 937
        Me.btnParFattElettronica.Text = "Parametri"
        Me.btnParFattElettronica.UseVisualStyleBackColor = True
        '
        'lnkPathFileFatturePA
        '
        Me.lnkPathFileFatturePA.AutoSize = True
        Me.lnkPathFileFatturePA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkPathFileFatturePA.Location = New System.Drawing.Point(122, 33)
        Me.lnkPathFileFatturePA.Name = "lnkPathFileFatturePA"
        Me.lnkPathFileFatturePA.Size = New System.Drawing.Size(126, 13)
        Me.lnkPathFileFatturePA.TabIndex = 938
        Me.lnkPathFileFatturePA.TabStop = True
        Me.lnkPathFileFatturePA.Text = "Percorso file fatture"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.SystemColors.Control
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Panel29)
        Me.Panel15.Controls.Add(Me.Panel25)
        Me.Panel15.Controls.Add(Me.Panel24)
        Me.Panel15.Controls.Add(Me.Panel21)
        Me.Panel15.Controls.Add(Me.Panel19)
        Me.Panel15.Controls.Add(Me.Panel23)
        Me.Panel15.Controls.Add(Me.Label39)
        Me.Panel15.Controls.Add(Me.Label77)
        Me.Panel15.Controls.Add(Me.cmbNumDecPrezzi)
        Me.Panel15.Controls.Add(Me.Label79)
        Me.Panel15.Controls.Add(Me.cmbNumDecimaliQta)
        Me.Panel15.Controls.Add(Me.Label78)
        Me.Panel15.Controls.Add(Me.cmbNumDecTotDoc)
        Me.Panel15.Controls.Add(Me.Label24)
        Me.Panel15.Controls.Add(Me.cmbNumDecimaliSconti)
        Me.Panel15.Controls.Add(Me.Label23)
        Me.Panel15.Controls.Add(Me.cmbNumDecimaliColli)
        Me.Panel15.Controls.Add(Me.Label54)
        Me.Panel15.Controls.Add(Me.cmbValuta)
        Me.Panel15.Controls.Add(Me.Label162)
        Me.Panel15.Controls.Add(Me.txtFormattazPrezzo)
        Me.Panel15.Controls.Add(Me.Label163)
        Me.Panel15.Controls.Add(Me.txtFormattazTotDoc)
        Me.Panel15.Controls.Add(Me.Panel22)
        Me.Panel15.Controls.Add(Me.Label125)
        Me.Panel15.Controls.Add(Me.opzAvvisaQtaInferiore)
        Me.Panel15.Controls.Add(Me.chkAvvisaQtaInseritainferioreColle)
        Me.Panel15.Controls.Add(Me.opzCentriDiCosto)
        Me.Panel15.Controls.Add(Me.opzEcoContributo)
        Me.Panel15.Controls.Add(Me.opzIvaPerCassa)
        Me.Panel15.Controls.Add(Me.Label57)
        Me.Panel15.Controls.Add(Me.Label52)
        Me.Panel15.Controls.Add(Me.txtPercorsoFilePDF)
        Me.Panel15.Controls.Add(Me.btnSalvaPathPDF)
        Me.Panel15.Controls.Add(Me.Label34)
        Me.Panel15.Location = New System.Drawing.Point(456, 5)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(498, 392)
        Me.Panel15.TabIndex = 939
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.chkLineeDescrInclusione)
        Me.Panel29.Location = New System.Drawing.Point(5, 3)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(240, 26)
        Me.Panel29.TabIndex = 940
        '
        'chkLineeDescrInclusione
        '
        Me.chkLineeDescrInclusione.AutoSize = True
        Me.chkLineeDescrInclusione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkLineeDescrInclusione.Location = New System.Drawing.Point(3, 4)
        Me.chkLineeDescrInclusione.Name = "chkLineeDescrInclusione"
        Me.chkLineeDescrInclusione.Size = New System.Drawing.Size(254, 17)
        Me.chkLineeDescrInclusione.TabIndex = 941
        Me.chkLineeDescrInclusione.Text = "Righe descrittive nei documenti inclusi"
        Me.chkLineeDescrInclusione.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.Label38)
        Me.Panel25.Controls.Add(Me.txtRitAcconto)
        Me.Panel25.Location = New System.Drawing.Point(250, 3)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(240, 26)
        Me.Panel25.TabIndex = 942
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label38.Location = New System.Drawing.Point(3, 6)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(126, 13)
        Me.Label38.TabIndex = 943
        Me.Label38.Text = "% Ritenuta d'acconto:"
        '
        'txtRitAcconto
        '
        Me.txtRitAcconto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtRitAcconto.Location = New System.Drawing.Point(140, 2)
        Me.txtRitAcconto.Name = "txtRitAcconto"
        Me.txtRitAcconto.Size = New System.Drawing.Size(60, 22)
        Me.txtRitAcconto.TabIndex = 944
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.Silver
        Me.Panel24.Location = New System.Drawing.Point(5, 32)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(485, 1)
        Me.Panel24.TabIndex = 945
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.Silver
        Me.Panel23.Location = New System.Drawing.Point(5, 124)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(485, 1)
        Me.Panel23.TabIndex = 946
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Silver
        Me.Panel22.Location = New System.Drawing.Point(5, 244)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(485, 1)
        Me.Panel22.TabIndex = 947
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Label33)
        Me.Panel21.Location = New System.Drawing.Point(5, 36)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(485, 18)
        Me.Panel21.TabIndex = 948
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label33.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label33.Location = New System.Drawing.Point(0, 2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(264, 13)
        Me.Label33.TabIndex = 949
        Me.Label33.Text = "Prezzo proposto negli articoli dei documenti"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.opzPrzListinoEScNominativo)
        Me.Panel19.Controls.Add(Me.opzPrzEScAssociati)
        Me.Panel19.Controls.Add(Me.opzUltimoPrezzoCliente)
        Me.Panel19.Location = New System.Drawing.Point(5, 54)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(485, 66)
        Me.Panel19.TabIndex = 950
        '
        'opzPrzListinoEScNominativo
        '
        Me.opzPrzListinoEScNominativo.AutoSize = True
        Me.opzPrzListinoEScNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzPrzListinoEScNominativo.Location = New System.Drawing.Point(5, 2)
        Me.opzPrzListinoEScNominativo.Name = "opzPrzListinoEScNominativo"
        Me.opzPrzListinoEScNominativo.Size = New System.Drawing.Size(266, 17)
        Me.opzPrzListinoEScNominativo.TabIndex = 951
        Me.opzPrzListinoEScNominativo.TabStop = True
        Me.opzPrzListinoEScNominativo.Text = "Prezzo di listino e sconti del nominativo"
        Me.opzPrzListinoEScNominativo.UseVisualStyleBackColor = True
        '
        'opzPrzEScAssociati
        '
        Me.opzPrzEScAssociati.AutoSize = True
        Me.opzPrzEScAssociati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzPrzEScAssociati.Location = New System.Drawing.Point(5, 23)
        Me.opzPrzEScAssociati.Name = "opzPrzEScAssociati"
        Me.opzPrzEScAssociati.Size = New System.Drawing.Size(248, 17)
        Me.opzPrzEScAssociati.TabIndex = 952
        Me.opzPrzEScAssociati.TabStop = True
        Me.opzPrzEScAssociati.Text = "Prezzo e sconti associati all'articolo"
        Me.opzPrzEScAssociati.UseVisualStyleBackColor = True
        '
        'opzUltimoPrezzoCliente
        '
        Me.opzUltimoPrezzoCliente.AutoSize = True
        Me.opzUltimoPrezzoCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzUltimoPrezzoCliente.Location = New System.Drawing.Point(5, 44)
        Me.opzUltimoPrezzoCliente.Name = "opzUltimoPrezzoCliente"
        Me.opzUltimoPrezzoCliente.Size = New System.Drawing.Size(224, 17)
        Me.opzUltimoPrezzoCliente.TabIndex = 953
        Me.opzUltimoPrezzoCliente.TabStop = True
        Me.opzUltimoPrezzoCliente.Text = "Ultimo prezzo praticato al cliente"
        Me.opzUltimoPrezzoCliente.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label39.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label39.Location = New System.Drawing.Point(5, 128)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(108, 13)
        Me.Label39.TabIndex = 954
        Me.Label39.Text = "Decimali e formati"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label77.Location = New System.Drawing.Point(5, 150)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(96, 13)
        Me.Label77.TabIndex = 955
        Me.Label77.Text = "Decimali prezzi:"
        '
        'cmbNumDecPrezzi
        '
        Me.cmbNumDecPrezzi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbNumDecPrezzi.FormattingEnabled = True
        Me.cmbNumDecPrezzi.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.cmbNumDecPrezzi.Location = New System.Drawing.Point(155, 146)
        Me.cmbNumDecPrezzi.Name = "cmbNumDecPrezzi"
        Me.cmbNumDecPrezzi.Size = New System.Drawing.Size(50, 21)
        Me.cmbNumDecPrezzi.TabIndex = 956
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label79.Location = New System.Drawing.Point(250, 150)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(108, 13)
        Me.Label79.TabIndex = 957
        Me.Label79.Text = "Decimali quantità:"
        '
        'cmbNumDecimaliQta
        '
        Me.cmbNumDecimaliQta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbNumDecimaliQta.FormattingEnabled = True
        Me.cmbNumDecimaliQta.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.cmbNumDecimaliQta.Location = New System.Drawing.Point(400, 146)
        Me.cmbNumDecimaliQta.Name = "cmbNumDecimaliQta"
        Me.cmbNumDecimaliQta.Size = New System.Drawing.Size(50, 21)
        Me.cmbNumDecimaliQta.TabIndex = 958
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label78.Location = New System.Drawing.Point(5, 174)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(156, 13)
        Me.Label78.TabIndex = 959
        Me.Label78.Text = "Decimali totali documento:"
        '
        'cmbNumDecTotDoc
        '
        Me.cmbNumDecTotDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbNumDecTotDoc.FormattingEnabled = True
        Me.cmbNumDecTotDoc.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.cmbNumDecTotDoc.Location = New System.Drawing.Point(155, 170)
        Me.cmbNumDecTotDoc.Name = "cmbNumDecTotDoc"
        Me.cmbNumDecTotDoc.Size = New System.Drawing.Size(50, 21)
        Me.cmbNumDecTotDoc.TabIndex = 960
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label24.Location = New System.Drawing.Point(250, 174)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 13)
        Me.Label24.TabIndex = 961
        Me.Label24.Text = "Decimali sconti:"
        '
        'cmbNumDecimaliSconti
        '
        Me.cmbNumDecimaliSconti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbNumDecimaliSconti.FormattingEnabled = True
        Me.cmbNumDecimaliSconti.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.cmbNumDecimaliSconti.Location = New System.Drawing.Point(400, 170)
        Me.cmbNumDecimaliSconti.Name = "cmbNumDecimaliSconti"
        Me.cmbNumDecimaliSconti.Size = New System.Drawing.Size(50, 21)
        Me.cmbNumDecimaliSconti.TabIndex = 962
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label23.Location = New System.Drawing.Point(5, 198)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(90, 13)
        Me.Label23.TabIndex = 963
        Me.Label23.Text = "Decimali colli:"
        '
        'cmbNumDecimaliColli
        '
        Me.cmbNumDecimaliColli.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbNumDecimaliColli.FormattingEnabled = True
        Me.cmbNumDecimaliColli.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.cmbNumDecimaliColli.Location = New System.Drawing.Point(155, 194)
        Me.cmbNumDecimaliColli.Name = "cmbNumDecimaliColli"
        Me.cmbNumDecimaliColli.Size = New System.Drawing.Size(50, 21)
        Me.cmbNumDecimaliColli.TabIndex = 964
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label54.Location = New System.Drawing.Point(250, 198)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(42, 13)
        Me.Label54.TabIndex = 965
        Me.Label54.Text = "Valuta:"
        '
        'cmbValuta
        '
        Me.cmbValuta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbValuta.FormattingEnabled = True
        Me.cmbValuta.Items.AddRange(New Object() {"€ (Euro)", "$ (Dollaro)", "£ (Sterlina)", "¥ (Yen)", "CHF (Franco Svizzero)"})
        Me.cmbValuta.Location = New System.Drawing.Point(360, 194)
        Me.cmbValuta.Name = "cmbValuta"
        Me.cmbValuta.Size = New System.Drawing.Size(125, 21)
        Me.cmbValuta.TabIndex = 966
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label162.Location = New System.Drawing.Point(5, 222)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(90, 13)
        Me.Label162.TabIndex = 967
        Me.Label162.Text = "Formato prezzo:"
        '
        'txtFormattazPrezzo
        '
        Me.txtFormattazPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFormattazPrezzo.Location = New System.Drawing.Point(110, 218)
        Me.txtFormattazPrezzo.Name = "txtFormattazPrezzo"
        Me.txtFormattazPrezzo.ReadOnly = True
        Me.txtFormattazPrezzo.Size = New System.Drawing.Size(120, 22)
        Me.txtFormattazPrezzo.TabIndex = 968
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label163.Location = New System.Drawing.Point(250, 222)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(90, 13)
        Me.Label163.TabIndex = 969
        Me.Label163.Text = "Formato totali:"
        '
        'txtFormattazTotDoc
        '
        Me.txtFormattazTotDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFormattazTotDoc.Location = New System.Drawing.Point(360, 218)
        Me.txtFormattazTotDoc.Name = "txtFormattazTotDoc"
        Me.txtFormattazTotDoc.ReadOnly = True
        Me.txtFormattazTotDoc.Size = New System.Drawing.Size(120, 22)
        Me.txtFormattazTotDoc.TabIndex = 970
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label125.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label125.Location = New System.Drawing.Point(5, 248)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(42, 13)
        Me.Label125.TabIndex = 971
        Me.Label125.Text = "Opzioni"
        '
        'opzAvvisaQtaInferiore
        '
        Me.opzAvvisaQtaInferiore.AutoSize = True
        Me.opzAvvisaQtaInferiore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAvvisaQtaInferiore.Location = New System.Drawing.Point(5, 266)
        Me.opzAvvisaQtaInferiore.Name = "opzAvvisaQtaInferiore"
        Me.opzAvvisaQtaInferiore.Size = New System.Drawing.Size(254, 17)
        Me.opzAvvisaQtaInferiore.TabIndex = 972
        Me.opzAvvisaQtaInferiore.Text = "Avvisa quantità inferiore alla giacenza"
        Me.opzAvvisaQtaInferiore.UseVisualStyleBackColor = True
        '
        'chkAvvisaQtaInseritainferioreColle
        '
        Me.chkAvvisaQtaInseritainferioreColle.AutoSize = True
        Me.chkAvvisaQtaInseritainferioreColle.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkAvvisaQtaInseritainferioreColle.Location = New System.Drawing.Point(250, 266)
        Me.chkAvvisaQtaInseritainferioreColle.Name = "chkAvvisaQtaInseritainferioreColle"
        Me.chkAvvisaQtaInseritainferioreColle.Size = New System.Drawing.Size(266, 17)
        Me.chkAvvisaQtaInseritainferioreColle.TabIndex = 973
        Me.chkAvvisaQtaInseritainferioreColle.Text = "Avvisa quantità inferiore alla confezione"
        Me.chkAvvisaQtaInseritainferioreColle.UseVisualStyleBackColor = True
        '
        'opzCentriDiCosto
        '
        Me.opzCentriDiCosto.AutoSize = True
        Me.opzCentriDiCosto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCentriDiCosto.Location = New System.Drawing.Point(5, 288)
        Me.opzCentriDiCosto.Name = "opzCentriDiCosto"
        Me.opzCentriDiCosto.Size = New System.Drawing.Size(164, 17)
        Me.opzCentriDiCosto.TabIndex = 974
        Me.opzCentriDiCosto.Text = "Gestione centri di costo"
        Me.opzCentriDiCosto.UseVisualStyleBackColor = True
        '
        'opzEcoContributo
        '
        Me.opzEcoContributo.AutoSize = True
        Me.opzEcoContributo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzEcoContributo.Location = New System.Drawing.Point(250, 288)
        Me.opzEcoContributo.Name = "opzEcoContributo"
        Me.opzEcoContributo.Size = New System.Drawing.Size(158, 17)
        Me.opzEcoContributo.TabIndex = 975
        Me.opzEcoContributo.Text = "Gestione eco-contributo"
        Me.opzEcoContributo.UseVisualStyleBackColor = True
        '
        'opzIvaPerCassa
        '
        Me.opzIvaPerCassa.AutoSize = True
        Me.opzIvaPerCassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzIvaPerCassa.Location = New System.Drawing.Point(5, 310)
        Me.opzIvaPerCassa.Name = "opzIvaPerCassa"
        Me.opzIvaPerCassa.Size = New System.Drawing.Size(98, 17)
        Me.opzIvaPerCassa.TabIndex = 976
        Me.opzIvaPerCassa.Text = "IVA per cassa"
        Me.opzIvaPerCassa.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label57.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label57.Location = New System.Drawing.Point(5, 334)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(132, 13)
        Me.Label57.TabIndex = 977
        Me.Label57.Text = "File PDF dei documenti"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label52.Location = New System.Drawing.Point(5, 356)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(54, 13)
        Me.Label52.TabIndex = 978
        Me.Label52.Text = "Percorso:"
        '
        'txtPercorsoFilePDF
        '
        Me.txtPercorsoFilePDF.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPercorsoFilePDF.Location = New System.Drawing.Point(70, 352)
        Me.txtPercorsoFilePDF.Name = "txtPercorsoFilePDF"
        Me.txtPercorsoFilePDF.Size = New System.Drawing.Size(378, 22)
        Me.txtPercorsoFilePDF.TabIndex = 979
        '
        'btnSalvaPathPDF
        '
        Me.btnSalvaPathPDF.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnSalvaPathPDF.Image = My.Resources.Resources.w10_search_25px
        Me.btnSalvaPathPDF.Location = New System.Drawing.Point(455, 348)
        Me.btnSalvaPathPDF.Name = "btnSalvaPathPDF"
        Me.btnSalvaPathPDF.Size = New System.Drawing.Size(30, 30)
        Me.btnSalvaPathPDF.TabIndex = 980
        Me.btnSalvaPathPDF.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label34.Location = New System.Drawing.Point(70, 374)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(348, 13)
        Me.Label34.TabIndex = 981
        Me.Label34.Text = "Cartella in cui vengono salvati i documenti in formato PDF"
        '
        'panAvvioProgramma
        '
        Me.panAvvioProgramma.BackColor = System.Drawing.SystemColors.Control
        Me.panAvvioProgramma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panAvvioProgramma.Controls.Add(Me.Label59)
        Me.panAvvioProgramma.Controls.Add(Me.opzLogin)
        Me.panAvvioProgramma.Controls.Add(Me.opzAvvisaScadenze)
        Me.panAvvioProgramma.Controls.Add(Me.Label41)
        Me.panAvvioProgramma.Controls.Add(Me.txtNumGGPreavvScad)
        Me.panAvvioProgramma.Controls.Add(Me.lnlPathFileUtente)
        Me.panAvvioProgramma.Location = New System.Drawing.Point(4, 5)
        Me.panAvvioProgramma.Name = "panAvvioProgramma"
        Me.panAvvioProgramma.Size = New System.Drawing.Size(200, 125)
        Me.panAvvioProgramma.TabIndex = 982
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label59.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label59.Location = New System.Drawing.Point(5, 4)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(90, 13)
        Me.Label59.TabIndex = 983
        Me.Label59.Text = "Avvio programma"
        '
        'opzLogin
        '
        Me.opzLogin.AutoSize = True
        Me.opzLogin.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzLogin.Location = New System.Drawing.Point(8, 22)
        Me.opzLogin.Name = "opzLogin"
        Me.opzLogin.Size = New System.Drawing.Size(164, 17)
        Me.opzLogin.TabIndex = 984
        Me.opzLogin.Text = "Richiedi login all'avvio"
        Me.opzLogin.UseVisualStyleBackColor = True
        '
        'opzAvvisaScadenze
        '
        Me.opzAvvisaScadenze.AutoSize = True
        Me.opzAvvisaScadenze.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAvvisaScadenze.Location = New System.Drawing.Point(8, 44)
        Me.opzAvvisaScadenze.Name = "opzAvvisaScadenze"
        Me.opzAvvisaScadenze.Size = New System.Drawing.Size(110, 17)
        Me.opzAvvisaScadenze.TabIndex = 985
        Me.opzAvvisaScadenze.Text = "Avvisa scadenze"
        Me.opzAvvisaScadenze.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label41.Location = New System.Drawing.Point(8, 72)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(120, 13)
        Me.Label41.TabIndex = 986
        Me.Label41.Text = "Giorni di preavviso:"
        '
        'txtNumGGPreavvScad
        '
        Me.txtNumGGPreavvScad.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNumGGPreavvScad.Location = New System.Drawing.Point(130, 68)
        Me.txtNumGGPreavvScad.Name = "txtNumGGPreavvScad"
        Me.txtNumGGPreavvScad.Size = New System.Drawing.Size(50, 22)
        Me.txtNumGGPreavvScad.TabIndex = 987
        '
        'lnlPathFileUtente
        '
        Me.lnlPathFileUtente.AutoSize = True
        Me.lnlPathFileUtente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnlPathFileUtente.Location = New System.Drawing.Point(8, 100)
        Me.lnlPathFileUtente.Name = "lnlPathFileUtente"
        Me.lnlPathFileUtente.Size = New System.Drawing.Size(120, 13)
        Me.lnlPathFileUtente.TabIndex = 988
        Me.lnlPathFileUtente.TabStop = True
        Me.lnlPathFileUtente.Text = "Percorso file utente"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.SystemColors.Control
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label124)
        Me.Panel10.Controls.Add(Me.opzCodFiscaleObbligatorio)
        Me.Panel10.Controls.Add(Me.opzPivaObbligatorio)
        Me.Panel10.Location = New System.Drawing.Point(4, 133)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(200, 65)
        Me.Panel10.TabIndex = 989
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label124.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label124.Location = New System.Drawing.Point(5, 4)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(60, 13)
        Me.Label124.TabIndex = 990
        Me.Label124.Text = "Anagrafica"
        '
        'opzCodFiscaleObbligatorio
        '
        Me.opzCodFiscaleObbligatorio.AutoSize = True
        Me.opzCodFiscaleObbligatorio.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCodFiscaleObbligatorio.Location = New System.Drawing.Point(8, 22)
        Me.opzCodFiscaleObbligatorio.Name = "opzCodFiscaleObbligatorio"
        Me.opzCodFiscaleObbligatorio.Size = New System.Drawing.Size(182, 17)
        Me.opzCodFiscaleObbligatorio.TabIndex = 991
        Me.opzCodFiscaleObbligatorio.Text = "Codice fiscale obbligatorio"
        Me.opzCodFiscaleObbligatorio.UseVisualStyleBackColor = True
        '
        'opzPivaObbligatorio
        '
        Me.opzPivaObbligatorio.AutoSize = True
        Me.opzPivaObbligatorio.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzPivaObbligatorio.Location = New System.Drawing.Point(8, 42)
        Me.opzPivaObbligatorio.Name = "opzPivaObbligatorio"
        Me.opzPivaObbligatorio.Size = New System.Drawing.Size(164, 17)
        Me.opzPivaObbligatorio.TabIndex = 992
        Me.opzPivaObbligatorio.Text = "Partita IVA obbligatoria"
        Me.opzPivaObbligatorio.UseVisualStyleBackColor = True
        '
        'TabPagamentiPredefVb
        '
        Me.TabPagamentiPredefVb.Controls.Add(Me.GroupBox18)
        Me.TabPagamentiPredefVb.Controls.Add(Me.GroupBox1)
        Me.TabPagamentiPredefVb.Controls.Add(Me.GroupBox19)
        Me.TabPagamentiPredefVb.Location = New System.Drawing.Point(4, 22)
        Me.TabPagamentiPredefVb.Name = "TabPagamentiPredefVb"
        Me.TabPagamentiPredefVb.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagamentiPredefVb.Size = New System.Drawing.Size(960, 577)
        Me.TabPagamentiPredefVb.TabIndex = 993
        Me.TabPagamentiPredefVb.Text = "Vendita a banco e finestre"
        Me.TabPagamentiPredefVb.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkMaxDocVendita)
        Me.GroupBox1.Controls.Add(Me.chkMaxDocAcquisti)
        Me.GroupBox1.Controls.Add(Me.chkMaxRicercaArticoli)
        Me.GroupBox1.Controls.Add(Me.chkMaxElencoArticoli)
        Me.GroupBox1.Controls.Add(Me.chkMaxMovimentiArticoli)
        Me.GroupBox1.Controls.Add(Me.chkMaxInventario)
        Me.GroupBox1.Controls.Add(Me.chkMaxArchivioDoc)
        Me.GroupBox1.Controls.Add(Me.chkMaxGestPagamenti)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox1.Location = New System.Drawing.Point(470, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 244)
        Me.GroupBox1.TabIndex = 994
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Apri le finestre ingrandite"
        '
        'chkMaxDocVendita
        '
        Me.chkMaxDocVendita.AutoSize = True
        Me.chkMaxDocVendita.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkMaxDocVendita.Location = New System.Drawing.Point(15, 25)
        Me.chkMaxDocVendita.Name = "chkMaxDocVendita"
        Me.chkMaxDocVendita.Size = New System.Drawing.Size(140, 17)
        Me.chkMaxDocVendita.TabIndex = 995
        Me.chkMaxDocVendita.Text = "Documenti di vendita"
        Me.chkMaxDocVendita.UseVisualStyleBackColor = True
        '
        'chkMaxDocAcquisti
        '
        Me.chkMaxDocAcquisti.AutoSize = True
        Me.chkMaxDocAcquisti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkMaxDocAcquisti.Location = New System.Drawing.Point(15, 49)
        Me.chkMaxDocAcquisti.Name = "chkMaxDocAcquisti"
        Me.chkMaxDocAcquisti.Size = New System.Drawing.Size(146, 17)
        Me.chkMaxDocAcquisti.TabIndex = 996
        Me.chkMaxDocAcquisti.Text = "Documenti di acquisto"
        Me.chkMaxDocAcquisti.UseVisualStyleBackColor = True
        '
        'chkMaxRicercaArticoli
        '
        Me.chkMaxRicercaArticoli.AutoSize = True
        Me.chkMaxRicercaArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkMaxRicercaArticoli.Location = New System.Drawing.Point(15, 73)
        Me.chkMaxRicercaArticoli.Name = "chkMaxRicercaArticoli"
        Me.chkMaxRicercaArticoli.Size = New System.Drawing.Size(116, 17)
        Me.chkMaxRicercaArticoli.TabIndex = 997
        Me.chkMaxRicercaArticoli.Text = "Ricerca articoli"
        Me.chkMaxRicercaArticoli.UseVisualStyleBackColor = True
        '
        'chkMaxElencoArticoli
        '
        Me.chkMaxElencoArticoli.AutoSize = True
        Me.chkMaxElencoArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkMaxElencoArticoli.Location = New System.Drawing.Point(15, 97)
        Me.chkMaxElencoArticoli.Name = "chkMaxElencoArticoli"
        Me.chkMaxElencoArticoli.Size = New System.Drawing.Size(110, 17)
        Me.chkMaxElencoArticoli.TabIndex = 998
        Me.chkMaxElencoArticoli.Text = "Elenco articoli"
        Me.chkMaxElencoArticoli.UseVisualStyleBackColor = True
        '
        'chkMaxMovimentiArticoli
        '
        Me.chkMaxMovimentiArticoli.AutoSize = True
        Me.chkMaxMovimentiArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkMaxMovimentiArticoli.Location = New System.Drawing.Point(15, 121)
        Me.chkMaxMovimentiArticoli.Name = "chkMaxMovimentiArticoli"
        Me.chkMaxMovimentiArticoli.Size = New System.Drawing.Size(128, 17)
        Me.chkMaxMovimentiArticoli.TabIndex = 999
        Me.chkMaxMovimentiArticoli.Text = "Movimenti articoli"
        Me.chkMaxMovimentiArticoli.UseVisualStyleBackColor = True
        '
        'chkMaxInventario
        '
        Me.chkMaxInventario.AutoSize = True
        Me.chkMaxInventario.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkMaxInventario.Location = New System.Drawing.Point(15, 145)
        Me.chkMaxInventario.Name = "chkMaxInventario"
        Me.chkMaxInventario.Size = New System.Drawing.Size(80, 17)
        Me.chkMaxInventario.TabIndex = 1000
        Me.chkMaxInventario.Text = "Inventario"
        Me.chkMaxInventario.UseVisualStyleBackColor = True
        '
        'chkMaxArchivioDoc
        '
        Me.chkMaxArchivioDoc.AutoSize = True
        Me.chkMaxArchivioDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkMaxArchivioDoc.Location = New System.Drawing.Point(15, 169)
        Me.chkMaxArchivioDoc.Name = "chkMaxArchivioDoc"
        Me.chkMaxArchivioDoc.Size = New System.Drawing.Size(128, 17)
        Me.chkMaxArchivioDoc.TabIndex = 1001
        Me.chkMaxArchivioDoc.Text = "Archivio documenti"
        Me.chkMaxArchivioDoc.UseVisualStyleBackColor = True
        '
        'chkMaxGestPagamenti
        '
        Me.chkMaxGestPagamenti.AutoSize = True
        Me.chkMaxGestPagamenti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkMaxGestPagamenti.Location = New System.Drawing.Point(15, 193)
        Me.chkMaxGestPagamenti.Name = "chkMaxGestPagamenti"
        Me.chkMaxGestPagamenti.Size = New System.Drawing.Size(128, 17)
        Me.chkMaxGestPagamenti.TabIndex = 1002
        Me.chkMaxGestPagamenti.Text = "Gestione pagamenti"
        Me.chkMaxGestPagamenti.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.dgTestDoc)
        Me.GroupBox19.Controls.Add(Me.lnkColoreSfondoDoc)
        Me.GroupBox19.Controls.Add(Me.lnkColoreSfondoRighe)
        Me.GroupBox19.Controls.Add(Me.lnk_ColPredefDgDoc)
        Me.GroupBox19.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox19.Location = New System.Drawing.Point(10, 257)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(940, 310)
        Me.GroupBox19.TabIndex = 1003
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Colori della griglia dei documenti"
        '
        'dgTestDoc
        '
        Me.dgTestDoc.AllowUserToAddRows = False
        Me.dgTestDoc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTestDoc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colonna1, Me.colonna2, Me.colonna3})
        Me.dgTestDoc.Location = New System.Drawing.Point(15, 25)
        Me.dgTestDoc.Name = "dgTestDoc"
        Me.dgTestDoc.Size = New System.Drawing.Size(600, 270)
        Me.dgTestDoc.TabIndex = 1004
        '
        'colonna1
        '
        Me.colonna1.HeaderText = "Colonna 1"
        Me.colonna1.Name = "colonna1"
        '
        'colonna2
        '
        Me.colonna2.HeaderText = "Colonna 2"
        Me.colonna2.Name = "colonna2"
        '
        'colonna3
        '
        Me.colonna3.HeaderText = "Colonna 3"
        Me.colonna3.Name = "colonna3"
        '
        'lnkColoreSfondoDoc
        '
        Me.lnkColoreSfondoDoc.AutoSize = True
        Me.lnkColoreSfondoDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkColoreSfondoDoc.Location = New System.Drawing.Point(630, 30)
        Me.lnkColoreSfondoDoc.Name = "lnkColoreSfondoDoc"
        Me.lnkColoreSfondoDoc.Size = New System.Drawing.Size(126, 13)
        Me.lnkColoreSfondoDoc.TabIndex = 1005
        Me.lnkColoreSfondoDoc.TabStop = True
        Me.lnkColoreSfondoDoc.Text = "Colore sfondo griglia"
        '
        'lnkColoreSfondoRighe
        '
        Me.lnkColoreSfondoRighe.AutoSize = True
        Me.lnkColoreSfondoRighe.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkColoreSfondoRighe.Location = New System.Drawing.Point(630, 55)
        Me.lnkColoreSfondoRighe.Name = "lnkColoreSfondoRighe"
        Me.lnkColoreSfondoRighe.Size = New System.Drawing.Size(114, 13)
        Me.lnkColoreSfondoRighe.TabIndex = 1006
        Me.lnkColoreSfondoRighe.TabStop = True
        Me.lnkColoreSfondoRighe.Text = "Colore sfondo righe"
        '
        'lnk_ColPredefDgDoc
        '
        Me.lnk_ColPredefDgDoc.AutoSize = True
        Me.lnk_ColPredefDgDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnk_ColPredefDgDoc.Location = New System.Drawing.Point(630, 80)
        Me.lnk_ColPredefDgDoc.Name = "lnk_ColPredefDgDoc"
        Me.lnk_ColPredefDgDoc.Size = New System.Drawing.Size(174, 13)
        Me.lnk_ColPredefDgDoc.TabIndex = 1007
        Me.lnk_ColPredefDgDoc.TabStop = True
        Me.lnk_ColPredefDgDoc.Text = "Ripristina colori predefiniti"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.lnkCancModPagPredef4)
        Me.GroupBox18.Controls.Add(Me.lnkCancModPagPredef3)
        Me.GroupBox18.Controls.Add(Me.lnkCancModPagPredef2)
        Me.GroupBox18.Controls.Add(Me.lnkCancModPagPredef1)
        Me.GroupBox18.Controls.Add(Me.txtIDModPag4)
        Me.GroupBox18.Controls.Add(Me.txtIDModPag3)
        Me.GroupBox18.Controls.Add(Me.txtIDModPag2)
        Me.GroupBox18.Controls.Add(Me.txtIDModPag1)
        Me.GroupBox18.Controls.Add(Me.txtDescrBtn4ModPagVB)
        Me.GroupBox18.Controls.Add(Me.btnModPagPredef4)
        Me.GroupBox18.Controls.Add(Me.txtDescrBtn3ModPagVB)
        Me.GroupBox18.Controls.Add(Me.Label128)
        Me.GroupBox18.Controls.Add(Me.Label129)
    End Sub

End Class
