Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Microsoft.Reporting.WinForms

Partial Public Class FrmStatisticheArticoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Totals the loaded statistics in one pass over the rows and writes them into the summary
    ''' labels. When grouping is on it returns at once, so the labels keep whatever they showed
    ''' before. Quantities, amounts and revenue are signed by IDTipoDoc. Rows whose IDTipoDoc is 12
    ''' are subtracted, and all others are added.
    ''' </summary>
    Public Sub _SommaTotali(ByVal DSSTatistiche As DataSet)

        ' Every accumulator is a local Decimal, so each call starts from zero and never carries
        ' totals over from an earlier call.
        Dim Dblcarico As Decimal
        Dim Dblscarico As Decimal
        Dim Dblimportocarico As Decimal
        Dim Dblimportoscarico As Decimal
        Dim DblImportoCaricoivato As Decimal
        Dim DblImportoScaricoivato As Decimal
        Dim DblTotQtaEntrataConto1 As Decimal
        Dim DblTotQtaEntrataConto2 As Decimal
        Dim DblTotQtaEntrataConto3 As Decimal
        Dim DblTotQtaEntrataConto4 As Decimal
        Dim DblTotQtaEntrataConto5 As Decimal
        Dim DblTotQtaUscitaConto1 As Decimal
        Dim DblTotQtaUscitaConto2 As Decimal
        Dim DblTotQtaUscitaConto3 As Decimal
        Dim DblTotQtaUscitaConto4 As Decimal
        Dim DblTotQtaUscitaConto5 As Decimal
        Dim dblRicavo As Decimal

        ' The per-row arithmetic below expects one row per movement with the columns read further
        ' down, which is why grouped data is not summed here.
        If opzRaggruppaDati.Checked = True Then Exit Sub

        '''''''''''''''''''''''''''''''''''''''''''
        'CALCOLO TOTALE COMPLESSIVO
        For i As Integer = 0 To DSSTatistiche.Tables(0).Rows.Count - 1

            Dim intIDTipoDoc As Integer
            Dim strCodiceConto As String
            Dim TipologialConto As String
            Dim strTipoMovimento As String

            ' Column values are read as objects and converted late, so the row must contain
            ' IDTipoDoc, CodContropartita, TipologiaConto and TipoMovimento. A missing column
            ' raises an error for the whole call.
            intIDTipoDoc = DSSTatistiche.Tables(0).Rows(i)("IDTipoDoc")
            strCodiceConto = DSSTatistiche.Tables(0).Rows(i)("CodContropartita").ToString
            TipologialConto = DSSTatistiche.Tables(0).Rows(i)("TipologiaConto").ToString
            strTipoMovimento = DSSTatistiche.Tables(0).Rows(i)("TipoMovimento").ToString

            Dim dblTotImponibileRicavo As Decimal

            ' A null TotImponibileRicavo counts as zero rather than stopping the sum.
            If DSSTatistiche.Tables(0).Rows(i)("TotImponibileRicavo") Is DBNull.Value Then
                dblTotImponibileRicavo = Decimal.Zero
            Else
                dblTotImponibileRicavo = DSSTatistiche.Tables(0).Rows(i)("TotImponibileRicavo")
            End If

            ' Revenue is built from every row, whatever its TipoMovimento. For example, 100 from a
            ' row of type 2 and 30 from a row of type 12 give 100 − 30 = 70.
            If intIDTipoDoc = 12 Then
                dblRicavo -= dblTotImponibileRicavo
            Else
                dblRicavo += dblTotImponibileRicavo
            End If

            ' Rows that are neither "CARICO" nor "SCARICO" add only to revenue and to none of the
            ' quantity or amount totals.
            If strTipoMovimento = "CARICO" Then

                ' Only goods-in rows are signed by IDTipoDoc. For type 12 the loaded quantity, the
                ' net amount and the VAT-inclusive amount are all subtracted.
                If intIDTipoDoc = 12 Then
                    Dblcarico = (Dblcarico - DSSTatistiche.Tables(0).Rows(i)("Caricato"))
                    Dblimportocarico -= DSSTatistiche.Tables(0).Rows(i)("ImportoTotale")

                    DblImportoCaricoivato -= DSSTatistiche.Tables(0).Rows(i)("ImportoTotIvato")
                Else
                    Dblcarico = (Dblcarico + DSSTatistiche.Tables(0).Rows(i)("Caricato"))
                    Dblimportocarico += DSSTatistiche.Tables(0).Rows(i)("ImportoTotale")
                    DblImportoCaricoivato += DSSTatistiche.Tables(0).Rows(i)("ImportoTotIvato")
                End If

                ' The per-account entry totals are signed the same way. For example, SOST rows
                ' loading 10 (type 2) and 4 (type 12) give a goods-in total of 6 and an
                ' account 1 total of 6. The code comparison is case-sensitive, so "InVisione"
                ' must match exactly, and other codes fall into no account slot.
                Dim decSegno As Decimal = If(intIDTipoDoc = 12, -1D, 1D)
                If strCodiceConto = "SOST" Then
                    DblTotQtaEntrataConto1 = (DblTotQtaEntrataConto1 + decSegno * DSSTatistiche.Tables(0).Rows(i)("Caricato"))
                ElseIf strCodiceConto = "RESIV" Then
                    DblTotQtaEntrataConto2 = (DblTotQtaEntrataConto2 + decSegno * DSSTatistiche.Tables(0).Rows(i)("Caricato"))
                ElseIf strCodiceConto = "COMG" Then
                    DblTotQtaEntrataConto3 = (DblTotQtaEntrataConto3 + decSegno * DSSTatistiche.Tables(0).Rows(i)("Caricato"))
                ElseIf strCodiceConto = "USOINT" Then
                    DblTotQtaEntrataConto4 = (DblTotQtaEntrataConto4 + decSegno * DSSTatistiche.Tables(0).Rows(i)("Caricato"))
                ElseIf strCodiceConto = "InVisione" Then
                    DblTotQtaEntrataConto5 = (DblTotQtaEntrataConto5 + decSegno * DSSTatistiche.Tables(0).Rows(i)("Caricato"))
                End If

            ElseIf strTipoMovimento = "SCARICO" Then

                ' Goods-out rows are always added, whatever their IDTipoDoc.
                Dblscarico = (Dblscarico + DSSTatistiche.Tables(0).Rows(i)("Scaricato"))
                Dblimportoscarico = (Dblimportoscarico + DSSTatistiche.Tables(0).Rows(i)("ImportoTotale"))
                DblImportoScaricoivato = (DblImportoScaricoivato + DSSTatistiche.Tables(0).Rows(i)("ImportoTotIvato"))

                ' The same five codes map to the same slot numbers as on the entry side, so Conto1
                ' to Conto5 line up between entry and exit labels.
                If strCodiceConto = "SOST" Then
                    DblTotQtaUscitaConto1 = (DblTotQtaUscitaConto1 + +DSSTatistiche.Tables(0).Rows(i)("Scaricato"))
                ElseIf strCodiceConto = "RESIV" Then
                    DblTotQtaUscitaConto2 = (DblTotQtaUscitaConto2 + +DSSTatistiche.Tables(0).Rows(i)("Scaricato"))
                ElseIf strCodiceConto = "COMG" Then
                    DblTotQtaUscitaConto3 = (DblTotQtaUscitaConto3 + +DSSTatistiche.Tables(0).Rows(i)("Scaricato"))
                ElseIf strCodiceConto = "USOINT" Then
                    DblTotQtaUscitaConto4 = (DblTotQtaUscitaConto4 + +DSSTatistiche.Tables(0).Rows(i)("Scaricato"))
                ElseIf strCodiceConto = "InVisione" Then
                    DblTotQtaUscitaConto5 = (DblTotQtaUscitaConto5 + +DSSTatistiche.Tables(0).Rows(i)("Scaricato"))
                End If
            End If


        Next

        '''''''''''''''''''''''''''''''''''''''''''

        lblTotQtaMerceEntrata.Text = FormatNumber(Dblcarico, SQL_intNumDecQta)
        ' Quantities use SQL_intNumDecQta decimals, while the money labels below use
        ' SQL_intNumDecTotDoc with the currency format.
        lblTotQtaMerceUscita.Text = FormatNumber(Dblscarico, SQL_intNumDecQta)

        ' Both net and VAT-inclusive totals are always accumulated, and this option only chooses
        ' which pair is shown. Changing it only takes effect when this method runs again.
        If opzInsPrzIvato.Checked = False Then
            lblTotImportoMerceUscita.Text = Format(Dblimportoscarico, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            lblTotImportoMerceEntrata.Text = Format(Dblimportocarico, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        Else
            lblTotImportoMerceUscita.Text = Format(DblImportoScaricoivato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            lblTotImportoMerceEntrata.Text = Format(DblImportoCaricoivato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        End If

        ' Revenue is always shown from TotImponibileRicavo, whichever price option is checked.
        lblRicavo.Text = Format(dblRicavo, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))

        ' Every account label is overwritten on each call, so an account with no rows shows a
        ' formatted zero.
        lblQtaEntrataConto1.Text = FormatNumber(DblTotQtaEntrataConto1, SQL_intNumDecQta)
        lblQtaEntrataConto2.Text = FormatNumber(DblTotQtaEntrataConto2, SQL_intNumDecQta)
        lblQtaEntrataConto3.Text = FormatNumber(DblTotQtaEntrataConto3, SQL_intNumDecQta)
        lblQtaEntrataConto4.Text = FormatNumber(DblTotQtaEntrataConto4, SQL_intNumDecQta)
        lblQtaEntrataConto5.Text = FormatNumber(DblTotQtaEntrataConto5, SQL_intNumDecQta)

        lblQtaUscitaConto1.Text = FormatNumber(DblTotQtaUscitaConto1, SQL_intNumDecQta)
        lblQtaUscitaConto2.Text = FormatNumber(DblTotQtaUscitaConto2, SQL_intNumDecQta)
        lblQtaUscitaConto3.Text = FormatNumber(DblTotQtaUscitaConto3, SQL_intNumDecQta)
        lblQtaUscitaConto4.Text = FormatNumber(DblTotQtaUscitaConto4, SQL_intNumDecQta)
        lblQtaUscitaConto5.Text = FormatNumber(DblTotQtaUscitaConto5, SQL_intNumDecQta)

    End Sub


    ''' <summary>
    ''' Passes the grid data and every summary label's text to FormStampaStatArt as strings, so the
    ''' printout repeats exactly what the screen currently shows.
    ''' </summary>
    Private Sub btStampa_Click(sender As Object, e As EventArgs) Handles btStampa.Click

        ' ShowDialog below blocks until the print window closes, so the wait cursor and Attendere
        ' stay up for the whole time the print form is open.
        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()

        Dim frStampa As New FormStampaStatArt

        ' The same DTStatistiche reference is handed over, so the print form works on the rows
        ' currently loaded in this form.
        frStampa.DTStatistiche = DTStatistiche

        Dim bitRaggruppa As Boolean

        If opzRaggruppaDati.Checked = False Then
            bitRaggruppa = False
        Else
            bitRaggruppa = True
        End If

        Dim valTipoMOvimento As String

        ' Exactly one movement type is sent. Purchased is checked first and sold second, and any
        ' other state is treated as both purchases and sales.
        If opzAcquistato.Checked = True Then
            valTipoMOvimento = "Acquistato"
        ElseIf opzVenduto.Checked = True Then
            valTipoMOvimento = "Venduto"
        Else
            valTipoMOvimento = "AcquistiEVendite"
        End If

        Dim valTotQtaMerceEntrata As String

        ' An empty label becomes "0" through the implicit Integer-to-String conversion, so the
        ' report never receives an empty total.
        If (Len2(lblTotQtaMerceEntrata.Text)) = 0 Then
            valTotQtaMerceEntrata = 0
        Else
            valTotQtaMerceEntrata = lblTotQtaMerceEntrata.Text
        End If

        Dim valTotQtaMerceUscita As String

        If (Len2(lblTotQtaMerceUscita.Text)) = 0 Then
            valTotQtaMerceUscita = 0
        Else
            valTotQtaMerceUscita = lblTotQtaMerceUscita.Text
        End If

        Dim valTotImportoMerceEntrata As String

        If (Len2(lblTotImportoMerceEntrata.Text)) = 0 Then
            valTotImportoMerceEntrata = 0
        Else
            valTotImportoMerceEntrata = lblTotImportoMerceEntrata.Text
        End If

        Dim valTotImportoMerceUscita As String

        If (Len2(lblTotImportoMerceUscita.Text)) = 0 Then
            valTotImportoMerceUscita = 0
        Else
            valTotImportoMerceUscita = lblTotImportoMerceUscita.Text
        End If


        Dim valTotRicavo As String

        ' Unlike the other totals, revenue is passed as-is with no empty check.
        valTotRicavo = lblRicavo.Text

        Dim DescrizioneConto1 As String
        Dim DescrizioneConto2 As String
        Dim DescrizioneConto3 As String
        Dim DescrizioneConto4 As String
        Dim DescrizioneConto5 As String

        Dim valQTaConto1_Entrata As String
        Dim valQTaConto2_Entrata As String
        Dim valQTaConto3_Entrata As String
        Dim valQTaConto4_Entrata As String
        Dim valQTaConto5_Entrata As String
        Dim valQTaConto1_Uscita As String
        Dim valQTaConto2_Uscita As String
        Dim valQTaConto3_Uscita As String
        Dim valQTaConto4_Uscita As String
        Dim valQTaConto5_Uscita As String

        ' The account captions come from lblContoAssociato1 to 5, so they must stay in the same
        ' order as the Conto1 to Conto5 quantity labels.
        DescrizioneConto1 = lblContoAssociato1.Text
        DescrizioneConto2 = lblContoAssociato2.Text
        DescrizioneConto3 = lblContoAssociato3.Text
        DescrizioneConto4 = lblContoAssociato4.Text
        DescrizioneConto5 = lblContoAssociato5.Text

        frStampa.DescrizioneConto1 = DescrizioneConto1
        frStampa.DescrizioneConto2 = DescrizioneConto2
        frStampa.DescrizioneConto3 = DescrizioneConto3
        frStampa.DescrizioneConto4 = DescrizioneConto4
        frStampa.DescrizioneConto5 = DescrizioneConto5

        valQTaConto1_Entrata = lblQtaEntrataConto1.Text
        valQTaConto2_Entrata = lblQtaEntrataConto2.Text
        valQTaConto3_Entrata = lblQtaEntrataConto3.Text
        valQTaConto4_Entrata = lblQtaEntrataConto4.Text
        valQTaConto5_Entrata = lblQtaEntrataConto5.Text

        frStampa.valQTaConto1_Entrata = valQTaConto1_Entrata
        frStampa.valQTaConto2_Entrata = valQTaConto2_Entrata
        frStampa.valQTaConto3_Entrata = valQTaConto3_Entrata
        frStampa.valQTaConto4_Entrata = valQTaConto4_Entrata
        frStampa.valQTaConto5_Entrata = valQTaConto5_Entrata

        valQTaConto1_Uscita = lblQtaUscitaConto1.Text
        valQTaConto2_Uscita = lblQtaUscitaConto2.Text
        valQTaConto3_Uscita = lblQtaUscitaConto3.Text
        valQTaConto4_Uscita = lblQtaUscitaConto4.Text
        valQTaConto5_Uscita = lblQtaUscitaConto5.Text

        frStampa.valQTaConto1_Uscita = valQTaConto1_Uscita
        frStampa.valQTaConto2_Uscita = valQTaConto2_Uscita
        frStampa.valQTaConto3_Uscita = valQTaConto3_Uscita
        frStampa.valQTaConto4_Uscita = valQTaConto4_Uscita
        frStampa.valQTaConto5_Uscita = valQTaConto5_Uscita


        ' The price-type string follows the same checkbox that _SommaTotali uses to choose between
        ' net and VAT-inclusive amounts, so the report label matches the displayed figures.
        If opzInsPrzIvato.Checked = True Then
            frStampa.strTipoPrezzo = "PrezziIvati"
        Else
            frStampa.strTipoPrezzo = "PrezziIvaEsclusa"
        End If


        frStampa.tipoMovim = valTipoMOvimento
        frStampa.bitRaggruppa = bitRaggruppa
        frStampa.valTotQtaMerceUscita = valTotQtaMerceUscita
        frStampa.valTotQtaMerceEntrata = valTotQtaMerceEntrata
        frStampa.valTotImportoMerceEntrata = valTotImportoMerceEntrata
        frStampa.valTotImportoMerceUscita = valTotImportoMerceUscita
        frStampa.valTotRicavo = valTotRicavo
        frStampa.ShowDialog()
        Me.Cursor = Cursors.Default
        Attendere.Close()

    End Sub

    ''' <summary>
    ''' Regrouping must happen before refiltering so that the filter runs on the newly grouped data.
    ''' This click always refilters, regardless of bitAvviaFiltro.
    ''' </summary>
    Private Sub opzRaggruppaDati_Click(sender As Object, e As EventArgs) Handles opzRaggruppaDati.Click
        RaggruppaDati()
        Filtrarecord()
    End Sub


    Private Sub txtCOdArt_TextChanged(sender As Object, e As EventArgs) Handles txtCOdArt.TextChanged

        ' Text-driven filters only refilter while bitAvviaFiltro is True. While it is False,
        ' changes to the box do nothing here.
        If bitAvviaFiltro = True Then
            Filtrarecord()
        End If

    End Sub


    Private Sub cmbMagazzino_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbMagazzino.SelectionChangeCommitted

        If bitAvviaFiltro = True Then
            Filtrarecord()
        End If

    End Sub

    ''' <summary>
    ''' Clears the list first, so repeated calls do not duplicate entries. The catch-all entry
    ''' always sits at index 0, followed by the warehouse names in the order SQL_DSTabMagazzini
    ''' returns them.
    ''' </summary>
    Sub PopolaSceltaMagazzini()
        cmbMagazzino.Items.Clear()

        cmbMagazzino.Items.Add("Tutti i Magazzini")
        Dim DSRS As DataSet = SQL_DSTabMagazzini(Nothing)

        Dim strMag As String
        For i As Integer = 0 To DSRS.Tables(0).Rows.Count - 1

            ' The Magazzino value is assigned straight to a String, so a null warehouse name would
            ' raise an error here.
            strMag = DSRS.Tables(0).Rows(i)("Magazzino")
            cmbMagazzino.Items.Add(strMag)

        Next

    End Sub

    Private Sub txtLottoSeriale_TextChanged(sender As Object, e As EventArgs) Handles txtLottoSeriale.TextChanged
        If bitAvviaFiltro = True Then
            Filtrarecord()
        End If
    End Sub

    Private Sub txtTaglia_TextChanged(sender As Object, e As EventArgs) Handles txtTaglia.TextChanged
        If bitAvviaFiltro = True Then
            Filtrarecord()
        End If
    End Sub

    Private Sub txtColore_TextChanged(sender As Object, e As EventArgs) Handles txtColore.TextChanged
        If bitAvviaFiltro = True Then
            Filtrarecord()
        End If
    End Sub


    ''' <summary>
    ''' Each filter box pairs YellowColor on focus with WhiteColor on leave, using the same control
    ''' in both calls.
    ''' </summary>
    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.GotFocus
        YellowColor(txtLottoSeriale)
    End Sub

    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.LostFocus
        WhiteColor(txtLottoSeriale)
    End Sub

    ''' <summary>
    ''' Switching between "starts with" and "equal to" matching for lot or serial always refilters,
    ''' because these clicks are not guarded by bitAvviaFiltro.
    ''' </summary>
    Private Sub opzCheiniziaPer_SerialeLotto_Click(sender As Object, e As EventArgs) Handles opzCheiniziaPer_SerialeLotto.Click
        Filtrarecord()
    End Sub

    Private Sub opzUgualeA_SerialeLotto_Click(sender As Object, e As EventArgs) Handles opzUgualeA_SerialeLotto.Click
        Filtrarecord()
    End Sub

    Private Sub txtTaglia_GotFocus(sender As Object, e As EventArgs) Handles txtTaglia.GotFocus
        YellowColor(txtTaglia)
    End Sub

    Private Sub txtTaglia_LostFocus(sender As Object, e As EventArgs) Handles txtTaglia.LostFocus
        WhiteColor(txtTaglia)
    End Sub

    Private Sub txtColore_GotFocus(sender As Object, e As EventArgs) Handles txtColore.GotFocus
        YellowColor(txtColore)
    End Sub

    Private Sub txtColore_LostFocus(sender As Object, e As EventArgs) Handles txtColore.LostFocus
        WhiteColor(txtColore)
    End Sub

    Private Sub cmbFornitore_SelectedIndexChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtCodArticoloSost_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticoloSost.TextChanged
        If bitAvviaFiltro = True Then
            Filtrarecord()
        End If
    End Sub

    ''' <summary>
    ''' Any exception from refiltering is swallowed here, so a failed filter leaves the grid as it
    ''' was without a message.
    ''' </summary>
    Private Sub cmbTipoConto_SelectionChangeCommitted(sender As Object, e As EventArgs)
        Try
            If bitAvviaFiltro = True Then
                Filtrarecord()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbTipoConto_TextChanged(sender As Object, e As EventArgs)

        Try
            If bitAvviaFiltro = True Then
                Filtrarecord()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Lists only records that are not disabled and have TipoContatto '3', sorted by name.
    ''' IDAnagrafica becomes the SelectedValue, which btnAgente_Click uses to select the chosen
    ''' record.
    ''' </summary>
    Sub PopolaCmbAgente()

        Dim strSql As String
        strSql = "Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitDisabilita = 'false' AND TipoContatto = '3' Order by DescrizioneNominativo"

        Dim DSRS As DataSet

        DSRS = cl._DataSet(strSql, "ANAGRAFICA")
        ' Rebinding the combo replaces its items and can change its text, which reaches
        ' cmbAgente_TextChanged and refilters if bitAvviaFiltro is True.
        cmbAgente.DataSource = DSRS.Tables("ANAGRAFICA")
        cmbAgente.DisplayMember = "DescrizioneNominativo"
        cmbAgente.ValueMember = "IDAnagrafica"
    End Sub

    ''' <summary>
    ''' A pick from the list can raise both this event and TextChanged, so the filter may run twice
    ''' for one choice. Errors from either are swallowed.
    ''' </summary>
    Private Sub cmbAgente_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbAgente.SelectionChangeCommitted
        Try
            If bitAvviaFiltro = True Then
                Filtrarecord()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbAgente_TextChanged(sender As Object, e As EventArgs) Handles cmbAgente.TextChanged

        Try
            If bitAvviaFiltro = True Then
                Filtrarecord()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbAgente_GotFocus(sender As Object, e As EventArgs) Handles cmbAgente.GotFocus
        YellowColor(cmbAgente)
    End Sub

    Private Sub cmbAgente_LostFocus(sender As Object, e As EventArgs) Handles cmbAgente.LostFocus
        WhiteColor(cmbAgente)
    End Sub

    ''' <summary>
    ''' intElementoSel is reset before the picker opens, so a value left over from an earlier pick
    ''' is not mistaken for a new choice.
    ''' </summary>
    Private Sub btnAgente_Click(sender As Object, e As EventArgs) Handles btnAgente.Click
        intElementoSel = 0
        visElencoNominativiPerDoc(Me, 0, 3)
        ' The typed text is saved before PopolaCmbAgente rebinds the combo, because rebinding can
        ' replace it.
        Dim valAgente As String = Trim(cmbAgente.Text)
        PopolaCmbAgente()
        ' Choosing an agent always clears the customer combo.
        cmbCliente.Text = Nothing
        ' A zero intElementoSel means nothing was picked. In that case the earlier text is put
        ' back, or the box is left empty if there was none. Otherwise the record is selected by
        ' its IDAnagrafica.
        If intElementoSel = Nothing Or intElementoSel = Nothing Then
            If Len2(valAgente) = 0 Then
                cmbAgente.Text = Nothing
            Else
                cmbAgente.Text = valAgente
            End If
        Else
            cmbAgente.SelectedValue = intElementoSel
        End If

        ' Refilters unconditionally once the combo is settled, whatever bitAvviaFiltro holds.
        Filtrarecord()

    End Sub

    Private Sub lnkDelFiltroAgente_Click(sender As Object, e As EventArgs) Handles lnkDelFiltroAgente.Click
        ' Clearing the text can already trigger a refilter through cmbAgente_TextChanged when
        ' bitAvviaFiltro is True. The explicit call makes sure the grid is refiltered even when it
        ' is False.
        cmbAgente.Text = Nothing
        Filtrarecord()
    End Sub

    ''' <summary>
    ''' Each document-type checkbox refilters on every click, without the bitAvviaFiltro guard.
    ''' </summary>
    Private Sub chkDDT_Click(sender As Object, e As EventArgs) Handles chkDDT.Click
        Filtrarecord()
    End Sub

    Private Sub chkFattVendita_Click(sender As Object, e As EventArgs) Handles chkFattVendita.Click
        Filtrarecord()
    End Sub

    Private Sub chkScaricoNonfiscale_Click(sender As Object, e As EventArgs) Handles chkScaricoNonfiscale.Click
        Filtrarecord()
    End Sub

    Private Sub chkResoAlFornitore_Click(sender As Object, e As EventArgs) Handles chkResoAlFornitore.Click
        Filtrarecord()
    End Sub

    Private Sub chkNotaDiCredito_Click(sender As Object, e As EventArgs) Handles chkNotaDiCredito.Click
        Filtrarecord()
    End Sub

    Private Sub chkVenditaBanco_Click(sender As Object, e As EventArgs) Handles chkVenditaBanco.Click
        Filtrarecord()
    End Sub

    Private Sub chkDDTAcquisto_Click(sender As Object, e As EventArgs) Handles chkDDTAcquisto.Click
        Filtrarecord()
    End Sub

    Private Sub chkFattCarico_Click(sender As Object, e As EventArgs) Handles chkFattCarico.Click
        Filtrarecord()
    End Sub

    Private Sub chkCaricoNonFiscale_Click(sender As Object, e As EventArgs) Handles chkCaricoNonFiscale.Click
        Filtrarecord()
    End Sub

    Private Sub chkresoDaCliente_Click(sender As Object, e As EventArgs) Handles chkresoDaCliente.Click
        Filtrarecord()
    End Sub

    ''' <summary>
    ''' Acts on CurrentCell rather than the event arguments. Only two columns respond: Descrizione
    ''' opens the article, and colCausale opens the source document. Double-clicks anywhere else do
    ''' nothing.
    ''' </summary>
    Private Sub dgStatistiche_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgStatistiche.CellDoubleClick

        If Not (dgStatistiche.Rows.Count = 0) Then

            Dim CellCorrente As DataGridViewCell

            CellCorrente = dgStatistiche.CurrentCell
            Dim colCorrente As Integer = CellCorrente.ColumnIndex
            Dim rigaCorrente As Integer = CellCorrente.RowIndex

            ' The article ID is read before the column is checked, so every double-click on a
            ' non-empty grid needs a value in IDArticolo.
            Dim intIDArticolo As Integer = dgStatistiche.Item("IDArticolo", rigaCorrente).Value

            If dgStatistiche.Rows(rigaCorrente).Cells("Descrizione").ColumnIndex = colCorrente Then

                Dim selRow As DataGridViewRow
                Dim idxRiga As Integer
                'recupera la riga corrente:
                selRow = dgStatistiche.CurrentRow
                idxRiga = selRow.Index

                'VERIFICA SE L' ARTICOLO ESISTE ANCORA

                Dim intquantitarecord As Integer

                ' Counts the matching ARTICOLI rows first, so an article deleted since the
                ' statistics were loaded shows a message instead of opening an empty form.
                intquantitarecord = cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'", Nothing)

                If intquantitarecord > 0 Then

                    Dim frm As New Form_Articoli
                    ' Without privilege 3 the handler leaves before the article form is
                    ' configured. The grid selection is then left untouched.
                    If verificaPrivilegi(3, intIDUtenteConnesso) = False Then
                        Exit Sub
                    End If
                    frm.Text = "Anagrafica Articoli - " & My.Application.Info.Title
                    frm.Owner = Me
                    ' AttivaFiltroInCmb is held at 0 while PopolaComboBox fills the combos and set
                    ' to 1 afterwards. Filtering and positioning on the article come only after
                    ' that.
                    frm.AttivaFiltroInCmb = 0
                    frm.PopolaComboBox()
                    frm.AttivaFiltroInCmb = 1
                    frm.ImpostazioniInizialiMagazzino(intIDArticolo)
                    frm.FIltraArticolo(intIDArticolo)
                    frm.MOdalitaMOdificaInDocumento()
                    frm.ShowDialog()

                Else
                    MessageBox.Show("L'articolo non è più disponibile ", "Articolo inesistente", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub

                End If

                ' After the modal form closes, row 0 is deselected and the row that was
                ' double-clicked is selected again.
                dgStatistiche.Rows(0).Selected = False
                dgStatistiche.Rows(idxRiga).Selected = True

            End If

            If dgStatistiche.Rows(rigaCorrente).Cells("colCausale").ColumnIndex = colCorrente Then

                Dim intIDDoc As Integer = dgStatistiche.Item("colIDDoc", rigaCorrente).Value

                ' A zero or empty document ID means the row has no source document, so nothing
                ' opens.
                If intIDDoc > 0 Then

                    Dim selRow As DataGridViewRow
                    Dim idxRiga As Integer
                    'recupera la riga corrente:
                    selRow = dgStatistiche.CurrentRow
                    idxRiga = selRow.Index

                    VisualizzaDoc(intIDDoc)
                    ' Refilters after the document window closes, so the grid is reloaded before
                    ' the previous row index is selected again. That index then points to whatever
                    ' row now sits at that position.
                    Filtrarecord()
                    dgStatistiche.Rows(0).Selected = False
                    dgStatistiche.Rows(idxRiga).Selected = True

                End If

            End If


        End If

    End Sub

    ''' <summary>
    ''' The document type comes from ColIDTipoDoc of the grid's current row, not from a parameter.
    ''' The caller must therefore leave the current row on the document being opened.
    ''' </summary>
    Sub VisualizzaDoc(ByVal intIDDoc As Integer)

        If Not (dgStatistiche.RowCount = 0) Then

            Dim CellCorrente As DataGridViewCell

            CellCorrente = dgStatistiche.CurrentCell
            Dim colCorrente As Integer = CellCorrente.ColumnIndex

            Dim idxRiga As Integer

            Dim idxTipoDoc As Integer
            Dim TipoDngressoUscita As String

            idxRiga = dgStatistiche.CurrentRow.Index

            idxTipoDoc = dgStatistiche.Item("ColIDTipoDoc", idxRiga).Value
            TipoDngressoUscita = Nothing

            ' For an Integer, Nothing means zero, so an ID of 0 shows the prompt and opens
            ' nothing.
            If intIDDoc = Nothing Then
                MessageBox.Show("Selezionare un documento!")
                Exit Sub
            End If

            Dim idxRigaSel As Integer
            idxRigaSel = dgStatistiche.CurrentRow.Index
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()


            ' Each IDTipoDoc value selects its own opener. Type 2 first looks up its direction
            ' through SQL_RicavaTipoFatt and passes it on. Type 12 and every unlisted type go to
            ' ApriDocumentoDiVendita with no direction.
            Select Case idxTipoDoc
                Case 12
                    ApriDocumentoDiVendita(Me, intIDDoc, idxTipoDoc, Nothing)
                Case 2
                    TipoDngressoUscita = SQL_RicavaTipoFatt(intIDDoc)
                    ApriDocumentoDiVendita(Me, intIDDoc, idxTipoDoc, TipoDngressoUscita)
                Case 8
                    ApriVenditaBanco(Me, intIDDoc)
                Case 10
                    ApriRegFattCarico(Me, intIDDoc, idxTipoDoc)
                Case 15
                    ApriMovCaricoNonFiscale(Me, intIDDoc, idxTipoDoc)
                Case 11
                    ApriDDTDaFornitore(Me, intIDDoc)
                Case 3
                    ApriFatturaFornitore(Me, intIDDoc)
                Case 13
                    ApriRegNotaAccFornitore(Me, intIDDoc)
                Case 16
                    ApriResoDaCliente(Me, intIDDoc, idxTipoDoc)
                Case 20
                    ' Type 20 is the only case that passes an extra False flag to its opener.
                    ApriDocSpostamentoMagazzino(Me, intIDDoc, False)
                Case 21
                    ApriDocScarico_NonFiscale(Me, intIDDoc, idxTipoDoc)
                Case Else
                    ApriDocumentoDiVendita(Me, intIDDoc, idxTipoDoc, Nothing)
            End Select

            ' The cursor and Attendere are reset only after the opener returns. An exception from
            ' an opener would leave the wait cursor showing.
            Me.Cursor = Cursors.Default
            Attendere.Close()

        End If

    End Sub

End Class
