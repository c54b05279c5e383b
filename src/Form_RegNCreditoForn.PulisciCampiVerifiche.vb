Partial Public Class Form_RegNCreditoForn

    ' Come in Form_RegFatture (stessa famiglia di form: registrazione documenti fornitore)
    ''' <summary>
    ''' Builds the filter by joining the ID into a quoted string and walks every returned row. Each
    ''' row overwrites the same fields, so the last row wins. When nothing matches, the controls and
    ''' fields keep their previous values.
    ''' </summary>
    Sub FiltraDatiFornitore(intIDFornitore As Integer)
        Dim dsFornitore As DataSet = ModSQL_ANAGRAFICA.SQL_DSAnagrafica("AND IDAnagrafica ='" & intIDFornitore & "'")
        For i As Integer = 0 To dsFornitore.Tables(0).Rows.Count - 1

            Dim intIDModPagamento As Integer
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
        dgDettagli.Rows.Clear()
        dgFileAllegati.Rows.Clear()

        ' The attachment preview switches back from the picture box to the browser, and the
        ' browser's content is replaced.
        PictureBox1.Visible = False
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("")

    End Sub

    ''' <summary>
    ''' Returns True only in edit mode when the number clashes; a True result blocks the save. In
    ''' new-document mode it always returns False, and on a clash it first replaces txtNumDoc with a
    ''' freshly generated number.
    ''' </summary>
    Public Function VerificaEsistNumDoc() As Boolean

        Dim IDFatt As Integer

        ' An empty ID means the document has not been saved yet. Zero is then passed as the ID to
        ' leave out of the clash search.
        If VerificaLunghezzaNulla.Len2(txtIDFattura.Text) = 0 Then
            IDFatt = 0
        Else
            IDFatt = Convert.ToInt32(txtIDFattura.Text)
        End If

        Dim NrSerDoc2 As String

        If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
            NrSerDoc2 = Nothing
        Else
            NrSerDoc2 = Trim(cmbNr2.Text)
        End If

        ' NrSerDoc3 is always Nothing, so the concatenation below adds nothing for it.
        Dim NrSerDoc3 As String = Nothing

        ' The number checked is the internal number followed by the series. For example, "15" with
        ' series "A" is checked as "15A"; with no series it is just "15".
        Dim NrDoc2 As String = Trim(txtNumDoc.Text) & NrSerDoc3 & Trim(NrSerDoc2)

        If Registra = True Then

            ' New-document mode passes 0 as the ID to exclude, so any existing match counts as a
            ' clash.
            If _VerificaNumerazioneEsistente(NrDoc2, 0, intTipoDocumento, True, intAnnoDocumento) > 0 Then
                ' On renumbering, the year is taken from today's date and no longer from the
                ' registration date chosen on the form. intAnnoDocumento keeps this value for the
                ' save that follows.
                DataDocumento = DataNow.Date
                intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)
                ' The empty-series case uses "" here, not Nothing, when asking for a new number.
                If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
                    NrSerDoc2 = ""
                Else
                    NrSerDoc2 = Trim(cmbNr2.Text)
                End If
                ' The new number goes straight into the text box. The caller later reads
                ' Convert.ToInt32(txtNumDoc.Text) again when saving, so the save uses this
                ' replacement.
                txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, NrSerDoc2, intTipoDocumento)
                VerificaEsistNumDoc = False
            End If

        Else

            ' Edit mode passes the form's own ID, presumably so the document being edited does not
            ' count as a clash with itself. On a clash the user is told, focus goes back to the
            ' number box, and True stops the caller.
            If _VerificaNumerazioneEsistente(NrDoc2, IDFatt, intTipoDocumento, False, intAnnoDocumento) > 0 Then
                MessageBox.Show("Il Numero Documento " & Trim(txtNumDoc.Text) & Trim(cmbNr2.Text) & " è già esistente!" & vbCrLf & _
                                vbCrLf & "E' necessario assegnare un altro numero" & vbCrLf, "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNumDoc.Focus()
                VerificaEsistNumDoc = True
                Exit Function
            Else
                VerificaEsistNumDoc = False
            End If

        End If

    End Function

    ''' <summary>
    ''' Returns True when another document of the same type, for the same supplier, has the same
    ''' supplier invoice number and date. In that case it can show a message and moves focus to the
    ''' number box. An empty date, or any database error, returns False without reporting anything.
    ''' </summary>
    Public Function SQL_VerifEsistFatturaFornitore(ByVal VisMsgBox As Boolean) As Boolean
        Dim objSQLConnection As SqlClient.SqlConnection
        Dim objSQLCommand As SqlClient.SqlCommand
        Dim sSQL As String
        Dim sStrAddWHERE As New System.Text.StringBuilder
        Dim intNumPerno As Integer
        Dim intIDFattura, intIDAnagrafica As Integer
        Dim StrNumeroFatt As String
        Dim strDataFatt As String


        If Len2(txtIDFattura.Text) = 0 Then
            ' Nothing for an Integer is 0, so an empty id box leaves 0, and no exclusion is added
            ' below.
            intIDFattura = Nothing
        Else
            intIDFattura = Convert.ToInt32(txtIDFattura.Text)
        End If


        If Len2(txtIDFornitore.Text) = 0 Then
            intIDAnagrafica = Nothing
        Else
            intIDAnagrafica = Convert.ToInt32(txtIDFornitore.Text)
        End If

        StrNumeroFatt = Trim(txtNumFatt.Text)
        strDataFatt = Convert.ToString(dteDataFattura.Text)


        ' The query is skipped when the date text is empty, and the function returns False.
        If Len2(strDataFatt) = 0 Then Exit Function

        ' When the document already has an id, that id is excluded, so a document being edited
        ' never matches itself.
        If intIDFattura = Nothing Or intIDFattura = Nothing Then

        Else

            sStrAddWHERE.Append(" AND IDDocumento <> '" & intIDFattura & "'")

        End If

        ' Number and date are parameters, while the supplier and type are concatenated integers.
        ' The date is sent as the picker's Date value; the display text is used for the message.
        sSQL = " SELECT COUNT(*)" &
               " FROM TabDocumenti" &
               " WHERE NumFattFornitore = @NumFattFornitore AND DataFattFornitore = @DataFattFornitore AND IDAnagrafica = " & intIDAnagrafica & "  AND TipoDocumento = " & intTipoDocumento & " " & sStrAddWHERE.ToString.Substring(0)

        objSQLConnection = New SqlClient.SqlConnection(GetConnectionString)
        Using objSQLConnection
            objSQLCommand = New SqlClient.SqlCommand(sSQL, objSQLConnection)
            objSQLCommand.Parameters.AddWithValue("@NumFattFornitore", StrNumeroFatt)
            objSQLCommand.Parameters.AddWithValue("@DataFattFornitore", dteDataFattura.Value.Date)
            Try
                objSQLConnection.Open()

                ' COUNT(*) always returns one row. Any count above zero means a duplicate.
                If objSQLCommand.ExecuteScalar = Nothing Then
                    intNumPerno = Nothing
                Else
                    intNumPerno = Convert.ToInt32(objSQLCommand.ExecuteScalar)
                End If
                objSQLConnection.Close()
                If intNumPerno > 0 Then
                    If VisMsgBox = True Then MessageBox.Show("La Fattura N° " & Trim(txtNumFatt.Text) + " " & "Data : " & strDataFatt & " del Fornitore: " & Trim(txtNomInModifica.Text) & " già risulta registrata!" & vbCrLf &
                               vbCrLf &
                               "E' necessario assegnare un altro numero" & vbCrLf &
                               "", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    ' Focus moves to the number box even when no message is shown.
                    txtNumFatt.Focus()
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                ' Any failure returns False, the same answer as "no duplicate".
                Exit Function

            End Try
        End Using
    End Function

End Class
