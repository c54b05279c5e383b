Imports System.Data.SqlClient
Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every column of the TabDocumenti row with the given IDDocumento and copies the fields
    ''' into the screen in a fixed order. The order is: customer and card, price list, numbering,
    ''' user, totals, discount, recipient, payment method and instalment grid, paid status, bank,
    ''' receipt and VAT-included flags, then the detail lines and cell formatting. If no row
    ''' matches, the loop never runs. In that case only the button text, Registra and intIDFattura
    ''' change, and every control keeps its previous content.
    ''' </summary>
    Sub SQLVIsualizzaDocumento(ByVal intIDDoc As Integer)

        btnRegistra.Text = "Modifica"
        Registra = False

        ' Stored in the field first, because the query and the later calls to
        ' FiltraPagamentiCliente and SQLvisDettDocCaricato read it from here.
        intIDFattura = intIDDoc

        Dim strSQL As String
        ' The ID is concatenated as a quoted literal, e.g. 42 gives WHERE IDDocumento = '42'. With
        ' SELECT *, every column read below by name must exist in TabDocumenti, or r2.Item throws
        ' IndexOutOfRangeException.
        strSQL = "SELECT * " _
            & "FROM TabDocumenti " _
            & "WHERE IDDocumento = '" & intIDFattura & "'"

        Dim cmd2 As SqlCommand = cl._command_for_SqlDataReader(strSQL, Nothing, Nothing, 0)

        ' CommandBehavior.CloseConnection ties the connection's lifetime to the reader, so
        ' r2.Close after the loop also closes the connection.
        Dim r2 As SqlDataReader = cmd2.ExecuteReader(CommandBehavior.CloseConnection)
        Try
        While r2.Read
            txtIDFattura.Text = intIDFattura
            ' OrElse matters here: for a DBNull value the comparison with 0 is never evaluated, so
            ' the check can't fail on a null ID.
            If r2.Item("IDAnagrafica") Is System.DBNull.Value OrElse r2.Item("IDAnagrafica") = 0 Then

                intIDCliente = 0

                ' In this branch txtCliente is not filled from RagSociale_Nominativo; the
                ' generic-customer setup takes over the customer fields.
                ImpostaXClienteGenerico()

            Else

                intIDCliente = r2.Item("IDAnagrafica")

                txtCliente.Text = Trim(r2.Item("RagSociale_Nominativo"))

                If gestFidelityCard = True Then

                    Dim sql_ As String

                    sql_ = String.Format("SELECT CodTesseraPunti From ANAGRAFICA WHERE IDAnagrafica = '{0}'", intIDCliente)

                    Dim strCodTessera As String = cl.sqlScalar_str(sql_)

                    ' Whether the card counts as active depends only on the length test. A code
                    ' with surrounding spaces is shown trimmed, e.g. " 123 " appears as "123".
                    If Not VerificaLunghezzaNulla.Len2(strCodTessera) = 0 Then

                        txtCodTesseraPunti.Text = Trim(strCodTessera)

                        tesseraFidelityAttiva = True

                    Else

                        txtCodTesseraPunti.Text = ""

                        tesseraFidelityAttiva = False

                    End If
                End If


            End If

            ' For the generic customer this shows 0.
            txtIDCliente.Text = intIDCliente

            ' A real customer gets the price list returned by ListinoCliente. Customer 0 gets
            ' _ListinoPredefCasseVBanco instead. Both are applied through SelectedValue, so the
            ' combo must be bound with matching values.
            If intIDCliente <> 0 Then
                cmbListino.SelectedValue = ModSQL_TabListiniDescrizione.ListinoCliente(intIDCliente)
            Else
                Dim intListinoPredef As Integer = _ListinoPredefCasseVBanco()

                cmbListino.SelectedValue = intListinoPredef

            End If

            Dim intNumeroDocumento As Integer = r2.Item("NumeroDocumento")
            txtNumDoc.Text = r2.Item("NumeroDocumento")

            Dim strNumSec As String
            ' A null NumSec becomes Nothing, and assigning Nothing to a Label's Text leaves it
            ' empty.
            If r2.Item("NumSec") Is System.DBNull.Value Then

                strNumSec = Nothing

            Else
                strNumSec = Trim(r2.Item("NumSec"))

            End If
            cmbNr2.Text = strNumSec


            intAnnoDocumento = r2.Item("AnnoDocumento")

            ' The year is prefixed with a slash so that it reads as a suffix to txtNumDoc. For
            ' example, number 12 followed by this label displays as 12/ plus the year.
            txtNumerazAnno.Text = Trim("/" & Convert.ToString(intAnnoDocumento))

            ' The date value is converted to text implicitly (Option Strict Off), and the
            ' DateTimePicker parses that text back into its own value.
            DataDoc.Text = r2.Item("DataDocumento")

            Dim dtmDataDocumento As Date = r2.Item("DataDocumento")

            ' A null or zero IDUtente both end up as 0 in intIDUtente.
            If r2.Item("IDUtente") Is System.DBNull.Value OrElse r2.Item("IDUtente") = 0 Then
                intIDUtente = 0
            Else
                intIDUtente = r2.Item("IDUtente")
            End If


            ' Every amount is rounded to SQL_intNumDecTotDoc decimals and grouped by the current
            ' culture. With two decimals and an Italian regional setting, 1234.5 shows as
            ' "1.234,50". These total columns must be non-null, since FormatNumber can't convert
            ' DBNull.
            lblTotIvato.Text = FormatNumber(r2.Item("TotaleIvato"), SQL_intNumDecTotDoc)

            txtTotImponibile.Text = FormatNumber(r2.Item("TotaleImponibile"), SQL_intNumDecTotDoc)

            txtTotIVA.Text = FormatNumber(r2.Item("TotaleIVA"), SQL_intNumDecTotDoc)


            txtContante.Text = FormatNumber(r2.Item("Contante"), SQL_intNumDecTotDoc)

            txtResto.Text = FormatNumber(r2.Item("Resto"), SQL_intNumDecTotDoc)

            ' The null or empty check guards the Decimal conversion, so a missing value never
            ' reaches the cast.
            If Not (r2.Item("PrezzoSpesa") Is System.DBNull.Value OrElse VerificaLunghezzaNulla.Len2(r2.Item("PrezzoSpesa")) = 0) Then
                Dim dcmPrezzoSpesa As Decimal = r2.Item("PrezzoSpesa")
            End If

            If Not (r2.Item("AliqIVASpesa") Is System.DBNull.Value OrElse VerificaLunghezzaNulla.Len2(r2.Item("AliqIVASpesa")) = 0) Then
                Dim decAliqIVASpesa As Decimal = r2.Item("AliqIVASpesa")
            End If


            ' A null or empty discount is displayed as a formatted zero, e.g. "0,00" with two
            ' decimals, instead of failing in FormatNumber.
            If r2.Item("Sconto") Is System.DBNull.Value OrElse VerificaLunghezzaNulla.Len2(r2.Item("Sconto")) = 0 Then

                lblScontoTot.Text = FormatNumber(0, SQL_intNumDecTotDoc)

            Else
                lblScontoTot.Text = FormatNumber(r2.Item("Sconto"), SQL_intNumDecTotDoc)

            End If

            ' The recipient block is copied from the document row itself, not from the customer
            ' registry. Each of these columns must be non-null, because Trim on a DBNull raises
            ' InvalidCastException.
            txtRagSoc_D.Text = Trim(r2.Item("RagSociale_Nominativo"))

            txtIndirizzo_D.Text = Trim(r2.Item("Indirizzo"))

            txtCittà_D.Text = Trim(r2.Item("Città"))

            txtProvincia_D.Text = Trim(r2.Item("Provincia"))

            txtCap_D.Text = Trim(r2.Item("Cap"))

            cmbNazione_D.Text = Trim(r2.Item("Nazione"))

            txtPIVA_D.Text = Trim(r2.Item("Piva"))

            txtCF_D.Text = Trim(r2.Item("CodiceFiscale"))

            Dim intIDModPagamento As Integer
            ' A null or 0 payment method clears the combo text. Any other value selects the
            ' matching item through SelectedValue.
            If r2.Item("IDModPagamento") Is System.DBNull.Value OrElse r2.Item("IDModPagamento") = 0 Then
                cmbPagamento.Text = Nothing

                intIDModPagamento = 0
            Else
                intIDModPagamento = r2.Item("IDModPagamento")

                cmbPagamento.SelectedValue = intIDModPagamento
            End If

            ' Runs inside the row loop with the current field values. It rebuilds dgRatePagamenti
            ' for intIDFattura and intTipoDocumento; intTipoDocumento is not set from this row in
            ' this method.
            FiltraPagamentiCliente(intIDFattura, intTipoDocumento)

            If Not (r2.Item("Acconto") Is System.DBNull.Value OrElse VerificaLunghezzaNulla.Len2(r2.Item("Acconto")) = 0) Then
                Dim dcmAcconto As Decimal = r2.Item("Acconto")
            End If

            txtSaldato.Text = FormatNumber(r2.Item("TotaleSaldato"), SQL_intNumDecTotDoc)
            txtDaSaldare.Text = FormatNumber(r2.Item("TotaleSaldoResiduo"), SQL_intNumDecTotDoc)

            ' The payment total box repeats TotaleIvato, so it matches lblTotIvato.
            txtTotImportoPagamento.Text = FormatNumber(r2.Item("TotaleIvato"), SQL_intNumDecTotDoc)

            Dim strDataSaldoDoc As String
            ' Pagato is converted straight to Boolean, so this column must be non-null. A null
            ' DataSaldoDoc leaves the masked date box empty; otherwise the date is converted to
            ' text implicitly and then filtered by the box's mask.
            Dim blnPagato As Boolean = r2.Item("Pagato")
            If r2.Item("DataSaldoDoc") Is System.DBNull.Value Then
                strDataSaldoDoc = Nothing
            Else
                strDataSaldoDoc = r2.Item("DataSaldoDoc")
            End If

            ' A paid document turns the panel light green and shows the link that changes the
            ' settlement date. An unpaid one turns it salmon and hides the link. The date text is
            ' written in both branches.
            If blnPagato Then

                opzDocSaldato.Checked = True
                panInfoPagDoc.BackColor = Color.LightGreen
                txtDataSaldoDoc.Text = strDataSaldoDoc

                linkModDataSaldoDoc.Visible = True
            Else
                opzDocSaldato.Checked = False

                panInfoPagDoc.BackColor = Color.Salmon
                txtDataSaldoDoc.Text = strDataSaldoDoc
                linkModDataSaldoDoc.Visible = False

            End If

            ' Only a null IDBanca falls back to the company's default bank. A stored 0, unlike the
            ' other IDs here, is passed on to DatiBancaPerIDBanca as is.
            If r2.Item("IDBanca") Is System.DBNull.Value Then

                BancaPredefinitaAzienda()


            Else
                Dim intIDBanca As Integer = r2.Item("IDBanca")
                DatiBancaPerIDBanca(intIDBanca)
            End If

            ' A null value leaves the receipt flag unchecked; otherwise the stored Boolean is
            ' applied directly.
            If r2.Item("ScontrinoEmesso") Is System.DBNull.Value Then
                opzScontrinoOK.Checked = False
            Else
                opzScontrinoOK.Checked = r2.Item("ScontrinoEmesso")

            End If

            ' A null value is treated as prices without VAT; otherwise the stored flag is used.
            If r2.Item("DocConPrzIvati") Is System.DBNull.Value Then
                opzInsPrzIvato.Checked = False
            Else
                opzInsPrzIvato.Checked = r2.Item("DocConPrzIvati")

            End If

            ' Called only after both check boxes have been set from the row. Detail lines are
            ' loaded next, and the amount cells are formatted last, once the grid holds them.
            SelezionaIvatoNonIvato()

            SQLvisDettDocCaricato(intIDFattura)

            FormattaDGCelleImporto()


        End While
        Finally
        ' Because of CloseConnection, closing the reader here also releases the connection opened
        ' for the query.
        r2.Close()
        End Try

        Me.ResumeLayout()

    End Sub
    ''' <summary>
    ''' Builds a filter fragment for one document and type, and gets the matching instalments from
    ''' SQL_DSTabPagamenti, reading only Tables(0). It then appends one grid row per record.
    ''' Required columns are converted with CInt, CDec, CStr or CBool without a null check. Optional
    ''' columns fall back to 0, "" or False.
    ''' </summary>
    Sub FiltraPagamentiCliente(ByVal intIDDoc As Integer, intTipoDoc As Integer)


        ' Cleared first, so reloading a document replaces its instalments instead of appending
        ' them a second time.
        dgRatePagamenti.Rows.Clear()


        Dim strSQL As New System.Text.StringBuilder

        ' The fragment begins with " AND ", so it is meant to follow an existing condition. For
        ' document 15 of type 3 it reads " AND IDDocumento = '15' AND TipoDocumento = '3'".
        strSQL.Append(" AND IDDocumento = '" & intIDDoc & "' AND " _
                      & "TipoDocumento = '" & intTipoDoc & "'")


        Dim strDataScadenzaRata As String
        Dim intIDPagamento As Integer
        Dim intIDModPagamento As Integer
        Dim dcmImportoRata As Decimal
        Dim strDescrizioneRata As String
        Dim blnSaldato As Boolean
        Dim blnEntrata As Boolean
        Dim blnUscita As Boolean
        Dim intTipDoc As Integer
        Dim strDescrizDoc As String
        Dim strNumDoc As String

        Dim dcmImportoDoc As Decimal

        Dim intIDAnagrafica As Integer
        Dim intIDFornitore As Integer

        Dim strRagSoc As String

        Dim strDataFattura As String

        Dim strAccreditoInConto As String

        Dim strDataPagamento As String

        Dim intTipoConto As Integer

        Dim blnBloccato As Boolean

        Dim dcmImportoSaldato As Decimal
        Dim dcmImportoResiduo As Decimal

        Dim intIDBancaNominativo As Integer
        Dim intIDBancaAzienda As Integer
        Dim strDescrBancaAzienda As String
        Dim strDescrbancaNominativo As String
        Dim strNote As String

        Dim strTipoPagamento As String = Nothing

        Dim blnAssegnoIncassato As Boolean
        Dim strDataVersamentoAssegno As String
        Dim strRibaEmessa As Boolean

        Dim dtsTabPagamenti As DataSet = SQL_DSTabPagamenti(strSQL.ToString, Nothing)


        ' With no matching records, the loop doesn't run and the grid stays empty.
        For indR As Integer = 0 To dtsTabPagamenti.Tables(0).Rows.Count - 1
            ' This conversion and the other unguarded ones below throw InvalidCastException on a
            ' DBNull value. Rows added for earlier records stay in the grid when that happens.
            intIDPagamento = CInt(dtsTabPagamenti.Tables(0).Rows(indR)("IDPagamento"))

            intIDModPagamento = CInt(dtsTabPagamenti.Tables(0).Rows(indR)("IDModPagamento"))


            strDataScadenzaRata = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("DataScadenzaRata"))

            dcmImportoRata = CDec(dtsTabPagamenti.Tables(0).Rows(indR)("ImportoRata"))

            strDescrizioneRata = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("DescrizionePagamento"))

            blnSaldato = CBool(dtsTabPagamenti.Tables(0).Rows(indR)("Saldato"))

            blnEntrata = CBool(dtsTabPagamenti.Tables(0).Rows(indR)("Entrata"))

            blnUscita = CBool(dtsTabPagamenti.Tables(0).Rows(indR)("Uscita"))


            Dim blnAcconto As Boolean

            If dtsTabPagamenti.Tables(0).Rows(indR)("Acconto") Is DBNull.Value Then


            Else

                blnAcconto = CBool(dtsTabPagamenti.Tables(0).Rows(indR)("Acconto"))

            End If


            strDescrizDoc = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("DescrizioneDoc"))

            strNumDoc = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("NumeroDocumento"))

            dcmImportoDoc = CDec(dtsTabPagamenti.Tables(0).Rows(indR)("ImportoDocumento"))

            intIDAnagrafica = CInt(dtsTabPagamenti.Tables(0).Rows(indR)("IDAnagrafica"))

            strRagSoc = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("RagSociale_Nominativo"))

            strDataFattura = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("DataFattura"))

            ' From here on the optional columns are defaulted instead of converted: text becomes
            ' "", bank IDs become 0, and flags become False.
            If dtsTabPagamenti.Tables(0).Rows(indR)("AccreditoIn") Is DBNull.Value Then
                strAccreditoInConto = ""
            Else
                strAccreditoInConto = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("AccreditoIn"))

            End If

            If dtsTabPagamenti.Tables(0).Rows(indR)("DataPagamento") Is DBNull.Value Then
                strDataPagamento = ""
            Else
                strDataPagamento = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("DataPagamento"))
            End If

            intTipoConto = CInt(dtsTabPagamenti.Tables(0).Rows(indR)("IDTipoConto"))

            blnBloccato = CBool(dtsTabPagamenti.Tables(0).Rows(indR)("Bloccato"))

            dcmImportoSaldato = CDec(dtsTabPagamenti.Tables(0).Rows(indR)("ImportoSaldato"))
            dcmImportoResiduo = CDec(dtsTabPagamenti.Tables(0).Rows(indR)("ImportoResiduo"))

            If dtsTabPagamenti.Tables(0).Rows(indR)("IDBancaNominativo") Is DBNull.Value Then
                intIDBancaNominativo = 0
            Else
                intIDBancaNominativo = CInt(dtsTabPagamenti.Tables(0).Rows(indR)("IDBancaNominativo"))

            End If
            If dtsTabPagamenti.Tables(0).Rows(indR)("IDBancaAzienda") Is DBNull.Value Then
                intIDBancaAzienda = 0
            Else
                intIDBancaAzienda = CInt(dtsTabPagamenti.Tables(0).Rows(indR)("IDBancaAzienda"))

            End If
            If dtsTabPagamenti.Tables(0).Rows(indR)("DescrBancaAzienda") Is DBNull.Value Then
                strDescrBancaAzienda = ""
            Else
                strDescrBancaAzienda = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("DescrBancaAzienda"))

            End If
            If dtsTabPagamenti.Tables(0).Rows(indR)("DescrbancaNominativo") Is DBNull.Value Then
                strDescrbancaNominativo = ""
            Else
                strDescrbancaNominativo = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("DescrbancaNominativo"))

            End If
            If dtsTabPagamenti.Tables(0).Rows(indR)("Note") Is DBNull.Value Then
                strNote = ""
            Else
                strNote = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("Note"))
            End If

            If dtsTabPagamenti.Tables(0).Rows(indR)("TipoPagamento") Is DBNull.Value Then
                strTipoPagamento = ""
            Else
                strTipoPagamento = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("TipoPagamento"))


            End If

            If dtsTabPagamenti.Tables(0).Rows(indR)("AssegnoIncassato") Is DBNull.Value Then
                blnAssegnoIncassato = False
            Else
                blnAssegnoIncassato = CBool(dtsTabPagamenti.Tables(0).Rows(indR)("AssegnoIncassato"))


            End If
            If dtsTabPagamenti.Tables(0).Rows(indR)("DataVersamentoAssegno") Is DBNull.Value Then
                strDataVersamentoAssegno = ""
            Else
                strDataVersamentoAssegno = CStr(dtsTabPagamenti.Tables(0).Rows(indR)("DataVersamentoAssegno"))


            End If

            ' A null RibaEmessa counts as not issued.
            If dtsTabPagamenti.Tables(0).Rows(indR)("RibaEmessa") Is DBNull.Value Then
                strRibaEmessa = False
            Else
                strRibaEmessa = CBool(dtsTabPagamenti.Tables(0).Rows(indR)("RibaEmessa"))


            End If


            ' RowCount taken before Add equals the index of the new row only when the grid shows
            ' no new-row placeholder (AllowUserToAddRows False), because RowCount counts that
            ' placeholder too.
            Dim intR As Integer = 0
            intR = dgRatePagamenti.RowCount

            dgRatePagamenti.Rows.Add()

            ' Every cell is addressed by column Name and the index captured above. The values are
            ' written one by one after Rows.Add, which creates an empty row.
            dgRatePagamenti.Item("dgIDPagamento", intR).Value = intIDPagamento
            ' The document ID comes from the parameter, not from the payment record.
            dgRatePagamenti.Item("dgIDDocumento", intR).Value = intIDDoc

            dgRatePagamenti.Item("dgIDModPagamento", intR).Value = intIDModPagamento

            dgRatePagamenti.Item("dgDataRata", intR).Value = strDataScadenzaRata
            dgRatePagamenti.Item("dgImportoRata", intR).Value = dcmImportoRata
            dgRatePagamenti.Item("dgDescrizionePagamento", intR).Value = strDescrizioneRata
            dgRatePagamenti.Item("dgSaldato", intR).Value = blnSaldato

            dgRatePagamenti.Item("dgEntrata", intR).Value = blnEntrata
            dgRatePagamenti.Item("dgUscita", intR).Value = blnUscita


            ' Takes the form field intTipoDocumento, not the intTipoDoc parameter. The two are
            ' equal when this method is called from SQLVIsualizzaDocumento.
            dgRatePagamenti.Item("dgTipoDocumento", intR).Value = intTipoDocumento
            dgRatePagamenti.Item("dgDescrizioneDoc", intR).Value = strDescrizDoc
            dgRatePagamenti.Item("dgNumeroDocumento", intR).Value = strNumDoc

            dgRatePagamenti.Item("dgImportoDocumento", intR).Value = dcmImportoDoc

            dgRatePagamenti.Item("dgIDAnagrafica", intR).Value = intIDAnagrafica

            dgRatePagamenti.Item("dgIDFornitore", intR).Value = intIDFornitore

            dgRatePagamenti.Item("dgRagSociale", intR).Value = strRagSoc

            dgRatePagamenti.Item("dgDataFattura", intR).Value = strDataFattura

            dgRatePagamenti.Item("dgAccreditoInConto", intR).Value = strAccreditoInConto

            dgRatePagamenti.Item("dgDataPagamento", intR).Value = strDataPagamento

            dgRatePagamenti.Item("dgTipoConto", intR).Value = intTipoConto

            dgRatePagamenti.Item("dgBloccato", intR).Value = blnBloccato

            dgRatePagamenti.Item("dgImportoSaldato", intR).Value = dcmImportoSaldato
            dgRatePagamenti.Item("dgImportoResiduo", intR).Value = dcmImportoResiduo

            dgRatePagamenti.Item("dgIDBancaNominativo", intR).Value = intIDBancaNominativo
            dgRatePagamenti.Item("dgIDBancaAzienda", intR).Value = intIDBancaAzienda
            dgRatePagamenti.Item("dgDescrBancaAzienda", intR).Value = strDescrBancaAzienda
            dgRatePagamenti.Item("dgDescrbancaNominativo", intR).Value = strDescrbancaNominativo
            dgRatePagamenti.Item("dgNote", intR).Value = strNote

            dgRatePagamenti.Item("dgTipoPagamento", intR).Value = strTipoPagamento

            dgRatePagamenti.Item("ColAssegnoIncassato", intR).Value = blnAssegnoIncassato
            dgRatePagamenti.Item("ColDataVersAssegni", intR).Value = strDataVersamentoAssegno
            dgRatePagamenti.Item("colRibaEmessa", intR).Value = strRibaEmessa

            intR = intR + 1

        Next
    End Sub

End Class
