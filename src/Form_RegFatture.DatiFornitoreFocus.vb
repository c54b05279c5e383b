Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the filter by joining the ID into a quoted string and walks every returned row. Each
    ''' row overwrites the same fields, so the last row wins. When nothing matches, the controls and
    ''' fields keep their previous values.
    ''' </summary>
    Sub FiltraDatiFornitore(intIDFornitore As Integer)
        Dim dsFornitore As DataSet = ModSQL_ANAGRAFICA.SQL_DSAnagrafica("AND IDAnagrafica ='" & intIDFornitore & "'")
        For i As Integer = 0 To dsFornitore.Tables(0).Rows.Count - 1

            Dim intIDModPagamento As Integer
            Dim strCentroDiCosto As String
            Dim intIDCentroDiCosto As Integer
            strRagSoc = dsFornitore.Tables(0).Rows(i).Item("DescrizioneNominativo").ToString
            txtNomInModifica.Text = Trim(strRagSoc)
            txtIDFornitore.Text = intIDFornitore

            ' OrElse skips the "0" comparison when the value is DBNull. Either a null or zero
            ' payment ID falls back to the default payment term.
            If dsFornitore.Tables(0).Rows(i).Item("IDModPagamento") Is DBNull.Value OrElse dsFornitore.Tables(0).Rows(i).Item("IDModPagamento") = "0" Then
                intIDModPagamento = ModSQL_TabModalitaPagamento.SQL_Predefinto_InTabModalitaPagamento()
                cmbPagamento.SelectedValue = intIDModPagamento
            Else
                intIDModPagamento = CInt(dsFornitore.Tables(0).Rows(i).Item("IDModPagamento"))
                cmbPagamento.SelectedValue = intIDModPagamento

            End If
            ' A null cost centre clears the selection in cmbCentriDiCosto. A stored code selects
            ' the matching item.
            If dsFornitore.Tables(0).Rows(i).Item("CodCentroDiCosto") Is DBNull.Value Then
                strCentroDiCosto = Nothing
                cmbCentriDiCosto.Text = Nothing
                cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item
            Else
                strCentroDiCosto = dsFornitore.Tables(0).Rows(i).Item("CodCentroDiCosto").ToString

                ' The code is mapped to its ID through TabRifCodici. Each apostrophe is doubled,
                ' so a code such as O'B is sent as O''B and the query stays well formed.
                intIDCentroDiCosto = cl._sqlScalar_int("SELECT ID FROM TabRifCodici WHERE Codice ='" & Replace(strCentroDiCosto, "'", "''") & "'", Nothing)
                cmbCentriDiCosto.SelectedValue = intIDCentroDiCosto
                cmbCentriDiCosto.SelectedValue = intIDCentroDiCosto ' again: under Mono a first set to an ID of no centre (an empty code) selects the bound list's first item


            End If
            txtIDTipologiaSoggetto.Text = (dsFornitore.Tables(0).Rows(i).Item("IDTipologia"))
            txtTipoContatto.Text = dsFornitore.Tables(0).Rows(i).Item("TipoContatto").ToString


            strIndirizzo = dsFornitore.Tables(0).Rows(i).Item("Indirizzo").ToString
            strCitta = dsFornitore.Tables(0).Rows(i).Item("Città").ToString
            strProvincia = dsFornitore.Tables(0).Rows(i).Item("Provincia").ToString
            strCAP = dsFornitore.Tables(0).Rows(i).Item("Cap").ToString
            strNazione = dsFornitore.Tables(0).Rows(i).Item("Nazione").ToString

            strPiva = dsFornitore.Tables(0).Rows(i).Item("Piva").ToString
            strCF = dsFornitore.Tables(0).Rows(i).Item("CodiceFiscale").ToString

            ' The null check must come before CInt, because CInt on DBNull throws
            ' InvalidCastException.
            If dsFornitore.Tables(0).Rows(i).Item("IDDestinazionePred") Is DBNull.Value Then
                intIDDestPredefinita = Nothing
            Else
                intIDDestPredefinita = CInt(dsFornitore.Tables(0).Rows(i).Item("IDDestinazionePred"))

            End If


            ' With no default destination, the goods are delivered to the billing address.
            If intIDDestPredefinita = 0 Then
                strRagSoc2 = strRagSoc
                strIndirizzo2 = dsFornitore.Tables(0).Rows(i).Item("Indirizzo").ToString
                strCitta2 = dsFornitore.Tables(0).Rows(i).Item("Città").ToString
                strProvincia2 = dsFornitore.Tables(0).Rows(i).Item("Provincia").ToString
                strCAP2 = dsFornitore.Tables(0).Rows(i).Item("Cap").ToString
                strNazione2 = dsFornitore.Tables(0).Rows(i).Item("Nazione").ToString

            Else
                Dim Cont As Integer


                ' Counts the destination records for this supplier. With none, the billing address
                ' is used even though a default destination ID is set.
                Cont = Mod_FunzioniSQL.SQL_ContRecInDestinazioneMerce("WHERE IDAnagrafica = '" & intIDFornitore & "'")

                If Not Cont = 0 Then
                    ' Selects the single default destination. The loop keeps the last row. If no
                    ' row matches, the delivery fields keep the values left by the previous call.
                    Dim dsDestMerce As DataSet = SQL_DSDestinazioneMerce("WHERE IDDestinazione = '" & intIDDestPredefinita & "'", "Order by SocietàCL2")


                    For z As Integer = 0 To dsDestMerce.Tables(0).Rows.Count - 1
                        strRagSoc2 = dsDestMerce.Tables(0).Rows(z).Item("SocietàCL2").ToString
                        strIndirizzo2 = dsDestMerce.Tables(0).Rows(z).Item("Indirizzo2").ToString
                        strCitta2 = dsDestMerce.Tables(0).Rows(z).Item("Città2").ToString
                        strProvincia2 = dsDestMerce.Tables(0).Rows(z).Item("Provincia2").ToString
                        strCAP2 = dsDestMerce.Tables(0).Rows(z).Item("CAP2").ToString
                        strNazione2 = dsDestMerce.Tables(0).Rows(z).Item("Nazione2").ToString
                    Next
                Else

                    strRagSoc2 = strRagSoc
                strIndirizzo2 = dsFornitore.Tables(0).Rows(i).Item("Indirizzo").ToString
                strCitta2 = dsFornitore.Tables(0).Rows(i).Item("Città").ToString
                strProvincia2 = dsFornitore.Tables(0).Rows(i).Item("Provincia").ToString
                strCAP2 = dsFornitore.Tables(0).Rows(i).Item("Cap").ToString
                strNazione2 = dsFornitore.Tables(0).Rows(i).Item("Nazione").ToString
                End If

            End If
        Next
    End Sub

#Region "cambio colore campi mentre sono selezionati"

    ''' <summary>
    ''' Focus handlers come in pairs: YellowColor when a control gains focus and WhiteColor when it
    ''' loses focus, so only the active field is highlighted.
    ''' </summary>
    Private Sub dteDataFattura_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteDataFattura.GotFocus

        YellowColor(dteDataFattura)

    End Sub

    Private Sub dteDataFattura_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteDataFattura.LostFocus

        WhiteColor(dteDataFattura)

    End Sub

    ''' <summary>
    ''' Despite its name, this pair handles the events of txtNumFatt, not txtNumDoc.
    ''' </summary>
    Private Sub txtNumDoc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumFatt.GotFocus

        YellowColor(txtNumFatt)

    End Sub

    Private Sub txtNumDoc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumFatt.LostFocus

        WhiteColor(txtNumFatt)

    End Sub


    Private Sub txtNotaDescrizione_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotaDescrizione.GotFocus

        YellowColor(txtNotaDescrizione)

    End Sub

    Private Sub txtNotaDescrizione_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotaDescrizione.LostFocus

        WhiteColor(txtNotaDescrizione)

    End Sub

    ''' <summary>
    ''' This pair has no Handles clause, so it runs only when attached with AddHandler. It colours
    ''' txtTotIvato.
    ''' </summary>
    Private Sub txtImportoFattura_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        YellowColor(txtTotIvato)

    End Sub

    ''' <summary>
    ''' Takes the gross amount in txtTotIvato and splits it into taxable amount and VAT. An empty
    ''' box counts as 0. Text that is not a number makes Convert.ToDecimal throw FormatException.
    ''' </summary>
    Private Sub txtImportoFattura_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        WhiteColor(txtTotIvato)
        Dim TOT_IMPON As Decimal
        Dim TOT_IMPOSTA As Decimal
        Dim TotImponScorporato As Decimal
        ' num is never assigned here, so both VAT calls receive 0.
        Dim num As Integer
        If Len2(txtTotIvato.Text) = 0 Then
            TOT_IMPON = 0
        Else
            TOT_IMPON = Convert.ToDecimal(txtTotIvato.Text)

        End If

        ' Writes the gross amount back with two decimals in the current culture's number format,
        ' so the user sees the normalised value.
        txtTotIvato.Text = FormatNumber(TOT_IMPON, 2)
        ' The net amount is taken out of the gross first, and the VAT is then calculated on that
        ' net amount. The two totals therefore come from the same base.
        TotImponScorporato = Modulo_IvaPredefinita.scorporoIVA(TOT_IMPON, num)

        txtTotImponibile.Text = FormatNumber(TotImponScorporato, 2)

        txtTotIVA.Text = FormatNumber(Modulo_IvaPredefinita.CalcoloIVAApplicata(TotImponScorporato, num), 2)

    End Sub
