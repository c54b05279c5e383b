Imports System.Threading


Partial Public Class SituazionePagamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has the same signature as visPanSelezionati, so that method can be passed to Invoke.
    ''' </summary>
    Delegate Sub VisTotSelez()

    ''' <summary>
    ''' Shows totals only when two or more rows are selected. Every selected row adds its rate and
    ''' settled amounts. Its residual goes to Avere when Entrata is checked, otherwise to Dare when
    ''' Uscita is checked, otherwise nowhere. Example: residuals of 100 (Entrata), 30 (Uscita) and
    ''' 50 (neither) give Avere 100, Dare 30 and Residuo 70.
    ''' </summary>
    Public Sub visPanSelezionati()
        Try
            If dgPagamenti.SelectedRows.Count > 1 Then

                ' Hidden while the labels are rewritten; it is shown again only after every row
                ' has been read without error.
                PanInfoSelezionati.Visible = False
                Dim _ImportoRata As Decimal
                Dim _ImportoSaldato As Decimal
                Dim _ImportoResiduoEntrata As Decimal
                Dim _ImportoResiduoUscita As Decimal
                Dim _Acconti As Decimal

                Dim _TotRaImportoRata As Decimal
                Dim _TotRaImportoSaldato As Decimal
                Dim _TotRaImportoAcconti As Decimal

                Dim _TotaleAvere As Decimal
                Dim _TotaleDare As Decimal

                For Each riga As DataGridViewRow In dgPagamenti.SelectedRows

                    ' A DBNull or non-numeric cell makes CDec throw, which jumps to the Catch and
                    ' hides the panel.
                    _ImportoRata = CDec(riga.Cells("ncol_ImportoRata").Value)
                    _ImportoSaldato = CDec(riga.Cells("ncol_ImportoSaldato").Value)
                    ' Late-bound comparison on the cell value; Entrata is tested first, so a row
                    ' with both boxes checked counts as Avere.
                    If riga.Cells("ncol_Entrata").Value = True Then
                        _ImportoResiduoEntrata = CDec(riga.Cells("ncol_ImportoResiduo").Value)
                        _TotaleAvere += _ImportoResiduoEntrata
                    ElseIf riga.Cells("ncol_Uscita").Value = True Then
                        _ImportoResiduoUscita = CDec(riga.Cells("ncol_ImportoResiduo").Value)
                        _TotaleDare += _ImportoResiduoUscita
                    End If

                    _TotRaImportoRata += _ImportoRata
                    _TotRaImportoSaldato += _ImportoSaldato
                    _TotRaImportoAcconti += _Acconti
                    ' The labels are rewritten on every iteration, so only the values from the
                    ' last row, which hold the full running totals, remain visible.
                    TotImportoRate.Text = "Importo Rate: " & Format(_TotRaImportoRata, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(ModSQL_TabParametri.SQL_intNumDecTotDoc(), Mod_CreaFileConfig._TipoValuta()))
                    TotImportoRateSaldate.Text = "Importo Rate Saldate: " & Format(_TotRaImportoSaldato, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(ModSQL_TabParametri.SQL_intNumDecTotDoc(), Mod_CreaFileConfig._TipoValuta()))


                    lblTotAvere.Text = "Importo Avere: " & Format(_TotaleAvere, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(ModSQL_TabParametri.SQL_intNumDecTotDoc(), Mod_CreaFileConfig._TipoValuta()))
                    lblTotDare.Text = "Importo Dare: " & Format(_TotaleDare, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(ModSQL_TabParametri.SQL_intNumDecTotDoc(), Mod_CreaFileConfig._TipoValuta()))
                    lblTotResiduo.Text = "Importo Residuo: " & Format(_TotaleAvere - _TotaleDare, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(ModSQL_TabParametri.SQL_intNumDecTotDoc(), Mod_CreaFileConfig._TipoValuta()))
                Next
                ' Reached only in the multi-row branch, so the count shown is always at least 2.
                TotDocSel.Text = "Rate selezionate: " & CStr(dgPagamenti.SelectedRows.Count)
                PanInfoSelezionati.Visible = True
            Else
                PanInfoSelezionati.Visible = False
            End If

        Catch ex As Exception

            ' Any failure on any row hides the whole panel rather than showing partial totals.
            PanInfoSelezionati.Visible = False

        End Try
    End Sub
    ''' <summary>
    ''' Starts a new thread on each call. That thread does no work itself and only hands
    ''' visPanSelezionati back to the UI thread.
    ''' </summary>
    Public Sub InvokeVisTotSelect()
        thVisTotSelez = New Threading.Thread(AddressOf Me.WorkVisTotSelect)
        thVisTotSelez.Start()
    End Sub
    ''' <summary>
    ''' On the worker thread InvokeRequired is True, so Invoke runs the totals synchronously on the
    ''' UI thread while the worker waits. If this method is called on the UI thread it does nothing.
    ''' Errors from Invoke, such as those raised while the form is closing, are swallowed.
    ''' </summary>
    Public Sub WorkVisTotSelect()
        Dim VTS As New VisTotSelez(AddressOf Me.visPanSelezionati)
        If Me.InvokeRequired Then
            Try
                Me.Invoke(VTS)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs after a mouse button is released over a cell, so the selection is already final when
    ''' the totals are computed. Selection changes made from the keyboard do not reach this handler.
    ''' </summary>
    Private Sub dgPagamenti_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgPagamenti.CellMouseUp
        InvokeVisTotSelect()
    End Sub

    ''' <summary>
    ''' Empties the filter text first, so that Filtra runs without the accredito condition.
    ''' </summary>
    Private Sub lnkAnnullaAccreditoFiltro_Click(sender As Object, e As EventArgs) Handles lnkAnnullaAccreditoFiltro.Click
        cmbAccreditoIn.Text = ""
        Filtra()
    End Sub

    ''' <summary>
    ''' Wired to both GotFocus and LostFocus; Focused tells the two events apart.
    ''' </summary>
    Private Sub cmbAccreditoIn_GotFocus(sender As Object, e As EventArgs) Handles cmbAccreditoIn.GotFocus, cmbAccreditoIn.LostFocus
        Dim cmb As Control = TryCast(sender, ComboBox)
        If cmb.Focused Then
            cmb.BackColor = Color.Yellow
        Else
            cmb.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user selection, not when the selection is changed
    ''' in code.
    ''' </summary>
    Private Sub cmbAccreditoIn_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbAccreditoIn.SelectionChangeCommitted
        'Ha bisogno del SelectionChangeCommitted, perchè altrimnti al Parametro Filtrato
        ' viene associata una data errata
        RichiediFiltro()
    End Sub

    ''' <summary>
    ''' Clears both the name search and the ID, then reapplies the filters.
    ''' </summary>
    Private Sub LinkLabel1_Click(sender As Object, e As EventArgs) Handles lnk_AnnullaRagioneSociale.Click
        txtCercaXNominativo.Text = Nothing
        txtIDAnagr.Text = Nothing

        Filtra()

    End Sub
    '-----------------------------
    Private Sub btnAggiungiPagamento_Click(sender As Object, e As EventArgs) Handles btnAggiungiPagamento.Click
        '---aggiunta pagamento manualmente 
        Dim frmPag As New Frm_InsScadPagManuale

        With frmPag
            ' Setting Owner gives the dialog a reference back to this form.
            .Owner = Me
            .PopolaTipoPagamentoFattPA()

            .cmbTipoPagamento.Text = Nothing
            .lblTipoPagamento.Text = "Scadenza"
            .bitAcconto = False

            Dim bitDocIntestatoAgenzia As Boolean = False
            ' No source document exists for a manual entry. CInt(Nothing) and CDec(Nothing) give
            ' 0; its two date pickers are handed today, which they show for an empty date too.
            Dim intNumDoc As Integer = CInt("0")
            Dim strMastrinoFT As String = ""
            Dim TipoDoc As String = ""
            Dim dataDoc As Date = CDate(Nothing)
            Dim dataScadDoc As Date = Today
            Dim CodicePagam As Integer = CInt(Nothing)
            Dim IDScadPagamDocFT As String = ""
            Dim dataScadenzaPag As Date = Today
            ' Looked up with CodicePagam, which is 0 at this point.
            Dim strAccreditoIn = ModSQL_TabModalitaPagamento.SQL_AccreditoIn_InTabModalitaPagamento(CodicePagam)
            Dim decImportoPagato As Decimal = CDec(Nothing)
            Dim intIdDoc As Integer = CInt(Nothing)
            Dim bitAcconto As Boolean = False
            Dim decImportoRistampa As Decimal = CDec(Nothing)
            Dim TipoOperazione As String = "INSERIMENTO"
            Dim decImportoScadenza As Decimal = CDec(Nothing)
            Dim Acconto As Decimal = CDec(Nothing)
            Dim Saldo As Decimal = CDec(Nothing)
            Dim SolaLettura = True

            Dim daCompScadenza As Boolean = False
            Dim IDScad As String = Nothing
            Dim intProRata As Integer = 0
            Dim comboNumDoc As String = Nothing
            Dim DescArt As String = ""
            Dim CodFiscale As String = ""

            ' The arguments are positional, so their order must match the parameter list of
            ' VisualizzaDati.
            .VisualizzaDati(intNumDoc, 0, strMastrinoFT, TipoDoc, dataDoc, IDScadPagamDocFT, dataScadenzaPag,
             decImportoPagato, CodicePagam, intIdDoc, CStr(dataScadDoc), strAccreditoIn, bitAcconto,
             decImportoRistampa, TipoOperazione,
                     decImportoScadenza, Acconto, Saldo, SolaLettura, daCompScadenza, IDScad, intProRata, DescArt, comboNumDoc, CodFiscale, bitDocIntestatoAgenzia)


            ' Set after VisualizzaDati, so these are the values in place when the dialog opens:
            ' the rate amount becomes editable and the confirm button reads "Inserisci".
            .txtImportoRata.ReadOnly = False
            .btnConfermaPagato.Text = "Inserisci"

            ' Modal: this method returns only after the dialog closes, and the grid is not
            ' refreshed here.
            .ShowDialog()
        End With
        frmPag.Dispose()

    End Sub

    Private Sub btnSaldoScadMultiple_Click(sender As Object, e As EventArgs) Handles btnSaldoScadMultiple.Click
        'metodo per saldare in multiplo le scadenze selezionate
        Dim fSal As New FrmSaldoMultiploScadenze
        ' Setting Owner lets the dialog reach this form while it is shown modally.
        fSal.Owner = Me
        fSal.ShowDialog()
        fSal.Dispose()

    End Sub
End Class
