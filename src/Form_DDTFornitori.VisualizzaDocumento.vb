Imports System.Data.SqlClient
Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------
    'solo VISUALIZZAZIONE, carica tutti i dati del documento
    Sub SQLVIsualizzaDocumento(ByVal intIDDoc As Integer)
        ' Holds the query text used to read the document row.
        Dim str As String
        Dim strNr2 As String

        Dim DecImportoSpese, decAliqIVASpesa As Decimal
        Dim ImpostaSpesa As Decimal

        Dim intIDCondizionePagamento As Integer

        ' Opening for view puts the form out of registration mode: the button offers Modifica
        ' and Registra is False.
        btnRegistra.Text = "Modifica"
        Registra = False

        '--------------------------------------
        'carico le variabili globali che ho in COMUNE
        intIDBollaAcq = intIDDoc

        ' Shown in view mode so the stored supplier name is visible.
        txtNomInModifica.Visible = True

        ' Reads every column of the single TabDocumenti row with this id; the id is embedded
        ' in the text rather than passed as a parameter.
        str = "SELECT * FROM TabDocumenti WHERE IDDocumento = " & "'" & intIDDoc & "'"
        Dim myReader As SqlDataReader
        ' CloseConnection makes closing the reader also close its connection.
        myReader = cl._command_for_SqlDataReader(str, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)

        ' Set before reading, so the id shows even when no row matches.
        txtIDBolla.Text = intIDDoc

        ' The body runs once per matching row. With no row, no field is loaded, yet the
        ' supplier check after the loop still runs with the previous intIDFornitore.
        While myReader.Read
            ' OrElse makes the comparison with 0 happen only when the value is not DBNull.
            If myReader.Item("IDAnagrafica") Is DBNull.Value OrElse myReader.Item("IDAnagrafica") = 0 Then
                intIDFornitore = 0
                txtNomInModifica.Text = Nothing
            Else
                ' The trimmed text is converted implicitly to Integer.
                intIDFornitore = Trim(CStr(myReader.Item("IDAnagrafica")))
                txtNomInModifica.Text = Trim(CStr(myReader.Item("RagSociale_Nominativo")))
            End If

            txtIDFornitore.Text = intIDFornitore
            Dim intNumDoc As Integer = Trim(myReader.Item("NumeroDocumento"))
            txtNumDoc.Text = myReader.Item("NumeroDocumento")

            If myReader.Item("NumSec") Is DBNull.Value Then
                strNr2 = Nothing
            Else
                strNr2 = Trim(CStr(myReader.Item("NumSec")))
            End If
            ' An empty or null NumSec leaves the secondary number combo empty.
            cmbNr2.Text = strNr2

            intAnnoDocumento = DbInteger(ReaderValue(myReader, "AnnoDocumento"))

            ' A registration date also fixes DataDocumento and the year. For example, a date
            ' in year 2021 gives intAnnoDocumento 2021 whatever AnnoDocumento held.
            _dataRegistrazioneOriginale = ToNullableDate(ReaderValue(myReader, "DataDocumento"))
            If _dataRegistrazioneOriginale.HasValue Then
                ImpostaDateTimePickerSicura(dteDataRegDoc, _dataRegistrazioneOriginale.Value)
                DataDocumento = _dataRegistrazioneOriginale.Value.Date
                intAnnoDocumento = _dataRegistrazioneOriginale.Value.Year
            End If

            _dataDDTOriginale = ToNullableDate(ReaderValue(myReader, "DataDDT"))
            If _dataDDTOriginale.HasValue Then
                ImpostaDateTimePickerSicura(dteDataDDT, _dataDDTOriginale.Value)
            End If

            ' A zero or null user id leaves intIDUtente as Nothing.
            If myReader.Item("IDUtente") Is DBNull.Value OrElse myReader.Item("IDUtente") = 0 Then
                intIDUtente = Nothing
            Else
                intIDUtente = myReader.Item("IDUtente")
            End If

            ' A null NumDDT leaves the box with its current text.
            If myReader.Item("NumDDT") Is DBNull.Value Then
                'null
            Else
                txtNumDDT.Text = Trim(CStr(myReader.Item("NumDDT")))
            End If

            ' Totals are shown with SQL_intNumDecTotDoc decimals, the same precision used for
            ' every amount on this form.
            txtTotIvato.Text = FormatNumber(myReader.Item("TotaleIvato"), SQL_intNumDecTotDoc)
            txtTotImponibile.Text = FormatNumber(myReader.Item("TotaleImponibile"), SQL_intNumDecTotDoc)
            txtTotIVA.Text = FormatNumber(myReader.Item("TotaleIVA"), SQL_intNumDecTotDoc)

            ' For each spesa column, both an empty value and DBNull count as missing, so
            ' description becomes Nothing and amounts become 0.
            If (myReader.Item("DescrizioneSpesa") Is DBNull.Value OrElse Len2(myReader.Item("DescrizioneSpesa")) = 0) Then
                txtSpesa.Text = Nothing
            Else
                txtSpesa.Text = myReader.Item("DescrizioneSpesa")
            End If
            If (myReader.Item("PrezzoSpesa") Is DBNull.Value OrElse Len2(myReader.Item("PrezzoSpesa")) = 0) Then
                DecImportoSpese = 0
            Else
                DecImportoSpese = myReader.Item("PrezzoSpesa")
            End If
            If (myReader.Item("AliqIVASpesa") Is DBNull.Value OrElse Len2(myReader.Item("AliqIVASpesa")) = 0) Then
                decAliqIVASpesa = 0
            Else
                decAliqIVASpesa = myReader.Item("AliqIVASpesa")
            End If
            ' Tax on the extra charge is amount times rate over 100. For example, 50 at 22
            ' gives 11.
            ImpostaSpesa = DecImportoSpese * decAliqIVASpesa / 100

            ' A zero or null charge id is shown as 0.
            If myReader.Item("IDSpesaDoc") Is DBNull.Value OrElse myReader.Item("IDSpesaDoc") = 0 Then
                txtIdSpesa.Text = 0
            Else
                txtIdSpesa.Text = myReader.Item("IDSpesaDoc")
            End If

            '------------------------------------------------------------
            'blocco il calcolo dell'evento SCONTO variabile bitAvviaFiltro
            bitAvviaFiltro = False

            'aliquota spesa
            txtAliqIvaSpesa.Text = FormatNumber(decAliqIVASpesa, SQL_intNumDecTotDoc)
            'importo spesa
            txtImportoSpese.Text = FormatNumber(DecImportoSpese, SQL_intNumDecTotDoc)
            'imposta spesa di trasporto
            txtImpostaSpesa.Text = FormatNumber(ImpostaSpesa, SQL_intNumDecTotDoc)

            ' A missing discount is shown as zero formatted to the document decimals.
            If (myReader.Item("Sconto") Is DBNull.Value OrElse Len2(myReader.Item("Sconto")) = 0) Then
                txtScontoTot.Text = FormatNumber(0, SQL_intNumDecTotDoc)
            Else
                txtScontoTot.Text = FormatNumber(myReader.Item("Sconto"), SQL_intNumDecTotDoc)
            End If

            'sblocco il calcolo dell'evento SCONTO variabile bitAvviaFiltro
            bitAvviaFiltro = True
            '------------------------------------------------------------

            If myReader.Item("OraTrasporto") Is DBNull.Value Then
                txtOraTrasporto.Text = Nothing
            Else
                txtOraTrasporto.Text = myReader.Item("OraTrasporto")
            End If

            ' These transport and note columns are assigned directly, with no null check,
            ' unlike the fields above.
            cmbAMezzo.Text = myReader.Item("SpedizioneMezzo")
            cmbCausale.Text = myReader.Item("CausaleTrasporto")
            cmbPorto.Text = myReader.Item("Porto")
            cmbVettore.Text = myReader.Item("Vettore")
            cmbAspetto.Text = myReader.Item("ColliAspetto")
            txtNumColli.Text = myReader.Item("ColliNum")
            txtPeso.Text = myReader.Item("Peso")
            txtNoteGeneriche.Text = myReader.Item("NoteGeneriche")
            cmbNotePieDiPagina.Text = myReader.Item("NotePieDiPagina")
            ' ToString turns a null into an empty string for the free fields.
            txtLibero1.Text = myReader.Item("Libero1").ToString
            txtLibero2.Text = myReader.Item("Libero2").ToString
            txtLibero3.Text = myReader.Item("Libero3").ToString
            ' A null transport date clears the picker text; otherwise the stored value is
            ' assigned as text.
            If myReader.Item("DataTrasporto") Is DBNull.Value Then
                dteInizioTrasporto.Text = Nothing
            Else
                dteInizioTrasporto.Text = myReader.Item("DataTrasporto")
            End If


            '----------Modifica novembre 2009-----------
            If myReader.Item("IDModPagamento") Is DBNull.Value OrElse myReader.Item("IDModPagamento") = 0 Then
                ' With no payment mode the combo is blanked and the local id set to 0.
                cmbPagamento.Text = Nothing
                intIDCondizionePagamento = 0
            Else
                intIDCondizionePagamento = myReader.Item("IDModPagamento")

                cmbPagamento.SelectedValue = intIDCondizionePagamento
            End If
            ' Runs after the document's own payment mode is selected, and the selection it
            ' makes overrides it.
            FiltraPagamentiAlFornitore(intIDDoc, intTipoDocumento)

            If (myReader.Item("Acconto") Is DBNull.Value OrElse Len2(myReader.Item("Acconto")) = 0) Then
            Else
                Dim decTotalePagato As Decimal
                decTotalePagato = myReader.Item("Acconto")
            End If

            ' Paid and outstanding amounts are formatted like the other totals.
            txtSaldato.Text = FormatNumber(myReader.Item("TotaleSaldato"), SQL_intNumDecTotDoc)
            txtDaSaldare.Text = FormatNumber(myReader.Item("TotaleSaldoResiduo"), SQL_intNumDecTotDoc)

            '--CENTRI DI COSTO
            If myReader.Item("IDCentroDiCosto") Is DBNull.Value Then
                cmbCentriDiCosto.Text = Nothing
            Else
                cmbCentriDiCosto.SelectedValue = Convert.ToInt32(myReader.Item("IDCentroDiCosto"))
            End If
            '--------------------------------------------------------------------
            'Modifica del 09 sttembre 2009 campo per esposizione prezzi ivati
            If myReader.Item("DocConPrzIvati") Is DBNull.Value Then
                opzInsPrzIvato.Checked = False
            Else
                opzInsPrzIvato.Checked = myReader.Item("DocConPrzIvati")
            End If


            '////////////////////MODIFICATO QUI
            SelezionaIvatoNonIvato()

            ' Loads the rows first; the formatting call that follows then works on the loaded
            ' grid, and included documents and attachments come after.
            SQLvisDettDocCaricato(intIDDoc)
            FormattaDGCelleLottiEScadenze()
            FiltraDocInclusi(intIDDoc, intTipoDocumento)

            Tab_FileAllegati()
            '------------------------------------------------
            'AGGIORNO I DATI ANAGRAFICI DEL FORNITORE******************
            Dim DSAnag As DataSet = SQL_DSAnagrafica("AND IDAnagrafica ='" & CStr(intIDFornitore) & "'")

            ' If several rows come back, the last one fills the boxes; with none, the _D boxes
            ' keep their earlier text.
            For d = 0 To DSAnag.Tables(0).Rows.Count - 1
                'TIPO SOGGETTO
                txtIDTipologiaSoggetto.Text = CStr(DSAnag.Tables(0).Rows(d).Item("IDTipologia"))
                txtTipoContatto.Text = CStr(DSAnag.Tables(0).Rows(d).Item("TipoContatto"))

                txtRagSoc_D.Text = DSAnag.Tables(0).Rows(d).Item("DescrizioneNominativo").ToString
                txtIndirizzo_D.Text = DSAnag.Tables(0).Rows(d).Item("Indirizzo").ToString
                txtCittà_D.Text = DSAnag.Tables(0).Rows(d).Item("Città").ToString
                txtProvincia_D.Text = DSAnag.Tables(0).Rows(d).Item("Provincia").ToString
                txtCap_D.Text = DSAnag.Tables(0).Rows(d).Item("Cap").ToString
                cmbNazione_D.Text = DSAnag.Tables(0).Rows(d).Item("Nazione").ToString
                txtPIVA_D.Text = DSAnag.Tables(0).Rows(d).Item("Piva").ToString
                txtCF_D.Text = DSAnag.Tables(0).Rows(d).Item("CodiceFiscale").ToString
            Next
            '------------------------------------------------

            lnkApriSkFornitore.Visible = True

        End While
        myReader.Close()
        '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^

        If DatiAnagraficaModificati(intIDFornitore) = True Then
            pan_AggiornaDatiAnagrafici.Visible = True
            Timer1.Start()
        Else
            pan_AggiornaDatiAnagrafici.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Reads the payment rows saved for this document and type. Each row selects its payment
    ''' mode in turn, so the last row's mode stays selected. With no rows, the combo keeps the
    ''' mode chosen from the document.
    ''' </summary>
    Sub FiltraPagamentiAlFornitore(ByVal intIDDoc As Integer, ByVal intTipoDoc As Integer)
        Dim DSScad As DataSet = SQL_DSTabPagamenti("AND IDDocumento = '" & intIDDoc & "' AND TipoDocumento = '" & intTipoDoc & "'", Nothing)
        Dim IDModPag As Integer
        For F = 0 To DSScad.Tables(0).Rows.Count - 1
            IDModPag = DSScad.Tables(0).Rows(F).Item("IDModPagamento")
            cmbPagamento.SelectedValue = IDModPag
        Next
    End Sub
End Class
