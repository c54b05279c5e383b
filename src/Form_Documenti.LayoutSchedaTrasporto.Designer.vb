Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Documenti))
        Me.gruppoSkTrasporto.Controls.Add(Me.lblAvvisoTipoReport)
        Me.gruppoSkTrasporto.Controls.Add(Me.Label91)
        Me.gruppoSkTrasporto.Controls.Add(Me.txtIndirizzoVettore)
        Me.gruppoSkTrasporto.Controls.Add(Me.Label92)
        Me.gruppoSkTrasporto.Controls.Add(Me.Label87)
        Me.gruppoSkTrasporto.Controls.Add(Me.txtTelVettore)
        Me.gruppoSkTrasporto.Controls.Add(Me.txtPivaVettore)
        Me.gruppoSkTrasporto.Controls.Add(Me.txtComuneVettore)
        Me.gruppoSkTrasporto.Controls.Add(Me.txtCapVettore)
        Me.gruppoSkTrasporto.Controls.Add(Me.Label86)
        Me.gruppoSkTrasporto.Controls.Add(Me.txtProvinciaVettore)
        Me.gruppoSkTrasporto.Controls.Add(Me.Label89)
        Me.gruppoSkTrasporto.Controls.Add(Me.Label73)
        Me.gruppoSkTrasporto.Controls.Add(Me.Label72)
        Me.gruppoSkTrasporto.Controls.Add(Me.btnVettore)
        Me.gruppoSkTrasporto.Controls.Add(Me.lnkPulisciCampivettore)
        Me.gruppoSkTrasporto.Controls.Add(Me.panSkTrasporto)
        Me.gruppoSkTrasporto.Controls.Add(Me.txtVettore)
        Me.gruppoSkTrasporto.Controls.Add(Me.Label34)
        Me.gruppoSkTrasporto.Controls.Add(Me.ShapeContainer1)
        Me.gruppoSkTrasporto.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gruppoSkTrasporto.Location = New System.Drawing.Point(6, 124)
        Me.gruppoSkTrasporto.Name = "gruppoSkTrasporto"
        Me.gruppoSkTrasporto.Size = New System.Drawing.Size(1085, 360)
        Me.gruppoSkTrasporto.TabIndex = 1
        Me.gruppoSkTrasporto.TabStop = False
        Me.gruppoSkTrasporto.Text = "Scheda Trasporto"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(418, 60)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(74, 13)
        Me.Label93.TabIndex = 883
        Me.Label93.Text = "Targa Veicolo"
        '
        'txtTargaVeicoloVettore
        '
        Me.txtTargaVeicoloVettore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTargaVeicoloVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTargaVeicoloVettore.Location = New System.Drawing.Point(501, 56)
        Me.txtTargaVeicoloVettore.MaxLength = 20
        Me.txtTargaVeicoloVettore.Name = "txtTargaVeicoloVettore"
        Me.txtTargaVeicoloVettore.Size = New System.Drawing.Size(161, 22)
        Me.txtTargaVeicoloVettore.TabIndex = 8
        '
        'lblAvvisoTipoReport
        '
        Me.lblAvvisoTipoReport.BackColor = System.Drawing.SystemColors.Info
        Me.lblAvvisoTipoReport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvvisoTipoReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvvisoTipoReport.ForeColor = System.Drawing.Color.Maroon
        Me.lblAvvisoTipoReport.Location = New System.Drawing.Point(-3, 325)
        Me.lblAvvisoTipoReport.Name = "lblAvvisoTipoReport"
        Me.lblAvvisoTipoReport.Size = New System.Drawing.Size(965, 32)
        Me.lblAvvisoTipoReport.TabIndex = 881
        Me.lblAvvisoTipoReport.Text = resources.GetString("lblAvvisoTipoReport.Text")
        Me.lblAvvisoTipoReport.Visible = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(124, 60)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(30, 13)
        Me.Label91.TabIndex = 879
        Me.Label91.Text = "P.iva"
        '
        'txtIndirizzoVettore
        '
        Me.txtIndirizzoVettore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtIndirizzoVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndirizzoVettore.Location = New System.Drawing.Point(423, 30)
        Me.txtIndirizzoVettore.Name = "txtIndirizzoVettore"
        Me.txtIndirizzoVettore.Size = New System.Drawing.Size(242, 22)
        Me.txtIndirizzoVettore.TabIndex = 2
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(250, 60)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(51, 13)
        Me.Label92.TabIndex = 878
        Me.Label92.Text = "Telefono"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label87.Location = New System.Drawing.Point(831, 10)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(29, 15)
        Me.Label87.TabIndex = 877
        Me.Label87.Text = "CAP"
        '
        'txtTelVettore
        '
        Me.txtTelVettore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTelVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelVettore.Location = New System.Drawing.Point(305, 56)
        Me.txtTelVettore.Name = "txtTelVettore"
        Me.txtTelVettore.Size = New System.Drawing.Size(110, 22)
        Me.txtTelVettore.TabIndex = 7
        '
        'txtPivaVettore
        '
        Me.txtPivaVettore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPivaVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPivaVettore.Location = New System.Drawing.Point(161, 56)
        Me.txtPivaVettore.Name = "txtPivaVettore"
        Me.txtPivaVettore.Size = New System.Drawing.Size(87, 22)
        Me.txtPivaVettore.TabIndex = 6
        '
        'txtComuneVettore
        '
        Me.txtComuneVettore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtComuneVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComuneVettore.Location = New System.Drawing.Point(666, 30)
        Me.txtComuneVettore.Name = "txtComuneVettore"
        Me.txtComuneVettore.Size = New System.Drawing.Size(162, 22)
        Me.txtComuneVettore.TabIndex = 3
        '
        'txtCapVettore
        '
        Me.txtCapVettore.AcceptsReturn = True
        Me.txtCapVettore.AcceptsTab = True
        Me.txtCapVettore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCapVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapVettore.Location = New System.Drawing.Point(829, 30)
        Me.txtCapVettore.MaxLength = 5
        Me.txtCapVettore.Name = "txtCapVettore"
        Me.txtCapVettore.Size = New System.Drawing.Size(50, 22)
        Me.txtCapVettore.TabIndex = 4
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label86.Location = New System.Drawing.Point(666, 10)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(53, 15)
        Me.Label86.TabIndex = 876
        Me.Label86.Text = "Comune"
        '
        'txtProvinciaVettore
        '
        Me.txtProvinciaVettore.AcceptsReturn = True
        Me.txtProvinciaVettore.AcceptsTab = True
        Me.txtProvinciaVettore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtProvinciaVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvinciaVettore.Location = New System.Drawing.Point(881, 30)
        Me.txtProvinciaVettore.Name = "txtProvinciaVettore"
        Me.txtProvinciaVettore.Size = New System.Drawing.Size(45, 22)
        Me.txtProvinciaVettore.TabIndex = 5
        Me.txtProvinciaVettore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label89.Location = New System.Drawing.Point(881, 10)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(32, 15)
        Me.Label89.TabIndex = 876
        Me.Label89.Text = "Prov"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label73.Location = New System.Drawing.Point(423, 10)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(52, 15)
        Me.Label73.TabIndex = 876
        Me.Label73.Text = "Indirizzo"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label72.Location = New System.Drawing.Point(125, 10)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(142, 15)
        Me.Label72.TabIndex = 876
        Me.Label72.Text = "Rag.Sociale / Nominativo"
        '
        'btnVettore
        '
        Me.btnVettore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVettore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVettore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVettore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVettore.Image = My.Resources.Resources.w10_search_25px
        Me.btnVettore.Location = New System.Drawing.Point(929, 26)
        Me.btnVettore.Name = "btnVettore"
        Me.btnVettore.Size = New System.Drawing.Size(30, 30)
        Me.btnVettore.TabIndex = 818
        Me.btnVettore.TabStop = False
        Me.btnVettore.UseVisualStyleBackColor = False
        '
        'lnkPulisciCampivettore
        '
        Me.lnkPulisciCampivettore.AutoSize = True
        Me.lnkPulisciCampivettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPulisciCampivettore.Location = New System.Drawing.Point(46, 44)
        Me.lnkPulisciCampivettore.Name = "lnkPulisciCampivettore"
        Me.lnkPulisciCampivettore.Size = New System.Drawing.Size(74, 13)
        Me.lnkPulisciCampivettore.TabIndex = 820
        Me.lnkPulisciCampivettore.TabStop = True
        Me.lnkPulisciCampivettore.Text = "Pulisci Campi"
        '
        'panSkTrasporto
        '
        Me.panSkTrasporto.Controls.Add(Me.lnkCaricaDatiLuogoCaRICO)
        Me.panSkTrasporto.Controls.Add(Me.lnkCaricaDatiDestinazioneInLuogoScarico)
        Me.panSkTrasporto.Controls.Add(Me.lnkPuliscacampidatiCompilatore)
        Me.panSkTrasporto.Controls.Add(Me.txtComuneLuogoScarico)
        Me.panSkTrasporto.Controls.Add(Me.txtCapLuogoScarico)
        Me.panSkTrasporto.Controls.Add(Me.txtProvLuogoScarico)
        Me.panSkTrasporto.Controls.Add(Me.Label28)
        Me.panSkTrasporto.Controls.Add(Me.txtIndirizzoLuogoScarico)
        Me.panSkTrasporto.Controls.Add(Me.lnkPulisciCampiProprietarioMerce)
        Me.panSkTrasporto.Controls.Add(Me.lnkPuliscicampicaricatoreMerce)
        Me.panSkTrasporto.Controls.Add(Me.lnkPuliscicampicommittente)
        Me.panSkTrasporto.Controls.Add(Me.Label83)
        Me.panSkTrasporto.Controls.Add(Me.Label85)
        Me.panSkTrasporto.Controls.Add(Me.txtTelProprietario)
        Me.panSkTrasporto.Controls.Add(Me.txtPivaProprietario)
        Me.panSkTrasporto.Controls.Add(Me.Label81)
        Me.panSkTrasporto.Controls.Add(Me.Label82)
        Me.panSkTrasporto.Controls.Add(Me.txtTelCaricatore)
        Me.panSkTrasporto.Controls.Add(Me.txtPivaCaricatore)
        Me.panSkTrasporto.Controls.Add(Me.Label75)
        Me.panSkTrasporto.Controls.Add(Me.Label80)
        Me.panSkTrasporto.Controls.Add(Me.txtTelCommittente)
        Me.panSkTrasporto.Controls.Add(Me.txtPivaCommittente)
        Me.panSkTrasporto.Controls.Add(Me.lnkcaricaDatiDestinatarioInProprietario)
        Me.panSkTrasporto.Controls.Add(Me.lnkcaricaDatiIntestatarioInCaricatore)
        Me.panSkTrasporto.Controls.Add(Me.lnkcaricaDatiIntestatarioInCommittente)
        Me.panSkTrasporto.Controls.Add(Me.txtIndirizzoLuogoCarico)
        Me.panSkTrasporto.Controls.Add(Me.txtComuneLuogoCarico)
        Me.panSkTrasporto.Controls.Add(Me.txtCapLuogoCarico)
        Me.panSkTrasporto.Controls.Add(Me.txtProvLuogoCarico)
        Me.panSkTrasporto.Controls.Add(Me.txtNominativoCompilatore)
        Me.panSkTrasporto.Controls.Add(Me.txtIndirizzoProprietario)
        Me.panSkTrasporto.Controls.Add(Me.txtComuneProprietario)
        Me.panSkTrasporto.Controls.Add(Me.btnProprietario)
        Me.panSkTrasporto.Controls.Add(Me.txtCapProprietario)
        Me.panSkTrasporto.Controls.Add(Me.txtRagSocProprietario)
        Me.panSkTrasporto.Controls.Add(Me.txtProvProprietario)
        Me.panSkTrasporto.Controls.Add(Me.Label90)
        Me.panSkTrasporto.Controls.Add(Me.txtIndirizzoCaricatore)
        Me.panSkTrasporto.Controls.Add(Me.txtComuneCaricatore)
        Me.panSkTrasporto.Controls.Add(Me.btnCaricatore)
        Me.panSkTrasporto.Controls.Add(Me.txtCapCaricatore)
        Me.panSkTrasporto.Controls.Add(Me.txtRagSocCaricatore)
        Me.panSkTrasporto.Controls.Add(Me.txtProvCaricatore)
        Me.panSkTrasporto.Controls.Add(Me.Label84)
        Me.panSkTrasporto.Controls.Add(Me.txtIndirizzoCommittente)
        Me.panSkTrasporto.Controls.Add(Me.txtCOmuneCommittente)
        Me.panSkTrasporto.Controls.Add(Me.btnCommittente)
        Me.panSkTrasporto.Controls.Add(Me.txtCapCommittente)
        Me.panSkTrasporto.Controls.Add(Me.txtRagSocCommittente)
        Me.panSkTrasporto.Controls.Add(Me.txtProvCommittente)
        Me.panSkTrasporto.Controls.Add(Me.Label59)
        Me.panSkTrasporto.Controls.Add(Me.Label35)
        Me.panSkTrasporto.Location = New System.Drawing.Point(4, 80)
        Me.panSkTrasporto.Name = "panSkTrasporto"
        Me.panSkTrasporto.Size = New System.Drawing.Size(1037, 245)
        Me.panSkTrasporto.TabIndex = 816
        Me.panSkTrasporto.Visible = False
        '
        'lnkCaricaDatiLuogoCaRICO
        '
        Me.lnkCaricaDatiLuogoCaRICO.AutoSize = True
        Me.lnkCaricaDatiLuogoCaRICO.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCaricaDatiLuogoCaRICO.Location = New System.Drawing.Point(424, 163)
        Me.lnkCaricaDatiLuogoCaRICO.Name = "lnkCaricaDatiLuogoCaRICO"
        Me.lnkCaricaDatiLuogoCaRICO.Size = New System.Drawing.Size(124, 13)
        Me.lnkCaricaDatiLuogoCaRICO.TabIndex = 876
        Me.lnkCaricaDatiLuogoCaRICO.TabStop = True
        Me.lnkCaricaDatiLuogoCaRICO.Text = "Carica Dati Intestatario"
        '
        'lnkCaricaDatiDestinazioneInLuogoScarico
        '
        Me.lnkCaricaDatiDestinazioneInLuogoScarico.AutoSize = True
        Me.lnkCaricaDatiDestinazioneInLuogoScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCaricaDatiDestinazioneInLuogoScarico.Location = New System.Drawing.Point(286, 226)
        Me.lnkCaricaDatiDestinazioneInLuogoScarico.Name = "lnkCaricaDatiDestinazioneInLuogoScarico"
        Me.lnkCaricaDatiDestinazioneInLuogoScarico.Size = New System.Drawing.Size(132, 13)
        Me.lnkCaricaDatiDestinazioneInLuogoScarico.TabIndex = 875
        Me.lnkCaricaDatiDestinazioneInLuogoScarico.TabStop = True
        Me.lnkCaricaDatiDestinazioneInLuogoScarico.Text = "Carica Dati Destinazione"
        '
        'lnkPuliscacampidatiCompilatore
        '
        Me.lnkPuliscacampidatiCompilatore.AutoSize = True
        Me.lnkPuliscacampidatiCompilatore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPuliscacampidatiCompilatore.Location = New System.Drawing.Point(47, 199)
        Me.lnkPuliscacampidatiCompilatore.Name = "lnkPuliscacampidatiCompilatore"
        Me.lnkPuliscacampidatiCompilatore.Size = New System.Drawing.Size(74, 13)
        Me.lnkPuliscacampidatiCompilatore.TabIndex = 874
        Me.lnkPuliscacampidatiCompilatore.TabStop = True
        Me.lnkPuliscacampidatiCompilatore.Text = "Pulisci Campi"
        '
        'txtComuneLuogoScarico
        '
        Me.txtComuneLuogoScarico.BackColor = System.Drawing.Color.AliceBlue
        Me.txtComuneLuogoScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComuneLuogoScarico.Location = New System.Drawing.Point(663, 218)
        Me.txtComuneLuogoScarico.Name = "txtComuneLuogoScarico"
        Me.txtComuneLuogoScarico.Size = New System.Drawing.Size(162, 22)
        Me.txtComuneLuogoScarico.TabIndex = 35
        '
        'txtCapLuogoScarico
        '
        Me.txtCapLuogoScarico.AcceptsReturn = True
        Me.txtCapLuogoScarico.AcceptsTab = True
        Me.txtCapLuogoScarico.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCapLuogoScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapLuogoScarico.Location = New System.Drawing.Point(826, 218)
        Me.txtCapLuogoScarico.MaxLength = 5
        Me.txtCapLuogoScarico.Name = "txtCapLuogoScarico"
        Me.txtCapLuogoScarico.Size = New System.Drawing.Size(50, 22)
        Me.txtCapLuogoScarico.TabIndex = 36
        '
        'txtProvLuogoScarico
        '
        Me.txtProvLuogoScarico.AcceptsReturn = True
        Me.txtProvLuogoScarico.AcceptsTab = True
        Me.txtProvLuogoScarico.BackColor = System.Drawing.Color.AliceBlue
        Me.txtProvLuogoScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvLuogoScarico.Location = New System.Drawing.Point(878, 218)
        Me.txtProvLuogoScarico.Name = "txtProvLuogoScarico"
        Me.txtProvLuogoScarico.Size = New System.Drawing.Size(45, 22)
        Me.txtProvLuogoScarico.TabIndex = 37
        Me.txtProvLuogoScarico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(320, 212)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(94, 13)
        Me.Label28.TabIndex = 863
        Me.Label28.Text = "Luogo di scarico:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIndirizzoLuogoScarico
        '
        Me.txtIndirizzoLuogoScarico.BackColor = System.Drawing.Color.AliceBlue
        Me.txtIndirizzoLuogoScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndirizzoLuogoScarico.Location = New System.Drawing.Point(420, 218)
        Me.txtIndirizzoLuogoScarico.Name = "txtIndirizzoLuogoScarico"
        Me.txtIndirizzoLuogoScarico.Size = New System.Drawing.Size(242, 22)
        Me.txtIndirizzoLuogoScarico.TabIndex = 34
        Me.txtIndirizzoLuogoScarico.Text = "Presso destinazione documento"
        '
        'lnkPulisciCampiProprietarioMerce
        '
        Me.lnkPulisciCampiProprietarioMerce.AutoSize = True
        Me.lnkPulisciCampiProprietarioMerce.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPulisciCampiProprietarioMerce.Location = New System.Drawing.Point(50, 146)
        Me.lnkPulisciCampiProprietarioMerce.Name = "lnkPulisciCampiProprietarioMerce"
        Me.lnkPulisciCampiProprietarioMerce.Size = New System.Drawing.Size(74, 13)
        Me.lnkPulisciCampiProprietarioMerce.TabIndex = 861
        Me.lnkPulisciCampiProprietarioMerce.TabStop = True
        Me.lnkPulisciCampiProprietarioMerce.Text = "Pulisci Campi"
        '
        'lnkPuliscicampicaricatoreMerce
        '
        Me.lnkPuliscicampicaricatoreMerce.AutoSize = True
        Me.lnkPuliscicampicaricatoreMerce.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPuliscicampicaricatoreMerce.Location = New System.Drawing.Point(47, 90)
        Me.lnkPuliscicampicaricatoreMerce.Name = "lnkPuliscicampicaricatoreMerce"
        Me.lnkPuliscicampicaricatoreMerce.Size = New System.Drawing.Size(74, 13)
        Me.lnkPuliscicampicaricatoreMerce.TabIndex = 860
        Me.lnkPuliscicampicaricatoreMerce.TabStop = True
        Me.lnkPuliscicampicaricatoreMerce.Text = "Pulisci Campi"
        '
        'lnkPuliscicampicommittente
        '
        Me.lnkPuliscicampicommittente.AutoSize = True
        Me.lnkPuliscicampicommittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPuliscicampicommittente.Location = New System.Drawing.Point(50, 36)
        Me.lnkPuliscicampicommittente.Name = "lnkPuliscicampicommittente"
        Me.lnkPuliscicampicommittente.Size = New System.Drawing.Size(74, 13)
        Me.lnkPuliscicampicommittente.TabIndex = 859
        Me.lnkPuliscicampicommittente.TabStop = True
        Me.lnkPuliscicampicommittente.Text = "Pulisci Campi"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(127, 144)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(30, 13)
        Me.Label83.TabIndex = 858
        Me.Label83.Text = "P.iva"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(253, 144)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(51, 13)
        Me.Label85.TabIndex = 857
        Me.Label85.Text = "Telefono"
        '
        'txtTelProprietario
        '
        Me.txtTelProprietario.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTelProprietario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelProprietario.Location = New System.Drawing.Point(308, 140)
        Me.txtTelProprietario.Name = "txtTelProprietario"
        Me.txtTelProprietario.Size = New System.Drawing.Size(110, 22)
        Me.txtTelProprietario.TabIndex = 28
        '
        'txtPivaProprietario
        '
        Me.txtPivaProprietario.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPivaProprietario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPivaProprietario.Location = New System.Drawing.Point(164, 140)
        Me.txtPivaProprietario.Name = "txtPivaProprietario"
        Me.txtPivaProprietario.Size = New System.Drawing.Size(87, 22)
        Me.txtPivaProprietario.TabIndex = 27
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(127, 88)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(30, 13)
        Me.Label81.TabIndex = 854
        Me.Label81.Text = "P.iva"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(253, 88)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(51, 13)
        Me.Label82.TabIndex = 853
        Me.Label82.Text = "Telefono"
        '
        'txtTelCaricatore
        '
        Me.txtTelCaricatore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTelCaricatore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelCaricatore.Location = New System.Drawing.Point(308, 84)
        Me.txtTelCaricatore.Name = "txtTelCaricatore"
        Me.txtTelCaricatore.Size = New System.Drawing.Size(110, 22)
        Me.txtTelCaricatore.TabIndex = 21
        '
        'txtPivaCaricatore
        '
        Me.txtPivaCaricatore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPivaCaricatore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPivaCaricatore.Location = New System.Drawing.Point(164, 84)
        Me.txtPivaCaricatore.Name = "txtPivaCaricatore"
        Me.txtPivaCaricatore.Size = New System.Drawing.Size(87, 22)
        Me.txtPivaCaricatore.TabIndex = 20
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(127, 34)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(30, 13)
        Me.Label75.TabIndex = 850
        Me.Label75.Text = "P.iva"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(253, 34)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(51, 13)
        Me.Label80.TabIndex = 849
        Me.Label80.Text = "Telefono"
        '
        'txtTelCommittente
        '
        Me.txtTelCommittente.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTelCommittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelCommittente.Location = New System.Drawing.Point(308, 30)
        Me.txtTelCommittente.Name = "txtTelCommittente"
        Me.txtTelCommittente.Size = New System.Drawing.Size(110, 22)
        Me.txtTelCommittente.TabIndex = 14
        '
        'txtPivaCommittente
        '
        Me.txtPivaCommittente.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPivaCommittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPivaCommittente.Location = New System.Drawing.Point(164, 30)
        Me.txtPivaCommittente.Name = "txtPivaCommittente"
        Me.txtPivaCommittente.Size = New System.Drawing.Size(87, 22)
        Me.txtPivaCommittente.TabIndex = 13
        '
        'lnkcaricaDatiDestinatarioInProprietario
        '
        Me.lnkcaricaDatiDestinatarioInProprietario.AutoSize = True
        Me.lnkcaricaDatiDestinatarioInProprietario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkcaricaDatiDestinatarioInProprietario.Location = New System.Drawing.Point(3, 131)
        Me.lnkcaricaDatiDestinatarioInProprietario.Name = "lnkcaricaDatiDestinatarioInProprietario"
        Me.lnkcaricaDatiDestinatarioInProprietario.Size = New System.Drawing.Size(128, 13)
        Me.lnkcaricaDatiDestinatarioInProprietario.TabIndex = 846
        Me.lnkcaricaDatiDestinatarioInProprietario.TabStop = True
        Me.lnkcaricaDatiDestinatarioInProprietario.Text = "Carica Dati Destinatario"
        '
        'lnkcaricaDatiIntestatarioInCaricatore
        '
        Me.lnkcaricaDatiIntestatarioInCaricatore.AutoSize = True
        Me.lnkcaricaDatiIntestatarioInCaricatore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkcaricaDatiIntestatarioInCaricatore.Location = New System.Drawing.Point(3, 75)
        Me.lnkcaricaDatiIntestatarioInCaricatore.Name = "lnkcaricaDatiIntestatarioInCaricatore"
        Me.lnkcaricaDatiIntestatarioInCaricatore.Size = New System.Drawing.Size(124, 13)
        Me.lnkcaricaDatiIntestatarioInCaricatore.TabIndex = 845
        Me.lnkcaricaDatiIntestatarioInCaricatore.TabStop = True
        Me.lnkcaricaDatiIntestatarioInCaricatore.Text = "Carica Dati Intestatario"
        '
        'lnkcaricaDatiIntestatarioInCommittente
        '
        Me.lnkcaricaDatiIntestatarioInCommittente.AutoSize = True
        Me.lnkcaricaDatiIntestatarioInCommittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkcaricaDatiIntestatarioInCommittente.Location = New System.Drawing.Point(5, 21)
        Me.lnkcaricaDatiIntestatarioInCommittente.Name = "lnkcaricaDatiIntestatarioInCommittente"
        Me.lnkcaricaDatiIntestatarioInCommittente.Size = New System.Drawing.Size(124, 13)
        Me.lnkcaricaDatiIntestatarioInCommittente.TabIndex = 844
        Me.lnkcaricaDatiIntestatarioInCommittente.TabStop = True
        Me.lnkcaricaDatiIntestatarioInCommittente.Text = "Carica Dati Intestatario"
        '
        'txtIndirizzoLuogoCarico
        '
        Me.txtIndirizzoLuogoCarico.BackColor = System.Drawing.Color.AliceBlue
        Me.txtIndirizzoLuogoCarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndirizzoLuogoCarico.Location = New System.Drawing.Point(420, 179)
        Me.txtIndirizzoLuogoCarico.Name = "txtIndirizzoLuogoCarico"
        Me.txtIndirizzoLuogoCarico.Size = New System.Drawing.Size(242, 22)
        Me.txtIndirizzoLuogoCarico.TabIndex = 30
        Me.txtIndirizzoLuogoCarico.Text = "Presso intestatario documento"
        '
        'txtComuneLuogoCarico
        '
        Me.txtComuneLuogoCarico.BackColor = System.Drawing.Color.AliceBlue
        Me.txtComuneLuogoCarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComuneLuogoCarico.Location = New System.Drawing.Point(663, 179)
        Me.txtComuneLuogoCarico.Name = "txtComuneLuogoCarico"
        Me.txtComuneLuogoCarico.Size = New System.Drawing.Size(162, 22)
        Me.txtComuneLuogoCarico.TabIndex = 31
        '
        'txtCapLuogoCarico
        '
        Me.txtCapLuogoCarico.AcceptsReturn = True
        Me.txtCapLuogoCarico.AcceptsTab = True
        Me.txtCapLuogoCarico.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCapLuogoCarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapLuogoCarico.Location = New System.Drawing.Point(826, 179)
        Me.txtCapLuogoCarico.MaxLength = 5
        Me.txtCapLuogoCarico.Name = "txtCapLuogoCarico"
        Me.txtCapLuogoCarico.Size = New System.Drawing.Size(50, 22)
        Me.txtCapLuogoCarico.TabIndex = 32
        '
        'txtProvLuogoCarico
        '
        Me.txtProvLuogoCarico.AcceptsReturn = True
        Me.txtProvLuogoCarico.AcceptsTab = True
        Me.txtProvLuogoCarico.BackColor = System.Drawing.Color.AliceBlue
        Me.txtProvLuogoCarico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvLuogoCarico.Location = New System.Drawing.Point(878, 179)
        Me.txtProvLuogoCarico.Name = "txtProvLuogoCarico"
        Me.txtProvLuogoCarico.Size = New System.Drawing.Size(45, 22)
        Me.txtProvLuogoCarico.TabIndex = 33
        Me.txtProvLuogoCarico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNominativoCompilatore
        '
        Me.txtNominativoCompilatore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtNominativoCompilatore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNominativoCompilatore.Location = New System.Drawing.Point(124, 179)
        Me.txtNominativoCompilatore.Name = "txtNominativoCompilatore"
        Me.txtNominativoCompilatore.Size = New System.Drawing.Size(294, 22)
        Me.txtNominativoCompilatore.TabIndex = 29
        '
        'txtIndirizzoProprietario
        '
        Me.txtIndirizzoProprietario.BackColor = System.Drawing.Color.AliceBlue
        Me.txtIndirizzoProprietario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndirizzoProprietario.Location = New System.Drawing.Point(420, 114)
        Me.txtIndirizzoProprietario.Name = "txtIndirizzoProprietario"
        Me.txtIndirizzoProprietario.Size = New System.Drawing.Size(242, 22)
        Me.txtIndirizzoProprietario.TabIndex = 23
        '
        'txtComuneProprietario
        '
        Me.txtComuneProprietario.BackColor = System.Drawing.Color.AliceBlue
        Me.txtComuneProprietario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComuneProprietario.Location = New System.Drawing.Point(663, 114)
        Me.txtComuneProprietario.Name = "txtComuneProprietario"
        Me.txtComuneProprietario.Size = New System.Drawing.Size(162, 22)
        Me.txtComuneProprietario.TabIndex = 24
        '
        'btnProprietario
        '
        Me.btnProprietario.BackColor = System.Drawing.Color.GhostWhite
        Me.btnProprietario.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnProprietario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnProprietario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProprietario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProprietario.Image = My.Resources.Resources.w10_search_25px
        Me.btnProprietario.Location = New System.Drawing.Point(926, 110)
        Me.btnProprietario.Name = "btnProprietario"
        Me.btnProprietario.Size = New System.Drawing.Size(30, 30)
        Me.btnProprietario.TabIndex = 843
        Me.btnProprietario.TabStop = False
        Me.btnProprietario.UseVisualStyleBackColor = False
        '
        'txtCapProprietario
        '
        Me.txtCapProprietario.AcceptsReturn = True
        Me.txtCapProprietario.AcceptsTab = True
        Me.txtCapProprietario.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCapProprietario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapProprietario.Location = New System.Drawing.Point(826, 114)
        Me.txtCapProprietario.MaxLength = 5
        Me.txtCapProprietario.Name = "txtCapProprietario"
        Me.txtCapProprietario.Size = New System.Drawing.Size(50, 22)
        Me.txtCapProprietario.TabIndex = 25
        '
        'txtRagSocProprietario
        '
        Me.txtRagSocProprietario.BackColor = System.Drawing.Color.AliceBlue
        Me.txtRagSocProprietario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRagSocProprietario.Location = New System.Drawing.Point(125, 114)
        Me.txtRagSocProprietario.Name = "txtRagSocProprietario"
        Me.txtRagSocProprietario.Size = New System.Drawing.Size(293, 22)
        Me.txtRagSocProprietario.TabIndex = 22
        Me.txtRagSocProprietario.Text = "Come destinatario documento"
        '
        'txtProvProprietario
        '
        Me.txtProvProprietario.AcceptsReturn = True
        Me.txtProvProprietario.AcceptsTab = True
        Me.txtProvProprietario.BackColor = System.Drawing.Color.AliceBlue
        Me.txtProvProprietario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvProprietario.Location = New System.Drawing.Point(878, 114)
        Me.txtProvProprietario.Name = "txtProvProprietario"
        Me.txtProvProprietario.Size = New System.Drawing.Size(45, 22)
        Me.txtProvProprietario.TabIndex = 26
        Me.txtProvProprietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(23, 116)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(105, 13)
        Me.Label90.TabIndex = 842
        Me.Label90.Text = "Proprietario Merce:"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIndirizzoCaricatore
        '
        Me.txtIndirizzoCaricatore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtIndirizzoCaricatore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndirizzoCaricatore.Location = New System.Drawing.Point(420, 59)
        Me.txtIndirizzoCaricatore.Name = "txtIndirizzoCaricatore"
        Me.txtIndirizzoCaricatore.Size = New System.Drawing.Size(242, 22)
        Me.txtIndirizzoCaricatore.TabIndex = 16
        '
        'txtComuneCaricatore
        '
        Me.txtComuneCaricatore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtComuneCaricatore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComuneCaricatore.Location = New System.Drawing.Point(663, 59)
        Me.txtComuneCaricatore.Name = "txtComuneCaricatore"
        Me.txtComuneCaricatore.Size = New System.Drawing.Size(162, 22)
        Me.txtComuneCaricatore.TabIndex = 17
        '
        'btnCaricatore
        '
        Me.btnCaricatore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCaricatore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCaricatore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCaricatore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCaricatore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCaricatore.Image = My.Resources.Resources.w10_search_25px
        Me.btnCaricatore.Location = New System.Drawing.Point(926, 57)
        Me.btnCaricatore.Name = "btnCaricatore"
        Me.btnCaricatore.Size = New System.Drawing.Size(30, 30)
        Me.btnCaricatore.TabIndex = 841
        Me.btnCaricatore.TabStop = False
        Me.btnCaricatore.UseVisualStyleBackColor = False
        '
        'txtCapCaricatore
        '
        Me.txtCapCaricatore.AcceptsReturn = True
        Me.txtCapCaricatore.AcceptsTab = True
        Me.txtCapCaricatore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCapCaricatore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapCaricatore.Location = New System.Drawing.Point(826, 59)
        Me.txtCapCaricatore.MaxLength = 5
        Me.txtCapCaricatore.Name = "txtCapCaricatore"
        Me.txtCapCaricatore.Size = New System.Drawing.Size(50, 22)
        Me.txtCapCaricatore.TabIndex = 18
        '
        'txtRagSocCaricatore
        '
        Me.txtRagSocCaricatore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtRagSocCaricatore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRagSocCaricatore.Location = New System.Drawing.Point(125, 59)
        Me.txtRagSocCaricatore.Name = "txtRagSocCaricatore"
        Me.txtRagSocCaricatore.Size = New System.Drawing.Size(293, 22)
        Me.txtRagSocCaricatore.TabIndex = 15
        Me.txtRagSocCaricatore.Text = "Come intestatario documento"
        '
        'txtProvCaricatore
        '
        Me.txtProvCaricatore.AcceptsReturn = True
        Me.txtProvCaricatore.AcceptsTab = True
        Me.txtProvCaricatore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtProvCaricatore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvCaricatore.Location = New System.Drawing.Point(879, 59)
        Me.txtProvCaricatore.Name = "txtProvCaricatore"
        Me.txtProvCaricatore.Size = New System.Drawing.Size(45, 22)
        Me.txtProvCaricatore.TabIndex = 19
        Me.txtProvCaricatore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(62, 62)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(62, 13)
        Me.Label84.TabIndex = 840
        Me.Label84.Text = "Caricatore:"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIndirizzoCommittente
        '
        Me.txtIndirizzoCommittente.BackColor = System.Drawing.Color.AliceBlue
        Me.txtIndirizzoCommittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndirizzoCommittente.Location = New System.Drawing.Point(420, 5)
        Me.txtIndirizzoCommittente.Name = "txtIndirizzoCommittente"
        Me.txtIndirizzoCommittente.Size = New System.Drawing.Size(242, 22)
        Me.txtIndirizzoCommittente.TabIndex = 9
        '
        'txtCOmuneCommittente
        '
        Me.txtCOmuneCommittente.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCOmuneCommittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOmuneCommittente.Location = New System.Drawing.Point(663, 5)
        Me.txtCOmuneCommittente.Name = "txtCOmuneCommittente"
        Me.txtCOmuneCommittente.Size = New System.Drawing.Size(162, 22)
        Me.txtCOmuneCommittente.TabIndex = 10
        '
        'btnCommittente
        '
        Me.btnCommittente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCommittente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCommittente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCommittente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCommittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCommittente.Image = My.Resources.Resources.w10_search_25px
        Me.btnCommittente.Location = New System.Drawing.Point(926, 1)
        Me.btnCommittente.Name = "btnCommittente"
        Me.btnCommittente.Size = New System.Drawing.Size(30, 30)
        Me.btnCommittente.TabIndex = 839
        Me.btnCommittente.TabStop = False
        Me.btnCommittente.UseVisualStyleBackColor = False
        '
        'txtCapCommittente
        '
        Me.txtCapCommittente.AcceptsReturn = True
        Me.txtCapCommittente.AcceptsTab = True
        Me.txtCapCommittente.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCapCommittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapCommittente.Location = New System.Drawing.Point(826, 5)
        Me.txtCapCommittente.MaxLength = 5
        Me.txtCapCommittente.Name = "txtCapCommittente"
        Me.txtCapCommittente.Size = New System.Drawing.Size(50, 22)
        Me.txtCapCommittente.TabIndex = 11
        '
        'txtRagSocCommittente
        '
        Me.txtRagSocCommittente.BackColor = System.Drawing.Color.AliceBlue
        Me.txtRagSocCommittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRagSocCommittente.Location = New System.Drawing.Point(125, 5)
        Me.txtRagSocCommittente.Name = "txtRagSocCommittente"
        Me.txtRagSocCommittente.Size = New System.Drawing.Size(293, 22)
        Me.txtRagSocCommittente.TabIndex = 8
        Me.txtRagSocCommittente.Text = "Come intestatario documento"
        '
        'txtProvCommittente
        '
        Me.txtProvCommittente.AcceptsReturn = True
        Me.txtProvCommittente.AcceptsTab = True
        Me.txtProvCommittente.BackColor = System.Drawing.Color.AliceBlue
        Me.txtProvCommittente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvCommittente.Location = New System.Drawing.Point(878, 5)
        Me.txtProvCommittente.Name = "txtProvCommittente"
        Me.txtProvCommittente.Size = New System.Drawing.Size(45, 22)
        Me.txtProvCommittente.TabIndex = 12
        Me.txtProvCommittente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(3, 171)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(123, 26)
        Me.Label59.TabIndex = 838
        Me.Label59.Text = "Dati del Compilatore / " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          Luogo di carico:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(47, 6)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(76, 13)
        Me.Label35.TabIndex = 837
        Me.Label35.Text = "Committente:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtVettore
        '
        Me.txtVettore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVettore.Location = New System.Drawing.Point(125, 30)
        Me.txtVettore.Name = "txtVettore"
        Me.txtVettore.Size = New System.Drawing.Size(293, 22)
        Me.txtVettore.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(73, 30)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(46, 14)
        Me.Label34.TabIndex = 819
        Me.Label34.Text = "Vettore:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 21)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1079, 336)
        Me.ShapeContainer1.TabIndex = 880
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 27
        Me.LineShape1.X2 = 920
        Me.LineShape1.Y1 = 7
        Me.LineShape1.Y2 = 7
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox10.Controls.Add(Me.cmbCausale)
        Me.GroupBox10.Controls.Add(Me.opzCalcolaColliAut)
        Me.GroupBox10.Controls.Add(Me.btnCalcolaNColli)
        Me.GroupBox10.Controls.Add(Me.btnCalcolaPeso)
        Me.GroupBox10.Controls.Add(Me.opzStampaSchedaTrasporto)
        Me.GroupBox10.Controls.Add(Me.btnOraAttuale)
        Me.GroupBox10.Controls.Add(Me.Label14)
        Me.GroupBox10.Controls.Add(Me.Label46)
        Me.GroupBox10.Controls.Add(Me.txtOraTrasporto)
        Me.GroupBox10.Controls.Add(Me.btnAMezzo)
        Me.GroupBox10.Controls.Add(Me.btnCausale)
        Me.GroupBox10.Controls.Add(Me.cmbAMezzo)
        Me.GroupBox10.Controls.Add(Me.Label24)
        Me.GroupBox10.Controls.Add(Me.btnAspetto)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.Controls.Add(Me.dteInizioTrasporto)
        Me.GroupBox10.Controls.Add(Me.cmbAspetto)
        Me.GroupBox10.Controls.Add(Me.cmbPorto)
        Me.GroupBox10.Controls.Add(Me.Label30)
        Me.GroupBox10.Controls.Add(Me.btnPorto)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.txtPeso)
        Me.GroupBox10.Controls.Add(Me.Label31)
        Me.GroupBox10.Controls.Add(Me.txtNumColli)
        Me.GroupBox10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 5)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1085, 115)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Informazioni Spedizione"
        '
        'cmbCausale
        '
        Me.cmbCausale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCausale.FormattingEnabled = True
        Me.cmbCausale.Location = New System.Drawing.Point(304, 42)
        Me.cmbCausale.Name = "cmbCausale"
        Me.cmbCausale.Size = New System.Drawing.Size(213, 21)
        Me.cmbCausale.TabIndex = 824
        '
        'opzCalcolaColliAut
        '
        Me.opzCalcolaColliAut.AutoSize = True
        Me.opzCalcolaColliAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCalcolaColliAut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCalcolaColliAut.Location = New System.Drawing.Point(779, 73)
        Me.opzCalcolaColliAut.Name = "opzCalcolaColliAut"
        Me.opzCalcolaColliAut.Size = New System.Drawing.Size(166, 17)
        Me.opzCalcolaColliAut.TabIndex = 823
        Me.opzCalcolaColliAut.Text = "Calcola colli automaticamente"
        Me.opzCalcolaColliAut.UseVisualStyleBackColor = True
        '
        'btnCalcolaNColli
        '
        Me.btnCalcolaNColli.AutoSize = True
        Me.btnCalcolaNColli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalcolaNColli.Location = New System.Drawing.Point(625, 69)
        Me.btnCalcolaNColli.Name = "btnCalcolaNColli"
        Me.btnCalcolaNColli.Size = New System.Drawing.Size(42, 13)
        Me.btnCalcolaNColli.TabIndex = 822
        Me.btnCalcolaNColli.TabStop = True
        Me.btnCalcolaNColli.Text = "Calcola"
        Me.btnCalcolaNColli.Visible = False
        '
        'btnCalcolaPeso
        '
        Me.btnCalcolaPeso.AutoSize = True
        Me.btnCalcolaPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalcolaPeso.Location = New System.Drawing.Point(731, 69)
        Me.btnCalcolaPeso.Name = "btnCalcolaPeso"
        Me.btnCalcolaPeso.Size = New System.Drawing.Size(42, 13)
        Me.btnCalcolaPeso.TabIndex = 821
        Me.btnCalcolaPeso.TabStop = True
        Me.btnCalcolaPeso.Text = "Calcola"
        '
        'opzStampaSchedaTrasporto
        '
        Me.opzStampaSchedaTrasporto.AutoSize = True
        Me.opzStampaSchedaTrasporto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaSchedaTrasporto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzStampaSchedaTrasporto.Location = New System.Drawing.Point(779, 91)
        Me.opzStampaSchedaTrasporto.Name = "opzStampaSchedaTrasporto"
        Me.opzStampaSchedaTrasporto.Size = New System.Drawing.Size(182, 17)
        Me.opzStampaSchedaTrasporto.TabIndex = 817
        Me.opzStampaSchedaTrasporto.Text = "Abilita e stampa scheda trasporto"
        Me.opzStampaSchedaTrasporto.UseVisualStyleBackColor = True
        '
        'btnOraAttuale
        '
        Me.btnOraAttuale.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOraAttuale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOraAttuale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOraAttuale.Image = My.Resources.Resources.w10_clock_settings_25px
        Me.btnOraAttuale.Location = New System.Drawing.Point(839, 39)
        Me.btnOraAttuale.Name = "btnOraAttuale"
        Me.btnOraAttuale.Size = New System.Drawing.Size(30, 30)
        Me.btnOraAttuale.TabIndex = 509
        Me.btnOraAttuale.TabStop = False
        Me.btnOraAttuale.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(19, 65)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 13)
        Me.Label14.TabIndex = 508
        Me.Label14.Text = "Porto"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(754, 28)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(26, 13)
        Me.Label46.TabIndex = 501
        Me.Label46.Text = "Ora"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtOraTrasporto
        '
        Me.txtOraTrasporto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOraTrasporto.Location = New System.Drawing.Point(750, 43)
        Me.txtOraTrasporto.Name = "txtOraTrasporto"
        Me.txtOraTrasporto.Size = New System.Drawing.Size(87, 22)
        Me.txtOraTrasporto.TabIndex = 488
        '
        'btnAMezzo
        '
        Me.btnAMezzo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAMezzo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAMezzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAMezzo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAMezzo.Image = My.Resources.Resources.w10_search_25px
        Me.btnAMezzo.Location = New System.Drawing.Point(232, 36)
        Me.btnAMezzo.Name = "btnAMezzo"
        Me.btnAMezzo.Size = New System.Drawing.Size(30, 30)
        Me.btnAMezzo.TabIndex = 502
        Me.btnAMezzo.TabStop = False
        Me.btnAMezzo.UseVisualStyleBackColor = False
        '
        'btnCausale
        '
        Me.btnCausale.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCausale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCausale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCausale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCausale.Image = My.Resources.Resources.w10_search_25px
        Me.btnCausale.Location = New System.Drawing.Point(521, 36)
        Me.btnCausale.Name = "btnCausale"
        Me.btnCausale.Size = New System.Drawing.Size(30, 30)
        Me.btnCausale.TabIndex = 503
        Me.btnCausale.TabStop = False
        Me.btnCausale.UseVisualStyleBackColor = False
        '
        'cmbAMezzo
        '
        Me.cmbAMezzo.DisplayMember = "Descrizione"
        Me.cmbAMezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAMezzo.FormattingEnabled = True
        Me.cmbAMezzo.Location = New System.Drawing.Point(18, 40)
        Me.cmbAMezzo.Name = "cmbAMezzo"
        Me.cmbAMezzo.Size = New System.Drawing.Size(211, 21)
        Me.cmbAMezzo.TabIndex = 485
        Me.cmbAMezzo.ValueMember = "IDAmezzo"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(19, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(117, 13)
        Me.Label24.TabIndex = 499
        Me.Label24.Text = "Spedizione a mezzo..."
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnAspetto
        '
        Me.btnAspetto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAspetto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAspetto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAspetto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAspetto.Image = My.Resources.Resources.w10_search_25px
        Me.btnAspetto.Location = New System.Drawing.Point(521, 79)
        Me.btnAspetto.Name = "btnAspetto"
        Me.btnAspetto.Size = New System.Drawing.Size(30, 30)
        Me.btnAspetto.TabIndex = 506
        Me.btnAspetto.TabStop = False
        Me.btnAspetto.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
