Imports System.Data.OleDb

Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

#Region "Carica form"
    ''' <summary>
    ''' Setup runs in a fixed order: pick the header wording, choose the order type from the licence
    ''' and enable its option panel, restore the saved checkbox states, format the grid columns,
    ''' fill the grid, then set the header text and focus the grid.
    ''' </summary>
    Private Sub frmArtSottoscortaPerOrdine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = VariabiliGlobali.IconaProgramma()

        Dim TipoDocFatt_o_VBanco As String
        ' Only the header label uses this wording; it does not change which order options are
        ' enabled.
        If intIDTipoDoc_Fattura_Vbanco = 8 Then
            TipoDocFatt_o_VBanco = "Vendita a Banco"
        ElseIf intIDTipoDoc_Fattura_Vbanco = TipoDoc.Ordine_A_FORNITORE Then
            ' With 4 the header reads "Genera Ordine da  per i seguenti articoli sottoscorta.",
            ' with nothing between "da" and "per".
            TipoDocFatt_o_VBanco = ""
        Else
            TipoDocFatt_o_VBanco = "Fattura"
        End If

        '-- Abilito l'opzione "ordini a cliente" se il Software è attivato.
        Dim _CodAttivazLicenza As String = ModuloAttivaLicenza._LeggiCodAttivazLicenza()
        ' Activation codes that unlock the customer-order option; the licence code read above is
        ' compared against each of them.
        Dim lisSISTEMI As New ArrayList
        lisSISTEMI.Add("CODICE_ATTIVAZIONE_1")
        lisSISTEMI.Add("CODICE_ATTIVAZIONE_2")
        lisSISTEMI.Add("CODICE_ATTIVAZIONE_3")
        lisSISTEMI.Add("CODICE_ATTIVAZIONE_4")
        lisSISTEMI.Add("CODICE_ATTIVAZIONE_5")
        lisSISTEMI.Add("CODICE_ATTIVAZIONE_6")

        ' The loop does not stop at a match and only ever sets the option to checked. If no code
        ' matches, the radio buttons keep their designer state, and a repeated match changes
        ' nothing.
        For Each _SistemaAttivo In lisSISTEMI
            If _SistemaAttivo = _CodAttivazLicenza Then
                opzOrdineCliente.Checked = True
            End If
        Next
        ' This reads the final option state after the licence check. Only the panel for the chosen
        ' order type stays enabled and white; the other one is greyed with ControlLight and
        ' disabled.
        If opzOrdineFornitore.Checked = True Then
            PanOpzOrdineAcquistoFornitore.BackColor = Color.White
            PanOpzOrdineAcquistoFornitore.Enabled = True
            PanOpzOrdineCliente.BackColor = SystemColors.ControlLight
            PanOpzOrdineCliente.Enabled = False
        Else
            PanOpzOrdineCliente.BackColor = Color.White
            PanOpzOrdineCliente.Enabled = True
            PanOpzOrdineAcquistoFornitore.BackColor = SystemColors.ControlLight
            PanOpzOrdineAcquistoFornitore.Enabled = False
        End If

        ' Restores the last saved state of this checkbox from the configuration file, looked up by
        ' the control's name.
        chkEliminaArtSottoscDalDocVendita.Checked = Mod_CreaFileConfig._VisStatoCheckBox("chkEliminaArtSottoscDalDocVendita", "")

        chkStampaOrdineDopoCrezione.Checked = Mod_CreaFileConfig._VisStatoCheckBox("chkStampaOrdineDopoCrezione", "")
        ' The print-mode panel is shown only when printing after creation is enabled. Otherwise it
        ' stays hidden, and the no-preview option keeps its designer value because the saved
        ' setting is not read.
        If chkStampaOrdineDopoCrezione.Checked = True Then
            panOpzStampa.Visible = True
            If Mod_CreaFileConfig._VisStatoCheckBox("opzStampaOrdineSenzaAnteprima", "") = True Then
                opzStampaOrdineSenzaAnteprima.Checked = True
            Else
                opzStampaOrdineSenzaAnteprima.Checked = False
            End If
        Else
            panOpzStampa.Visible = False
        End If

        ' Column formats are set here in code, so they replace whatever the designer set on these
        ' columns.
        With Me.dgDettagli

            ' ....come visualizzare la datagridView
            .ColumnHeadersHeight = 30
            ' Single selection by row header, so at most one row can be selected at a time.
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect

            ' ....il colore delle righe 
            .RowsDefaultCellStyle.BackColor = Color.FromArgb(Mod_CreaFileConfig._BackColorDgDettagli("ColRIgheDgDettagli"))
            ' The configured background colour is replaced further down by a fixed colour at the
            ' end of this block.
            .BackgroundColor = Color.FromArgb(Mod_CreaFileConfig._BackColorDgDettagli("ColSfondoDGDettagli"))

            ' ....riempio le colonne.
            Sconto1.DefaultCellStyle.Format = "N" & ModSQL_TabParametri._NumDecSconti
            Sconto2.DefaultCellStyle.Format = "N" & ModSQL_TabParametri._NumDecSconti
            Sconto3.DefaultCellStyle.Format = "N" & ModSQL_TabParametri._NumDecSconti
            Sconto4.DefaultCellStyle.Format = "N" & ModSQL_TabParametri._NumDecSconti
            Sconto5.DefaultCellStyle.Format = "N" & ModSQL_TabParametri._NumDecSconti
            'Colli
            NumColli.DefaultCellStyle.Format = "N" & ModSQL_TabParametri._NumDecColli
            'Quantità.
            Quantità.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecQta
            'PrezzoVenditaSenzaIvaEscl.
            PrzIvaEscl.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz
            'PrezzoVenditaIVA.
            PrzIvaIncl.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz
            col_ProvvigioneFissa.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz
            Importo.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz
            ImportoIvato.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz
            ' Discounted unit prices always show 6 decimals whatever the parameters say, so
            ' 1.23456789 is displayed as 1.234568.
            PrzUnitScontato.DefaultCellStyle.Format = "N" & 6
            PrzUnitScontatoIvato.DefaultCellStyle.Format = "N" & 6
            TotImponibileRicavo.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz
            prezzoAcquisto.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz
            przAcquistoIvato.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz
            TotaleImponibile.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecTotDoc
            ' Tax totals always show a fixed 8 decimals.
            TotaleImposta.DefaultCellStyle.Format = "N" & 8
            col_ImportoCompenso.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz
            'Totale Imponibile/Ricavo.
            TotImponibileRicavo.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz
            ' Importo and ImportoIvato were already given price decimals above. These later
            ' assignments win, so both columns end up with the document-total decimals.
            Importo.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecTotDoc
            ImportoIvato.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecTotDoc
            .BackgroundColor = Color.FromArgb(255, 255, 192)

        End With

        ' ....glielo inserisco nel datagridview.
        PopolaDatagridArticoliDaOrdinare()

        ' With the counter-sale value 8 this reads "Genera Ordine da Vendita a Banco per i
        ' seguenti articoli sottoscorta."
        lblFormPadre.Text = "Genera Ordine da " & TipoDocFatt_o_VBanco & " per i seguenti articoli sottoscorta."

        ' Focus goes to the grid last, after it has been filled, so keyboard input starts in the
        ' detail rows.
        Me.ActiveControl = Me.dgDettagli

    End Sub

#End Region


End Class
