Imports Bukimedia.PrestaSharp.Entities.AuxEntities
Imports ClosedXML.Excel
Imports GalsaNor.cl_file
Imports GalsaNor.ModSQL_aaFatturaRaggruppa
Imports GalsaNor.ModSQL_AggDocumenti
Imports GalsaNor.ModSQL_tabDocumenti
Imports GalsaNor.Mod_SqlDataHelper
Imports GalsaNor.My.Resources
Imports GalsaNor.VariabiliGlobali
Imports System.Data.SqlClient


Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one saved document by ID into the form and switches the form into edit mode. It reads
    ''' the TabDocumenti row with a SqlDataReader and fills the controls from it: issue state,
    ''' customer, price list, number and date, VAT options, totals, withholding, expenses, discount,
    ''' addresses, transport, payment, settlement, bank, detail rows, agent commission, included
    ''' documents and attachments. Several form fields are shared with the helper calls along the
    ''' way, chiefly intIDDocumento, intIDCliente and intTipoDocumento, and the caller must set
    ''' intTipoDocumento beforehand. After the reader closes, the customer's current registry data
    ''' is compared with the document, and that customer's open items are filtered.
    ''' </summary>
    Public Sub SQLVIsualizzaDocumento(intIDDoc As Integer)

        Dim strSql As String, FtCliente As String
        Dim dtrTabelle As SqlDataReader
        Dim intIDModPagamntoAgg As Integer
        Dim bitStato As Boolean
        Dim datDataSaldo As Date?
        Dim intLetto As Integer
        Dim intIDProv As Integer

        Dim txtScontoCliente As String

        Dim dblSpese As Decimal
        Dim dblImponibile As Decimal
        Dim dblAliquotaIva As Decimal
        Dim dblImpostaSpese As Decimal

        Dim strNazioneIniziale_D As String
        Dim strCodNazioneIniziale_D As String
        Dim intIDCli As Integer

        ' Stores the ID in the form-level field before anything else, because the query below and
        ' the transport, payment, detail-row, commission and included-document calls all use
        ' intIDDocumento.
        intIDDocumento = intIDDoc

        ' The button caption changes and Registra is cleared, so saving will update this document
        ' rather than create a new one.
        btnRegistra.Text = "Modifica"
        Registra = False

        txtNomInModifica.Visible = True

        txtIDDoc.Text = intIDDocumento

        ' The loop below normally runs once. If no row matches, no control is filled and the
        ' checks after the loop use whatever value intIDCliente already held.
        strSql = "SELECT * FROM TabDocumenti WHERE IDDocumento = " & intIDDocumento

        Dim cmd As SqlCommand = cl._command_for_SqlDataReader(strSql, Nothing, Nothing, 0)
        ' CommandBehavior.CloseConnection ties the connection to the reader, so the Close call
        ' after the loop also releases the connection.
        dtrTabelle = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Try

        Do While dtrTabelle.Read()

            ' This choice depends only on intTipoDocumento. The DocEmesso block that follows sets
            ' both print options visible in every branch and rewrites chkFattEmessa, so only the
            ' visibility of lblFatturaEmessa and BtnFatturaEmessa is really decided here.
            If intTipoDocumento = eTipoDoc.Fatture Or intTipoDocumento = eTipoDoc.notediAccredito Or intTipoDocumento = eTipoDoc.RicevuteFiscale Or intTipoDocumento = eTipoDoc.FatturaProforma Or intTipoDocumento = eTipoDoc.VenditaDiretta Then
                ' Le fatture o note di accredito saldate possono essere modificate se non sono partite chiuse

                opzStampaPagamentiAggiornati.Visible = True
                opzStampaPagPrimaRegistrazione.Visible = True
                Me.lblFatturaEmessa.Visible = True
                Me.BtnFatturaEmessa.Visible = True
                Me.chkFattEmessa.Checked = True
            Else
                opzStampaPagamentiAggiornati.Visible = False
                opzStampaPagPrimaRegistrazione.Visible = False
                Me.lblFatturaEmessa.Visible = False
                Me.BtnFatturaEmessa.Visible = False
                Me.chkFattEmessa.Checked = False
            End If

            ' DocEmesso has three states. NULL and False both show the unselected image and
            ' preselect updated-payments printing. True shows the selected image and preselects
            ' first-registration printing. The DBNull test comes first so the comparison with True
            ' never sees a DBNull.
            If dtrTabelle("DocEmesso") Is DBNull.Value Then
                BtnFatturaEmessa.BackgroundImage = My.Resources.img_SelectFalse
                chkFattEmessa.Checked = False
                opzStampaPagamentiAggiornati.Visible = True
                opzStampaPagPrimaRegistrazione.Visible = True
                opzStampaPagamentiAggiornati.Checked = True
            ElseIf dtrTabelle("DocEmesso") = True Then
                BtnFatturaEmessa.BackgroundImage = My.Resources.img_select1
                chkFattEmessa.Checked = True
                opzStampaPagamentiAggiornati.Visible = True
                opzStampaPagPrimaRegistrazione.Visible = True
                opzStampaPagPrimaRegistrazione.Checked = True
            Else

                BtnFatturaEmessa.BackgroundImage = My.Resources.img_SelectFalse
                chkFattEmessa.Checked = False
                opzStampaPagamentiAggiornati.Visible = True ' 28.07.2019 era false ma non riesce a Visualizzare i documenti passati
                opzStampaPagPrimaRegistrazione.Visible = True ' 28.07.2019 era false ma non riesce a Visualizzare i documenti passati
                opzStampaPagamentiAggiornati.Checked = True ' 28.07.2019 era false ma non riesce a Visualizzare i documenti passati

            End If

            ' OrElse short-circuits, so the comparison with 0 runs only on a non-null value. With
            ' no customer, intIDCliente is 0, and only type 8 calls ImpostaXClienteGenerico.
            If dtrTabelle("IDAnagrafica") Is DBNull.Value OrElse dtrTabelle("IDAnagrafica") = 0 Then
                intIDCliente = 0
                txtNomInModifica.Text = Nothing
                If intTipoDocumento = eTipoDoc.VenditaDiretta Then
                    ' Carica anagrafica del cliente Generico x default per Vendita al BArCode
                    Call ImpostaXClienteGenerico()
                Else
                    txtNomInModifica.Text = Nothing
                End If
                ' This is written after ImpostaXClienteGenerico, so the box shows intIDCliente as
                ' it stands after that call.
                txtIDAnagrafica.Text = intIDCliente
            Else
                ' Trim returns a String, which is converted back to Integer on assignment.
                intIDCliente = Trim(dtrTabelle("IDAnagrafica"))
                txtNomInModifica.Text = Trim(dtrTabelle("RagSociale_Nominativo"))
                txtIDAnagrafica.Text = intIDCliente
            End If

            If intIDCliente <> 0 Then
                ' The format is forced to FPA12 only for a linked customer flagged as a PA client.
                ' Otherwise cmbFormatoTrasmissione keeps its current text and is not reset.
                If cl.sqlScalar_bit("SELECT bitClientePA FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDCliente) = True Then
                    cmbFormatoTrasmissione.Text = "FPA12"
                End If
            End If

            '             Carica i listini
            '20-08-2013
            If intTipoDocumento = eTipoDoc.Fatture Then
                ' For type 2, a company setting can impose a default price list that overrides the
                ' customer's list. Otherwise, and for other types, the customer's list is used,
                ' falling back to list 1 when ListinoCliente returns 0 or there is no customer.
                ' Type 8 with no customer falls back to the register default instead.
                If _AttivaListinoPrefefInFattura() = True Then
                    Dim myIDListino As Integer = _IDListinoPredefInFatt()
                    cmbListino.SelectedValue = myIDListino
                Else
                    If intIDCliente <> 0 Then
                        If ListinoCliente(intIDCliente) = 0 Then
                            cmbListino.SelectedValue = 1
                        Else
                            cmbListino.SelectedValue = ListinoCliente(intIDCliente)
                        End If
                    Else
                        cmbListino.SelectedValue = 1
                    End If
                End If
            ElseIf intTipoDocumento = eTipoDoc.VenditaDiretta Then
                If intIDCliente <> 0 Then
                    If ListinoCliente(intIDCliente) = 0 Then
                        cmbListino.SelectedValue = 1
                    Else
                        cmbListino.SelectedValue = ListinoCliente(intIDCliente)
                    End If
                Else
                    Dim myIDListino As Integer = _ListinoPredefCasseVBanco()
                    cmbListino.SelectedValue = myIDListino

                End If
            Else
                If intIDCliente <> 0 Then
                    If ListinoCliente(intIDCliente) = 0 Then
                        cmbListino.SelectedValue = 1
                    Else
                        cmbListino.SelectedValue = ListinoCliente(intIDCliente)
                    End If
                Else
                    cmbListino.SelectedValue = 1
                End If
            End If


            Dim intNumDoc As Integer = Trim(dtrTabelle("NumeroDocumento"))
            txtNumDoc.Text = dtrTabelle("NumeroDocumento")

            txtRifOrdineCliente.Text = Trim(dtrTabelle("RifOrdine").ToString)

            Dim strNumSec As String
            ' A NULL NumSec leaves the secondary number combo empty instead of holding a trimmed
            ' value.
            If dtrTabelle("NumSec") Is DBNull.Value Then
                strNumSec = Nothing
            Else
                strNumSec = Trim(dtrTabelle("NumSec"))
            End If

            cmbNr2.Text = strNumSec
            intAnnoDocumento = CInt(dtrTabelle("AnnoDocumento"))
            ' The year is shown with a leading slash after the number box, so year N appears as
            ' "/N".
            txtNumerazAnno.Text = Trim("/" & Convert.ToString(intAnnoDocumento))

            Dim dteDataNulla As Date?
            dteDataNulla = ToNullableDate(dtrTabelle("DataDocumento")) ' Carica una data NULL, senza dare errore se l'utente crea un doc con data inesistente


            ' With a stored date, the picker, DataDocumento and _DataDocumentoOriginale all hold
            ' that date with any time part dropped. Without one, today's date is shown and
            ' _DataDocumentoOriginale stays Nothing, which records that no date was stored.
            If dteDataNulla.HasValue Then
                DataDoc.Value = dteDataNulla.Value.Date
                Dim datDataDocDaCal As Date = dteDataNulla.Value.Date
                DataDocumento = datDataDocDaCal
                _DataDocumentoOriginale = dteDataNulla.Value.Date

            Else
                DataDoc.Value = Date.Today
                Dim datDataDocDaCal As Date = Date.Today
                DataDocumento = Date.Today
                _DataDocumentoOriginale = Nothing
            End If

            If dtrTabelle("IDUtente") Is DBNull.Value OrElse dtrTabelle("IDUtente") = 0 Then
                intIDUtente = 0
            Else
                intIDUtente = CInt(dtrTabelle("IDUtente"))
            End If

            If dtrTabelle("IDDestinazione") Is DBNull.Value OrElse dtrTabelle("IDDestinazione") = 0 Then
            Else
                Dim intIDDesSpidezione As Integer = CInt(dtrTabelle("IDDestinazione"))
            End If

            '19-06-2018 IvaSospesa da import/export
            If intTipoDocumento = eTipoDoc.Fatture Or intTipoDocumento = eTipoDoc.notediAccredito Then
                opzIvaSospesa.Visible = True
                If dtrTabelle("IvaSospesa") Is DBNull.Value Then
                    opzIvaSospesa.Checked = False
                    lblSplitPayment.Visible = False
                Else
                    opzIvaSospesa.Checked = dtrTabelle("IvaSospesa")
                End If
                If opzIvaSospesa.Checked = True Then
                    lblSplitPayment.Visible = True
                Else
                    lblSplitPayment.Visible = False
                End If

                If dtrTabelle("IvaPerCassa") Is DBNull.Value Then
                    opzIvaPerCassa.Checked = False
                Else
                    opzIvaPerCassa.Checked = dtrTabelle("IvaPerCassa")
                End If
            Else
                opzIvaSospesa.Visible = False
                opzIvaSospesa.Checked = False
                lblSplitPayment.Visible = False
                opzIvaPerCassa.Visible = False
                opzIvaPerCassa.Checked = False
            End If


            ' 29.07.2019 GarsaviaGes 2.6
            ' Totali:
            txtTotIvato.Text = FormatNumber(dtrTabelle("TotaleIvato"), SQL_intNumDecTotDoc)
            ' All totals use SQL_intNumDecTotDoc decimals and the current culture's separators.
            ' For example, with 2 decimals a stored 10.5 is shown as 10.50.
            txtTotImponibile.Text = FormatNumber(dtrTabelle("TotaleImponibile"), SQL_intNumDecTotDoc)
            txtTotIVA.Text = FormatNumber(dtrTabelle("TotaleIVA"), SQL_intNumDecTotDoc)
            txtNettoAPagare.Text = FormatNumber(dtrTabelle("NettoAPagare"), SQL_intNumDecTotDoc)


            If dtrTabelle("IDCentroDiCosto") Is DBNull.Value Then
                cmbCentriDiCosto.Text = Nothing
            Else
                cmbCentriDiCosto.SelectedValue = Convert.ToInt32(dtrTabelle("IDCentroDiCosto"))
            End If

            ' A zero withholding percentage means no withholding. The fields are disabled, the
            ' amount is reset to 0 and the percentage on taxable is reset to 100. Otherwise the
            ' stored amount and the percentage on taxable are shown, and the net to pay is written
            ' again from the same column.
            If dtrTabelle("percRitAcconto") = 0 Then
                opzRitenutaAcconto.Checked = False
                opzRitenutaAcconto.BackColor = Color.Transparent
                ' 12.06.2018 aggiunto le tre linee successive
                txtPercRitAcconto.Enabled = False
                txtPercRitAccSuImp.Enabled = False
                lblRitAccontoSuImpon.Text = "Rit.Acconto (%) su Tot Impon."
                txtPercRitAcconto.Text = Nothing
                lblRitAccontoSuImpon.Enabled = False
                txtRitAccontoSuImp.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                txtRitAccontoSuImp.Enabled = False
                txtPercRitAccSuImp.Text = "100"
                lblNettoAPagare.Enabled = False
                txtNettoAPagare.Enabled = False
            Else

                opzRitenutaAcconto.BackColor = Color.Lavender
                opzRitenutaAcconto.Checked = True
                txtRitAccontoSuImp.Text = dtrTabelle("RitAcconto")
                txtNettoAPagare.Text = FormatNumber(dtrTabelle("NettoAPagare"), SQL_intNumDecTotDoc)
                txtPercRitAccSuImp.Text = dtrTabelle("percSuImponRitAcc")
            End If

            'Spese:
            ' Per ora FisoGes non gestisce l'iva sulle spese (30/12/2016)

            If dtrTabelle("DescrizioneSpesa") Is DBNull.Value OrElse Len2(dtrTabelle("DescrizioneSpesa")) = 0 Then
                txtSpesa.Text = Nothing
            Else
                txtSpesa.Text = dtrTabelle("DescrizioneSpesa")
            End If

            If dtrTabelle("PrezzoSpesa") Is DBNull.Value OrElse Len2(dtrTabelle("PrezzoSpesa")) = 0 Then
                dblSpese = 0
            Else
                dblSpese = dtrTabelle("PrezzoSpesa")
            End If

            If dtrTabelle("AliqIVASpesa") Is DBNull.Value OrElse Len2(dtrTabelle("AliqIVASpesa")) = 0 Then
                dblAliquotaIva = 0
            Else
                dblAliquotaIva = dtrTabelle("AliqIVASpesa")
            End If

            ' Spese
            If dtrTabelle("IDSpesaDoc") Is DBNull.Value OrElse dtrTabelle("IDSpesaDoc") = 0 Then
                txtIdSpesa.Text = 0
            Else
                txtIdSpesa.Text = dtrTabelle("IDSpesaDoc")
            End If


            ' Imposta Spesa = (spesa * Aliquota) / 100
            dblImpostaSpese = Convert.ToDecimal((dblSpese * dblAliquotaIva) / 100)

            ' bitAvviaFiltro stays False while the expense and discount boxes are written and
            ' returns to True after the discount. Any code that reads this flag during those
            ' writes sees False.
            bitAvviaFiltro = False
            txtAliqIvaSpesa.Text = FormatNumber(dblAliquotaIva, SQL_intNumDecTotDoc)
            txtImportoSpese.Text = FormatNumber(dblSpese, SQL_intNumDecTotDoc)
            txtImpostaSpesa.Text = FormatNumber(dblImpostaSpese, SQL_intNumDecTotDoc)
            '-----------------------------------------------------------------


            ' Sconto
            If Len2(dtrTabelle("Sconto")) = 0 Or dtrTabelle("Sconto") Is DBNull.Value Then
                ' A missing discount is shown as a formatted zero, so the box always holds a
                ' number in the totals format.
                txtScontoTot.Text = FormatNumber(0, SQL_intNumDecTotDoc)
            Else
                txtScontoTot.Text = FormatNumber(dtrTabelle("Sconto"), SQL_intNumDecTotDoc)
            End If

            bitAvviaFiltro = True
            txtNoteGeneriche.Text = dtrTabelle("NoteGeneriche")
            cmbNotePieDiPagina.Text = dtrTabelle("NotePieDiPagina")

            ' 07.09.2018
            txtIDTipologiaSoggetto.Text = dtrTabelle("IDTipologiaNominativo")
            txtTipoContatto.Text = dtrTabelle("TipoContatto")


            'Destinatario
            txtRagSoc_D.Text = dtrTabelle("RagSociale_Nominativo").ToString

            txtIndirizzo_D.Text = dtrTabelle("Indirizzo").ToString
            txtCittà_D.Text = dtrTabelle("Città").ToString
            txtProvincia_D.Text = dtrTabelle("Provincia").ToString
            txtCap_D.Text = dtrTabelle("Cap").ToString
            cmbNazione_D.Text = dtrTabelle("Nazione").ToString

            ' Fatture PA - 4.09.2019
            Dim strNazione As String = Trim(cmbNazione_D.Text)
            ' The ISO country code is found by matching the country name shown in cmbNazione_D
            ' against the description column, with the name passed through Apici before it is
            ' placed in the quoted literal.
            Dim strCodNazione As String = Trim(cl.sqlScalar_str("SELECT CodISO FROM Tab_CodiciISOStati WHERE Descrizione ='" & Apici(strNazione) & "'"))
            txtCodNazione_Committente.Text = strCodNazione

            ' The customer ID is read back from the text box. An empty box gives 0, and the
            ' recipient code and PEC lookups below then query ANAGRAFICA with ID 0.
            If Len2(txtIDAnagrafica.Text) = 0 Then
                intIDCli = 0
            Else
                intIDCli = CInt(txtIDAnagrafica.Text)
            End If
            ' in fatture elettroniche il codice destinatario si trova ANAGRAFICA
            txtCodiceDestinatario.Text = Trim(cl.sqlScalar_str("SELECT CodUfficioPA FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDCli).ToString)
            ' in fatture elettroniche in documento troviamo la pec anziche la mail , quest'ultima è in anagrafica
            ' in anagarfica trovo pec
            txtPEC.Text = Trim(cl.sqlScalar_str("SELECT PEC FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDCli).ToString)


            txtPIVA_D.Text = dtrTabelle("Piva").ToString
            txtCF_D.Text = dtrTabelle("CodiceFiscale").ToString


            ' Destinatario 2
            If Len2(dtrTabelle("Denominazione_D2")) = 0 Or dtrTabelle("Denominazione_D2") Is DBNull.Value Then
                txtRagSociale_D2.Text = ""
            Else
                txtRagSociale_D2.Text = dtrTabelle("Denominazione_D2")
            End If

            If Len2(dtrTabelle("Indirizzo_D2")) = 0 Or dtrTabelle("Indirizzo_D2") Is DBNull.Value Then
                txtIndirizzo_D2.Text = ""
            Else
                txtIndirizzo_D2.Text = dtrTabelle("Indirizzo_D2")
            End If

            If Len2(dtrTabelle("Città_D2")) = 0 Or dtrTabelle("Città_D2") Is DBNull.Value Then
                txtCittà_D2.Text = ""
            Else
                txtCittà_D2.Text = dtrTabelle("Città_D2")
            End If

            If Len2(dtrTabelle("Provincia_D2")) = 0 Or dtrTabelle("Provincia_D2") Is DBNull.Value Then
                txtProvincia_D2.Text = ""
            Else
                txtProvincia_D2.Text = dtrTabelle("Provincia_D2")
            End If

            If dtrTabelle("Cap_D2") Is DBNull.Value Then
                txtCap_D2.Text = ""
            Else

                txtCap_D2.Text = dtrTabelle("Cap_D2")
            End If
            If Not dtrTabelle("Nazione_D2") Is DBNull.Value Then
                cmbNazione_D2.Text = dtrTabelle("Nazione_D2")
            Else
                cmbNazione_D2.Text = Nothing
            End If

            If Not dtrTabelle("CodNominativoCommittente") Is DBNull.Value Then
                txtCodNominativoCommittente.Text = dtrTabelle("CodNominativoCommittente")
            Else
                txtCodNominativoCommittente.Text = Nothing
            End If


            ' Only the associated contact's ID is stored on the document. Its name is looked up
            ' live from ANAGRAFICA through DbInteger on the ID just shown.
            If Not dtrTabelle("IDAnagrAssociato") Is DBNull.Value Then
                txtIDNominativoAssociatoAlDoc.Text = dtrTabelle("IDAnagrAssociato")
                txtNominativoAssociatoAlDoc.Text = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = " & DbInteger(txtIDNominativoAssociatoAlDoc.Text)).ToString
            Else
                txtIDNominativoAssociatoAlDoc.Text = Nothing
                txtNominativoAssociatoAlDoc.Text = Nothing
            End If


            ' Campi Liberi 
            txtLibero1.Text = dtrTabelle("Libero1").ToString
            txtLibero2.Text = dtrTabelle("Libero2").ToString
            txtLibero3.Text = dtrTabelle("Libero3").ToString


            '#############################################################

            ' Mezzo di trasporto 

            ' 21.01.2021
            Select Case intTipoDocumento
                ' Transport data is loaded only for types 1, 2 and 14. For other types the
                ' transport controls keep their current contents.
                Case eTipoDoc.Ddt, eTipoDoc.Fatture, eTipoDoc.DocumentoDiTrasportoFornitore

                    If dtrTabelle("OraTrasporto") Is DBNull.Value Then
                        txtOraTrasporto.Text = Nothing
                    Else
                        txtOraTrasporto.Text = dtrTabelle("OraTrasporto")
                    End If

                    cmbAMezzo.Text = dtrTabelle("SpedizioneMezzo")
                    cmbCausale.Text = dtrTabelle("CausaleTrasporto")
                    cmbPorto.Text = dtrTabelle("Porto")

                    ' When the document has a row in the transport sheet table,
                    ' CaricaDatiInskTrasporto fills the transport details from it. The Vettore
                    ' column of the document row is used only when no such row exists.
                    If SQL_verEsistIDDocInTAb_SkTrasporto(intIDDocumento) = True Then
                        Call CaricaDatiInskTrasporto(intIDDocumento)
                    Else

                        ' 22.01.2021
                        txtVettore.Text = dtrTabelle("Vettore")
                    End If

                    cmbAspetto.Text = dtrTabelle("ColliAspetto")
                    txtNumColli.Text = dtrTabelle("ColliNum")
                    txtPeso.Text = dtrTabelle("Peso")

                    If Not dtrTabelle("DataTrasporto") Is DBNull.Value Then
                        dteInizioTrasporto.Text = dtrTabelle("DataTrasporto")
                    End If


            End Select


            ' Modalità di pagamento/ Cliente
            If dtrTabelle("IDModPagamento") Is DBNull.Value OrElse dtrTabelle("IDModPagamento") = 0 Then
                cmbPagamento.Text = Nothing
                intIDModPagamntoAgg = 0
            Else
                intIDModPagamntoAgg = dtrTabelle("IDModPagamento")
                cmbPagamento.SelectedValue = intIDModPagamntoAgg
            End If


            aggiornaCodificaPagamentiInFattElettronica(intIDModPagamntoAgg)


            ' Fatture PA - 4.09.2019
            Call LeggiDatiInTabElencoFatturePA(intIDDocumento)


            ' The payment schedule rows are filtered for this document and its type, after the
            ' payment method and the PA data have been set.
            Call FiltraPagamentiCliente(intIDDocumento, intTipoDocumento)


            ' Totale saldato
            If dtrTabelle("Acconto") Is DBNull.Value Then
                ' Se Acconto è vuoto non fare nulla
            Else
                txtAcconto.Text = FormatNumber(dtrTabelle("Acconto"), SQL_intNumDecTotDoc)
            End If

            txtSaldato.Text = FormatNumber(dtrTabelle("TotaleSaldato"), SQL_intNumDecTotDoc)


            txtDaSaldare.Text = FormatNumber(dtrTabelle("TotaleSaldoResiduo"), SQL_intNumDecTotDoc)


            ' Totale importo pagamento
            txtTotImportoPagamento.Text = FormatNumber(dtrTabelle("NettoAPagare"), SQL_intNumDecTotDoc)


            ' Saldato
            bitStato = DbBoolean(dtrTabelle("Pagato"))
            datDataSaldo = ToNullableDate(dtrTabelle("DataSaldoDoc"))


            If bitStato = True Then
                opzDocSaldato.Checked = True
                panInfoPagDoc.BackColor = Color.LightGreen
                linkModDataSaldoDoc.Visible = True
            Else
                opzDocSaldato.Checked = False
                panInfoPagDoc.BackColor = Color.Salmon
                linkModDataSaldoDoc.Visible = False
            End If

            ' The settlement date is shown regardless of the flag, as dd/MM/yyyy. A NULL date
            ' shows the empty mask "  /  /".
            If datDataSaldo.HasValue Then
                txtDataSaldoDoc.Text = datDataSaldo.Value.ToString("dd/MM/yyyy")
            Else
                txtDataSaldoDoc.Text = "  /  /"
            End If

            'BANCHE
            '----------------------
            If dtrTabelle("IDBanca") Is DBNull.Value Then
                BancaPredefinitaAzienda()
            Else
                Dim intIDBanc As Integer = CInt(dtrTabelle("IDBanca"))
                Call DatiBancaPerIDBanca(intIDBanc)
            End If

            '04-05-2015 Prezzi Ivati Aggiunto 
            If dtrTabelle("DocConPrzIvati") Is DBNull.Value Then
                opzInsPrzIvato.Checked = False

            Else
                opzInsPrzIvato.Checked = dtrTabelle("DocConPrzIvati")
            End If

            ' This runs only after opzInsPrzIvato holds the stored value, so switching between
            ' VAT-inclusive and VAT-exclusive display follows the loaded document.
            Call SelezionaIvatoNonIvato()

            '#############################################################
            ' CARICA IL DOCUMENTO SALVATO

            Call SQLvisDettDocCaricato(intIDDocumento) ' 26.03.2021
            Call FormattaDGCelleLottiEScadenze()  ' Mostra LOTTI e SCADENZE!

            Call FormattaDGCelleImporto()
            ' With no agent, the agent fields and the commission category fields are cleared and
            ' all three commission-mode buttons show the unselected image. With an agent, the name
            ' comes from ANAGRAFICA, then the commission mode for this document is read and
            ' commissions are computed on the detail rows already loaded.
            If dtrTabelle("IDAgente") = 0 Then
                intIDProv = 0
                txtAgenteInModifica.Text = Nothing
                txtIDAgente.Text = intIDProv

                txtCodCategProvv.Text = Nothing
                txtDescrCategProvv.Text = Nothing
                txtTipoCalcoloProvv.Clear()
                btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
                btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
                btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse
            Else
                intIDProv = dtrTabelle("IDAgente")
                txtIDAgente.Text = intIDProv
                txtAgenteInModifica.Text = SafeText(cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDProv)).Trim()


                Call TipoCalcoloProvvigionePerIDDocumento(intIDDocumento)
                Call CalcolaProvvigioni()
            End If

            ' The included documents and the attachment list are loaded last, after the rest of
            ' the document is on screen.
            Call FiltraDocInclusi(intIDDocumento, intTipoDocumento)
            Call Tab_FileAllegati()

        Loop
        ' FINE AVVIO --------------
        Finally
            dtrTabelle.Close()
        End Try


        ' This check runs only for a real customer. When the registry data has changed since the
        ' document was saved, the update panel is shown, Timer1 starts and the update button is
        ' hidden. Otherwise the panel is hidden, the timer stops and the button is shown.
        If intIDCliente <> 0 Then
            'Controlla se l'anagrafica del documento è cambiata rispetto allanagrafica (del ClienteFornitore ) salvata nel database

            If DatiAnagraficaModificati(intIDCliente) = True Then
                pan_AggiornaDatiAnagrafici.Visible = True
                Me.Timer1.Start()
                btnAggiornaDatiAnagrafici.Visible = False
            Else
                pan_AggiornaDatiAnagrafici.Visible = False
                Me.Timer1.Stop()
                btnAggiornaDatiAnagrafici.Visible = True
            End If
        End If

        ' Open items are filtered for intIDCliente even when it is 0, once the reader has been
        ' closed.
        Call FiltraPartiteAperte(intIDCliente, False)

    End Sub


End Class