#End Region

    ''' <summary>
    ''' Resets every field, grid, total and flag for a new invoice. Some steps depend on order:
    ''' numeric boxes are filled before they are read back.
    ''' </summary>
    Sub PulisciCampi()
        _dataRegistrazioneOriginale = Nothing
        _dataDocumentoFornitoreOriginale = Nothing
        ' Instalment amounts use the document-total decimal setting. A setting of 2 gives the
        ' format "N2", so 1234.5 shows with two decimals.
        dgImportoRata.DefaultCellStyle.Format = "N" & ModSQL_TabParametri.SQL_intNumDecTotDoc
        txtTotImportoRate.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecTotDoc)
        lblNotaRate.Text = Nothing

        txtLibero1.Text = Nothing
        txtLibero2.Text = Nothing
        txtLibero3.Text = Nothing

        ' 0 marks that no invoice is loaded. The value is written to txtIDFattura a few lines
        ' later.
        intIDFattura = 0
        txtIDFornitore.Text = 0
        txtIDFornitore.Text = 0
        txtNomInModifica.Text = Nothing

        txtIDFattura.Text = intIDFattura
        cmbCentriDiCosto.Text = Nothing
        cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item
        txtNumDoc.Text = Nothing
        txtDescrizioneConto.Text = Nothing
        txtIDConto.Text = Nothing
        cmbPagamento.Text = Nothing
        txtNumFatt.Text = Nothing
        txtIDTipologiaSoggetto.Text = Nothing
        txtTipoContatto.Text = Nothing

        txtImporto.Text = Nothing
        txtDescrizione.Text = Nothing

        ' These totals must hold numeric text before the CalcolaRitAcconto call below, because
        ' CSng on an empty string throws InvalidCastException.
        txtTotImponibile.Text = FormatNumber(0, 2)
        txtTotIVA.Text = FormatNumber(0, 2)
        txtTotIvato.Text = FormatNumber(0, 2)
        txtRitAccontoSuImp.Text = FormatNumber(0, 2)
        txtNettoAPagare.Text = FormatNumber(0, 2)

        ' Withholding-tax controls are disabled and their label is restored, matching
        ' opzRitenutaAcconto, which is unchecked just after.
        txtPercRitAcconto.Enabled = False
        txtPercRitAccSuImp.Enabled = False
        lblRitAccontoSuImpon.Text = "Rit.Acconto (%) su Tot Impon."
        txtPercRitAcconto.Text = Nothing
        lblRitAccontoSuImpon.Enabled = False
        txtRitAccontoSuImp.Enabled = False
        lblNettoAPagare.Enabled = False
        txtNettoAPagare.Enabled = False

        CalcolaRitAcconto(CSng(txtTotImponibile.Text), CSng(txtTotIvato.Text))

        opzRitenutaAcconto.Checked = False
        Dim SQL_AliquotaPredef_Parametri As Integer

        ' The default VAT rate comes from the parameter table and selects the matching item in
        ' cmbIVA.
        SQL_AliquotaPredef_Parametri = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)

        cmbIVA.SelectedValue = SQL_AliquotaPredef_Parametri

        cmbPagamento.Text = Nothing
        txtAcconto.Text = Nothing
        txtTotImportoRate.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecTotDoc)
        ' Paid, outstanding and payment totals start at zero with two decimals.
        txtSaldato.Text = FormatNumber(0, 2)
        txtDaSaldare.Text = FormatNumber(0, 2)
        txtTotImportoPagamento.Text = FormatNumber(0, 2)

        lblNotaRate.Text = Nothing

        txtDataSaldoDoc.Text = ""
        opzDocSaldato.Checked = False
        ' The panel colour, the unchecked opzDocSaldato and the hidden linkModDataSaldoDoc are
        ' reset together.
        panInfoPagDoc.BackColor = Color.Salmon
        linkModDataSaldoDoc.Visible = False
        dgRatePagamenti.Rows.Clear()
        ' The data source is detached before Rows.Clear, because clearing the rows of a data-bound
        ' DataGridView throws InvalidOperationException.
        dbPagNotaAccredito.DataSource = Nothing
        dbPagNotaAccredito.Rows.Clear()
        dgDettagli.Rows.Clear()
        dgFileAllegati.Rows.Clear()

        ' The attachment preview switches back from the picture box to the browser, and the
        ' browser's content is replaced.
        PictureBox1.Visible = False
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("")

    End Sub

End Class
