Partial Public Class frmConfigVBTouch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every page from stored configuration when the form opens. Controls are only read into
    ''' here, and nothing is written back.
    ''' </summary>
    Private Sub frmConfigVBTouch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()

        ' FlatButtons with a fixed 1-pixel item height collapses the tab headers, leaving only the
        ' page body visible.
        TabConfigurazione.Appearance = TabAppearance.FlatButtons
        TabConfigurazione.ItemSize = New Size(0, 1)
        TabConfigurazione.SizeMode = TabSizeMode.Fixed

        ' The column grid is built first and only once, because ImpostaRighe_VenditaABanco
        ' addresses rows by a counter that starts at zero and assumes the grid is empty.
        ImpostaRighe_VenditaABanco()

        ' The integer count is implicitly converted to text for both the text box and the combo.
        Dim NumPulsantiInVB As Integer = Mod_CreaFileConfig._NumPulsantiInVB
        txtNumPulsanti.Text = NumPulsantiInVB
        CNumPulsanti.Text = NumPulsantiInVB

        'modalita di pagamento predefinite per punto vendita touch
        Me.txtDescrBtn1ModPagVB.Text = Mod_creaFilePagPredefVbanco._MostraDescrTipoPag1()
        Me.txtDescrBtn2ModPagVB.Text = Mod_creaFilePagPredefVbanco._MostraDescrTipoPag2()
        Me.txtDescrBtn3ModPagVB.Text = Mod_creaFilePagPredefVbanco._MostraDescrTipoPag3()
        Me.txtDescrBtn4ModPagVB.Text = Mod_creaFilePagPredefVbanco._MostraDescrTipoPag4()
        Me.txtIDModPag1.Text = Mod_creaFilePagPredefVbanco._MostraIDTipoPag1()
        Me.txtIDModPag2.Text = Mod_creaFilePagPredefVbanco._MostraIDTipoPag2()
        Me.txtIDModPag3.Text = Mod_creaFilePagPredefVbanco._MostraIDTipoPag3()
        Me.txtIDModPag4.Text = Mod_creaFilePagPredefVbanco._MostraIDTipoPag4()

        PopolaCmbIva()

        PopolaCmbIvaInDgrid()

        VisReparti()

        'Registratore di cassa************************************************************
        cmbModRegCassa.Text = Mod_CreaFileConfig._LeggiModelloECR()
        If VerificaLunghezzaNulla.Len2(Mod_CreaFileConfig._LeggiModelloECR()) = 0 Then
            cmbPortaCom.Text = "1"
        Else
            cmbModRegCassa.Text = Mod_CreaFileConfig._LeggiModelloECR()
        End If
        ' A stored COM port replaces the default port; with none stored the default stays.
        Dim strPortaCom As String = Mod_CreaFileConfig._PortaCOM_ECR()
        If VerificaLunghezzaNulla.Len2(strPortaCom) <> 0 Then cmbPortaCom.Text = strPortaCom
        ' The stored cash register ID is trimmed so padding in the configuration value does not
        ' reach the text box.
        txtIDCassa.Text = Trim(Mod_CreaFileConfig._IdentificativoCASSA())
        txtCodAttivazioneECR.Text = Mod_CreaFileConfig._CodAttivazioneECR()
        txtPercorsoECR.Text = Mod_CreaFileConfig._PathFileScambioECR()

        'Caso speciale per il campoTesto = NewDocDopoReg nel file VBTouch_Screen'
        Dim stato As String
        ' This option is stored as text rather than as a checkbox flag. An empty value or "NO"
        ' unchecks the box, "SI" checks it, and any other value leaves the designer default.
        stato = Mod_CreaFileConfig._VisStatoCampoTesto("NewDocDopoRegVBTouch", "VBTouch_Screen")
        If VerificaLunghezzaNulla.Len2(stato) = 0 Or stato = "NO" Then
            chkNuovaVenditaAutomatica.Checked = False
        ElseIf stato = "SI" Then
            chkNuovaVenditaAutomatica.Checked = True
        End If

        'CHECK BOX VISUALIZZAZIONE PREZZI SU DISPLAY CLIENTE
        Dim StatoFlag_NascondiPrezziSuDisplay As Boolean = Mod_CreaFileConfig._VisStatoCheckBox("chkNascondiPrezzoSuDisplay", "VBTouch_Screen")
        Dim StatoFlag_NascondiPrezzoSuDisplayTotale As Boolean = Mod_CreaFileConfig._VisStatoCheckBox("chkNascondiPrezzoSuDisplayTotale", "VBTouch_Screen")
        Dim StatoFlag_DisattivaTastiRapidi As Boolean = Mod_CreaFileConfig._VisStatoCheckBox("chkDisattivaTastiRapidi", "VBTouch_Screen")

        ' Each Boolean flag is copied straight onto its checkbox, so True checks it and False
        ' unchecks it.
        If StatoFlag_NascondiPrezziSuDisplay = True Then
            chkNascondiPrezzoSuDisplayDettagli.Checked = True
        Else
            chkNascondiPrezzoSuDisplayDettagli.Checked = False
        End If
        If StatoFlag_NascondiPrezzoSuDisplayTotale = True Then
            chkNascondiPrezzoSuDisplayTotale.Checked = True
        Else
            chkNascondiPrezzoSuDisplayTotale.Checked = False
        End If
        If StatoFlag_DisattivaTastiRapidi = True Then
            chkDisattivaTastiRapidi.Checked = True
        Else
            chkDisattivaTastiRapidi.Checked = False
        End If

        'Stampa report se coche in VB o se e' un report standard**********************************************************
        Dim StatoFlag_ReportStampa As Boolean = Mod_CreaFileConfigStampe._StampaTipoReport("Solvorio")
        If StatoFlag_ReportStampa = True Then
            chkMostraSoloTotDoc.Checked = True
        Else
            chkMostraSoloTotDoc.Checked = False
        End If
        ' These two print options are assigned directly from the stored Boolean values.
        chkVisIntestazioneAzienda.Checked = Mod_creaFileCfgVB._NascondiIntestazioneAziendaInVB()
        chkNonVisTotIvatiInStampa.Checked = Mod_creaFileCfgVB._NascondiTotIvatiInStampaVB()

    End Sub

    ''' <summary>
    ''' Each side button selects a fixed page index from 0 to 4. Inserting or reordering tab pages
    ''' shifts which page each button opens.
    ''' </summary>
    Private Sub btnColonne_Click(sender As Object, e As EventArgs) Handles btnColonne.Click
        TabConfigurazione.SelectedIndex = 0
    End Sub

    Private Sub btnPulsanti_Click(sender As Object, e As EventArgs) Handles btnPulsanti.Click
        TabConfigurazione.SelectedIndex = 1
    End Sub

    Private Sub btnRepartiIva_Click(sender As Object, e As EventArgs) Handles btnRepartiIva.Click
        TabConfigurazione.SelectedIndex = 2
    End Sub

    Private Sub btnRegCassa_Click(sender As Object, e As EventArgs) Handles btnRegCassa.Click
        TabConfigurazione.SelectedIndex = 3
    End Sub

    Private Sub btnReportStampa_Click(sender As Object, e As EventArgs) Handles btnReportStampa.Click
        TabConfigurazione.SelectedIndex = 4
    End Sub

    ''' <summary>
    ''' Adds one row per sale-grid column and sets its check from the stored visibility for that
    ''' column key. y tracks the index of the next row, so every Rows.Add must be followed by
    ''' exactly one increment of y.
    ''' </summary>
    Sub ImpostaRighe_VenditaABanco()
        Dim y As Integer = 0

        ' The first row is written at index 0 directly, and y moves forward from here.
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", 0).Value = "Codice Art."
        dgElenco.Item("col_Abilita", 0).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_CodArticolo")

        ' The 18 rows that are always present occupy indexes 0 to 17, from Codice Art. to Prezzo
        ' Unitario Scontato.
        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Categoria"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_categoria")
        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Aliq. IVA"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_AliquotaIVA")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Listino"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_ModListino")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Prezzo Listino Vendita"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_PrzListinoVendita")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "% Sconto 1"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_Sconto1")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "% Sconto 2"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_Sconto2")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "% Sconto 3"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_Sconto3")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "% Sconto 4"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_Sconto4")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "% Sconto 5"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_Sconto5")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Tot. Imponibile"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_TotaleImponibile")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Tot. Imposta"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_TotaleImposta")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Prezzo Acquisto"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_prezzoAcquisto")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Magazzino"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_Magazzino")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Movimenta Magazzino"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_ScaricaMagazzino")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Giacenza"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_Giacenza")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Importo"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_Importo")

        y = y + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", y).Value = "Prezzo Unitario Scontato"
        dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_PrzUnitScontato")

        ' At this point y is 18. Every row added below depends on the license flag, so a license
        ' with DisabilitaPerSmart set shows only the 18 fixed rows.
        y = y + 1
        If ModuloAttivaLicenza.DisabilitaPerSmart = False Then
            dgElenco.Rows.Add()
            ' The commission row takes index 18, and y becomes 19.
            dgElenco.Item("col_NomeColonna", y).Value = "% Provvig."
            dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_Provv")

            y = y + 1
            'MODULO TAGLIE E COLORI
            If VariabiliGlobali.ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", y).Value = "Taglie e Colori"
                dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_TagliaColore")
                y = y + 1
            End If

            'GESTIONe LOTTI
            If Mod_CreaFileConfig._GestLottiSeriali = True Then
                dgElenco.Rows.Add()
                ' The label text here is what CellClick later passes on as the row title, so
                ' changing a label changes what is written to configuration for that row.
                dgElenco.Item("col_NomeColonna", y).Value = "Seriale\Lotto"
                dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_SerialeLotto")
                y = y + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", y).Value = "Data Scadenza Lotto"
                dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_DataScadLotto")
                y = y + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", y).Value = "Data Produzione Lotto"
                dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_DataProdLotto")
                y = y + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", y).Value = "Fornitore di Riferim."
                dgElenco.Item("col_Abilita", y).Value = Mod_creaFileCfgVB._MostraColInVBanco("vis_NomeFornitoreRif")
                y = y + 1

            End If
        End If

    End Sub


    ''' <summary>
    ''' Toggles a column's visibility and saves it at once. Every click on the enable column writes
    ''' the new state, so there is no separate save step for this grid.
    ''' </summary>
    Private Sub dgElenco_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.CellClick
        ' The position is read from CurrentCell and CurrentRow, not from the event arguments.
        Dim _colonna = dgElenco.CurrentCell.ColumnIndex
        Dim _riga = dgElenco.CurrentRow.Index
        Dim _rigaActive = dgElenco.Rows(_riga)

        ' Only clicks on the enable column act. Clicks on the name column leave the value and the
        ' configuration unchanged.
        If e.RowIndex >= 0 AndAlso _colonna = dgElenco.Rows(_riga).Cells("col_Abilita").ColumnIndex Then
            Dim flag As Boolean, TitoloRiga As String
            ' The check is flipped by hand rather than left to the checkbox cell. Under late-bound
            ' comparison, a cell whose value is still Nothing compares equal to False, so the
            ' first click sets it to True.
            If dgElenco.Item("col_Abilita", _riga).Value = False Then
                dgElenco.Item("col_Abilita", _riga).Value = True
                flag = True
            Else
                dgElenco.Item("col_Abilita", _riga).Value = False
                flag = False
            End If

            ' The row's visible label is passed along with the new state, as in Fatto click on
            ' "Giacenza" → (True, "Giacenza") when it was unchecked.
            TitoloRiga = dgElenco.Item("col_NomeColonna", _riga).Value
            AggiornaFileCOnfigurazione(flag, TitoloRiga)
        End If
    End Sub
End Class
