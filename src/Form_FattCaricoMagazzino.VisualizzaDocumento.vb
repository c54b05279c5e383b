Imports System.Data.SqlClient

Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to False by SQLVIsualizzaDocumento while it fills the expense and discount boxes, and
    ''' back to True afterwards, so anything that reads the flag during those assignments sees
    ''' False.
    ''' </summary>
    Public bitAvviaFiltro As Boolean
    Public Registra As Boolean
    ''' <summary>
    ''' Document type passed to ClassUltimoPrezzo when picking the VAT code, and to
    ''' FiltraPagamentiAlFornitore and FiltraDocInclusi when an invoice is loaded.
    ''' </summary>
    Public intTipoDocumento As Integer
    ''' <summary>
    ''' Anagrafica id whose SelezionataIVA flag decides which way ValorizzaVariabiliPrzManuali finds
    ''' the VAT code.
    ''' </summary>
    Public intIDCliente As Integer
    Dim intIDFattura, intIDFornitore, intAnnoDocumento As Integer
    Dim DataDocumento As DateTime
    ''' <summary>
    ''' Registration and supplier-invoice dates exactly as read from TabDocumenti. They are nullable
    ''' because either column can be DBNull, and in that case the matching picker is left as it was.
    ''' </summary>
    Dim _dataRegistrazioneOriginale As Date?
    Dim _dataDocumentoFornitoreOriginale As Date?
    ''' <summary>
    ''' Last net and VAT-inclusive prices worked out by ValorizzaVariabiliPrzManuali. An empty
    ''' source box gives 0 here rather than an error.
    ''' </summary>
    Dim valPrz4decManuale_textBox As Decimal
    Dim valPrzManualeIvato As Decimal

    Friend WithEvents lblAccredito As Label
    Friend WithEvents lblResiduo As Label
    Friend WithEvents lblREsiduoDare As Label

    ''' <summary>
    ''' Brings the net price, the VAT-inclusive price and the four-decimal net price into line,
    ''' starting from whichever box the opzInsPrzIvato option marks as the one typed in. It then
    ''' stores the two results in the manual-price fields.
    ''' </summary>
    Public Sub ValorizzaVariabiliPrzManuali()

        Dim intIDArticolo As Integer
        ' An empty article box is sent on as article 0 instead of being converted.
        If Len2(txtIDArticolo.Text) = 0 Then
            intIDArticolo = 0
        Else
            intIDArticolo = txtIDArticolo.Text
        End If

        Dim intIDCIva As Integer
        Dim IntIDListino As Integer = 0
        ' Reads the SelezionataIVA flag for intIDCliente. When it is set, that anagrafica's
        ' default VAT code is used. Otherwise the code comes from the document options through
        ' ClassUltimoPrezzo.
        Dim BitIVAPredefinita = cl.sqlScalar_bit("SELECT SelezionataIVA FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDCliente & "'")

        If BitIVAPredefinita Then
            intIDCIva = SQL_IvaPredefinitaCliente(intIDCliente)
        Else
            Dim oUltimoPrezzo As New ClassUltimoPrezzo With {
                .IntTipoDocumento = intTipoDocumento,
                .IntIDCliente = Convert.ToInt32(txtIDFornitore.Text),
                .IntIDFornitore = Convert.ToInt32(txtIDFornitore.Text),
                .IntIDArticolo = intIDArticolo,
                .BitIVAPredefinita = BitIVAPredefinita,
                .IntIDListino = IntIDListino
            }
            ' Only this call fills IntIDCIva. The properties set above describe the document,
            ' supplier and article it works from.
            oUltimoPrezzo.RecuperaValoreIdCodIvaDaOpzDocumenti(intTipoDocumento)
            intIDCIva = oUltimoPrezzo.IntIDCIva
        End If

        Dim valPrezzoIvato As Decimal
        ' VAT-inclusive mode: the gross price typed by the user is the source. scorporoIVA strips
        ' the VAT into txtPrz4Dec, and txtPrezzo gets that value rounded to SQL_intNumDecPrz
        ' decimals. With 2 decimals, 12.3456 in txtPrz4Dec shows as 12.35 in txtPrezzo.
        If opzInsPrzIvato.Checked = True Then
            If Len2(txtPrezzoIvato.Text) = 0 Then
                valPrezzoIvato = 0
            Else
                valPrezzoIvato = Convert.ToDecimal(txtPrezzoIvato.Text)
            End If
            txtPrz4Dec.Text = scorporoIVA(valPrezzoIvato, intIDCIva)
            txtPrezzo.Text = FormatNumber(txtPrz4Dec.Text, SQL_intNumDecPrz)
        Else
            ' Net mode: the typed net price is copied unrounded into txtPrz4Dec. The VAT-inclusive
            ' box is then filled from CalcoloIVA and rounded to SQL_intNumDecPrz decimals.
            Dim valPrezzoNonIvato As Decimal
            If Len2(txtPrezzo.Text) = 0 Then
                valPrezzoNonIvato = 0
            Else
                valPrezzoNonIvato = txtPrezzo.Text
            End If
            txtPrz4Dec.Text = valPrezzoNonIvato
            txtPrezzoIvato.Text = FormatNumber(CalcoloIVA(txtPrz4Dec.Text, intIDCIva), SQL_intNumDecPrz)
        End If

        ' Both fields are read back from the boxes after formatting. The VAT-inclusive value is
        ' therefore the rounded one, while the net value keeps txtPrz4Dec's precision.
        If Len2(txtPrz4Dec.Text) = 0 Then
            valPrz4decManuale_textBox = 0
        Else
            valPrz4decManuale_textBox = Convert.ToDecimal(txtPrz4Dec.Text)
        End If

        If Len2(txtPrezzoIvato.Text) = 0 Then
            valPrzManualeIvato = 0
        Else
            valPrzManualeIvato = Convert.ToDecimal(txtPrezzoIvato.Text)
        End If

    End Sub

    ''' <summary>
    ''' Filters characters typed into the net price box. A rejected key is replaced with Chr(0)
    ''' instead of being passed through.
    ''' </summary>
    Private Sub txtPrezzo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrezzo.KeyPress
        Dim C As Short
        C = Asc(e.KeyChar)

        'verifico se è numerico (altro tasti comunque ammessi: backspace, enter, -, ctrl+v, ctrl+c ecc)
        If C < 48 And (C <> 24 And C <> 8 And C <> 44 And C <> 45 And C <> 46 And C <> 3 And C <> 22) Then
            'lascio solo il numero e dei caratteri specifici prima elencati
            C = 0
        ElseIf C > 57 Then
            C = 0
        End If
        ' A typed period passes the first test and is then turned into a comma (44), so both keys
        ' end up as the decimal separator.
        If e.KeyChar = "." Then
            'al posto del punto mi inserisce la virgola
            C = 44
        End If
        ' Only one comma and one minus sign are allowed. The test looks at the whole current text,
        ' so a second one is refused wherever the caret is.
        If C = 44 And txtPrezzo.Text.IndexOf(",") >= 0 Then
            'se si preme la virgola e trovo la virgola allora non lo accetto
            C = 0
        End If

        If C = 45 And txtPrezzo.Text.IndexOf("-") >= 0 Then
            'se si preme il meno e trovo il meno allora non lo accetto
            C = 0
        End If
        'se si preme ctrl+v allora verifica che cosa contiene per vedere se accettarlo
        If C = 22 _
                    AndAlso Not IsNumeric(My.Computer.Clipboard.GetText) Then
            C = 0   'se non è numeriche annullo la sua immissione
        End If

        e.KeyChar = Chr(C)

        ' In net mode, editing the price clears txtPrz4Dec, so the old four-decimal value is not
        ' kept next to the new price.
        If opzInsPrzIvato.Checked = False Then
            txtPrz4Dec.Text = Nothing
        End If
    End Sub

    Private Sub cmbMagazzino_KeyDown(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles cmbMagazzino.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to the next tab-stop control, going into nested containers and
            ' wrapping round at the end.
            Me.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Loads document intIDFattura from TabDocumenti into the form in edit mode. It then fills the
    ''' lines, included documents, attachments, supplier details and the credit-note payment grid,
    ''' and checks whether the supplier's details have changed.
    ''' </summary>
    Sub SQLVIsualizzaDocumento(intIDFattura As Integer)


        ' Switching to "Modifica" with Registra set to False marks the form as editing an existing
        ' document rather than registering a new one.
        btnRegistra.Text = "Modifica"
        Registra = False
        txtNomInModifica.Visible = True

        Dim strSQL As String

        strSQL = "SELECT * FROM TabDocumenti WHERE IDDocumento = '" & intIDFattura & "'"
        Dim da As SqlDataReader
        txtIDFattura.Text = intIDFattura
        Me.intIDFattura = intIDFattura

        ' CloseConnection ties the connection's life to the reader, so closing the reader also
        ' closes the connection.
        da = cl._command_for_SqlDataReader(strSQL, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)

        ' The query filters on one IDDocumento, so the loop body normally runs once. If it ran for
        ' more rows, the last row would decide the values left in the controls.
        Try
        Do While da.Read

            ' OrElse keeps the = 0 comparison from running on DBNull. A missing or zero anagrafica
            ' means supplier 0 and an empty name.
            If da.Item("IDAnagrafica") Is DBNull.Value OrElse da.Item("IDAnagrafica") = 0 Then
                intIDFornitore = 0
                txtNomInModifica.Text = Nothing
            Else
                intIDFornitore = Trim(da("IDAnagrafica"))
                txtNomInModifica.Text = Trim(da("RagSociale_Nominativo"))
            End If

            txtIDFornitore.Text = intIDFornitore

            Dim intNumDoc As Integer = Trim(da.Item("NumeroDocumento"))
            txtNumDoc.Text = da.Item("NumeroDocumento")

            Dim strNumSec As String
            If da.Item("NumSec") Is DBNull.Value Then
                strNumSec = Nothing
            Else
                strNumSec = Trim(da.Item("NumSec"))
            End If
            cmbNr2.Text = strNumSec

            intAnnoDocumento = DbInteger(ReaderValue(da, "AnnoDocumento"))

            ' Only the date part of the registration date is kept in DataDocumento. If the column
            ' is null, DataDocumento keeps whatever value it had before.
            _dataRegistrazioneOriginale = ToNullableDate(ReaderValue(da, "DataDocumento"))
            If _dataRegistrazioneOriginale.HasValue Then
                ImpostaDateTimePickerSicura(dteDataRegDoc, _dataRegistrazioneOriginale.Value)
                DataDocumento = _dataRegistrazioneOriginale.Value.Date
            End If

            _dataDocumentoFornitoreOriginale = ToNullableDate(ReaderValue(da, "DataFattFornitore"))
            If _dataDocumentoFornitoreOriginale.HasValue Then
                ImpostaDateTimePickerSicura(dteDataFattura, _dataDocumentoFornitoreOriginale.Value)
            End If

            If da.Item("NumFattFornitore") IsNot DBNull.Value Then txtNumFatt.Text = Trim(da.Item("NumFattFornitore"))

            If da.Item("IDUtente") Is DBNull.Value OrElse da.Item("IDUtente") = 0 Then
                intIDUtente = 0
            Else
                intIDUtente = da.Item("IDUtente")
            End If

            txtTotIvato.Text = FormatNumber(da.Item("TotaleIvato"), SQL_intNumDecTotDoc)
            txtTotImponibile.Text = FormatNumber(da.Item("TotaleImponibile"), SQL_intNumDecTotDoc)
            txtTotIVA.Text = FormatNumber(da.Item("TotaleIVA"), SQL_intNumDecTotDoc)

            Dim strDescrizioneSpesa As String
            If da.Item("DescrizioneSpesa") Is DBNull.Value OrElse Len2(da.Item("DescrizioneSpesa")) = 0 Then
                strDescrizioneSpesa = Nothing
            Else
                strDescrizioneSpesa = da.Item("DescrizioneSpesa")
            End If
            txtSpesa.Text = strDescrizioneSpesa

            ' A null or empty expense price or VAT rate counts as 0, so the tax below is then 0 as
            ' well.
            Dim decPrezzoSpesa, decAliqIVASpesa As Decimal
            If da.Item("PrezzoSpesa") Is DBNull.Value OrElse Len2(da.Item("PrezzoSpesa")) = 0 Then
                decPrezzoSpesa = 0
            Else
                decPrezzoSpesa = da.Item("PrezzoSpesa")
            End If
            If da.Item("AliqIVASpesa") Is DBNull.Value OrElse Len2(da.Item("AliqIVASpesa")) = 0 Then
                decAliqIVASpesa = 0
            Else
                decAliqIVASpesa = da.Item("AliqIVASpesa")
            End If

            Dim intIdSpesa As Integer
            If da.Item("IDSpesaDoc") Is DBNull.Value OrElse da.Item("IDSpesaDoc") = 0 Then
                intIdSpesa = 0.ToString
            Else
                intIdSpesa = da.Item("IDSpesaDoc")
            End If

            txtIdSpesa.Text = intIdSpesa

            Dim decImpostaSpesa As Decimal
            ' The expense VAT is price × rate / 100. For example, 50 at 22 gives 11. It is
            ' computed here and not read from the row.
            decImpostaSpesa = (decPrezzoSpesa * decAliqIVASpesa) / 100

            'pulire le apposite caselle di testo prima di riempirle e filtrare la pagina quindi per non visualizzare tutti i documenti
            bitAvviaFiltro = False
            txtAliqIvaSpesa.Text = FormatNumber(decAliqIVASpesa, SQL_intNumDecTotDoc)
            txtImportoSpese.Text = FormatNumber(decPrezzoSpesa, SQL_intNumDecTotDoc)

            txtImpostaSpesa.Text = FormatNumber(decImpostaSpesa, SQL_intNumDecTotDoc)

            ' A missing discount is shown as a formatted zero, so the box always holds a number.
            If da.Item("Sconto") Is DBNull.Value OrElse Len2(da.Item("Sconto")) = 0 Then
                'senza sconto lo aggiungo per evitare che nel riavvio della form generi l'errore
                txtScontoTot.Text = FormatNumber(0, SQL_intNumDecTotDoc)
            Else
                txtScontoTot.Text = FormatNumber(da.Item("Sconto"), SQL_intNumDecTotDoc)
            End If

            bitAvviaFiltro = True

            txtNoteGeneriche.Text = da.Item("NoteGeneriche")
            cmbNotePieDiPagina.Text = da.Item("NotePieDiPagina")
            txtLibero1.Text = da.Item("Libero1").ToString()
            txtLibero2.Text = da.Item("Libero2").ToString()
            txtLibero3.Text = da.Item("Libero3").ToString()

            Dim intIDPagamento As Integer
            ' With no payment method the combo text is cleared. Otherwise SelectedValue picks the
            ' item whose value matches the stored id.
            If da.Item("IDModPagamento") Is DBNull.Value OrElse da.Item("IDModPagamento") = 0 Then
                cmbPagamento.Text = Nothing

                intIDPagamento = 0
            Else
                intIDPagamento = da.Item("IDModPagamento")
                cmbPagamento.SelectedValue = intIDPagamento

            End If

            ' Payments made to the supplier for this document are filtered before the deposit and
            ' balance boxes are filled from the row.
            FiltraPagamentiAlFornitore(intIDFattura, intTipoDocumento)

            Dim decAcconto As Decimal
            If da.Item("Acconto") Is DBNull.Value OrElse Len2(da.Item("Acconto")) = 0 Then
                decAcconto = 0
            Else
                decAcconto = da.Item("Acconto")
            End If
            txtAcconto.Text = FormatNumber(decAcconto, SQL_intNumDecTotDoc)

            txtSaldato.Text = FormatNumber(da.Item("TotaleSaldato"), SQL_intNumDecTotDoc)
            txtDaSaldare.Text = FormatNumber(da.Item("TotaleSaldoResiduo"), SQL_intNumDecTotDoc)
            txtTotImportoPagamento.Text = FormatNumber(da.Item("NettoAPagare"), SQL_intNumDecTotDoc)

            ' The paid flag colours the payment panel green or salmon. The settlement date is
            ' shown either way, but its edit link appears only for a paid document.
            Dim bitPagato As Boolean = da.Item("Pagato")
            Dim strDataSaldoDoc As String
            If da.Item("DataSaldoDoc") Is DBNull.Value Then
                strDataSaldoDoc = Nothing
            Else
                strDataSaldoDoc = da.Item("DataSaldoDoc")
            End If
            If bitPagato = True Then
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

            If da.Item("IDCentroDiCosto") Is DBNull.Value Then
                cmbCentriDiCosto.Text = Nothing
            Else
                cmbCentriDiCosto.SelectedValue = Convert.ToInt32(da.Item("IDCentroDiCosto"))
            End If

            Dim intIDBanca As Integer

            ' A document with no stored bank shows the company's default bank. Otherwise the
            ' details of the stored bank are loaded.
            If da.Item("IDBanca") Is DBNull.Value Then
                BancaPredefinitaAzienda()
            Else
                intIDBanca = da.Item("IDBanca")
                DatiBancaPerIDBanca(intIDBanca)
            End If

            ' A null DocConPrzIvati counts as net prices. SelezionaIvatoNonIvato runs only after
            ' the option holds its final value.
            If da.Item("DocConPrzIvati") Is DBNull.Value Then
                opzInsPrzIvato.Checked = False
            Else
                opzInsPrzIvato.Checked = da.Item("DocConPrzIvati")
            End If

            SelezionaIvatoNonIvato()

            'riempio la datagrid con gli articoli selezionati (diversa dal nuovo documento che è vuota)
            SQLvisDettDocCaricato(intIDFattura)
            FormattaDGCelleLottiEScadenze()
            FormattaDGCelleImporto()

            FiltraDocInclusi(intIDFattura, intTipoDocumento)

            Tab_FileAllegati()

            '-RICERCARE DATI ANAGRAFICA SOLO PER MOSTRARE QUELLI PER I DOCUMENTI IN STAMPA NEL PDF
            Dim ds As DataSet = SQL_DSAnagrafica("AND IDAnagrafica ='" & intIDFornitore & "'")

            For iRowCount As Integer = 0 To ds.Tables.Item(0).Rows.Count - 1
                Me.txtIDTipologiaSoggetto.Text = ds.Tables.Item(0).Rows.Item(iRowCount)("IDTipologia")
                Me.txtTipoContatto.Text = ds.Tables.Item(0).Rows.Item(iRowCount)("TipoContatto")

                Me.txtRagSoc_D.Text = ds.Tables.Item(0).Rows.Item(iRowCount)("DescrizioneNominativo").ToString
                Me.txtIndirizzo_D.Text = ds.Tables.Item(0).Rows.Item(iRowCount)("Indirizzo").ToString
                Me.txtCittà_D.Text = ds.Tables.Item(0).Rows.Item(iRowCount)("Città").ToString
                Me.txtProvincia_D.Text = ds.Tables.Item(0).Rows.Item(iRowCount)("Provincia").ToString
                Me.txtCap_D.Text = ds.Tables.Item(0).Rows.Item(iRowCount)("Cap").ToString
                Me.cmbNazione_D.Text = ds.Tables.Item(0).Rows.Item(iRowCount)("Nazione").ToString
                Me.txtPIVA_D.Text = ds.Tables.Item(0).Rows.Item(iRowCount)("Piva").ToString
                Me.txtCF_D.Text = ds.Tables.Item(0).Rows.Item(iRowCount)("CodiceFiscale").ToString
            Next

            ' The link to the supplier card becomes visible only once a document row has been
            ' read.
            lnkApriSkFornitore.Visible = True
        Loop
        Finally
            da.Close()
        End Try

        '--- Caricamento info nota di accredito
        Dim idDocAccredito As Integer

        ' Looks for a payment-register document (a credit note) that includes this invoice. Its id
        ' drives the label and the payment grid below.
        idDocAccredito = cl._sqlScalar_int("SELECT IDDocumento FROM TabRegFatturaPagamenti_Dettaglio WHERE IDDocIncluso = '" & intIDFattura & "'", Nothing)

        Dim strDescrizioneNota As String
        strDescrizioneNota = cl.sqlScalar_str("SELECT DescrizioneDoc FROM TabDocumenti WHERE IDDocumento = '" & idDocAccredito & "'")
        '--- testo della label dati pagamento:
        lblAccredito.Text = "Dati pagamento: " & strDescrizioneNota
        '---- CARICAMENTO info PAGAMENTO nella griglia
        Dim _ds As New DataSet
        Dim dt As New DataTable


        ' The credit note's payments are bound as a DataTable. AutoGenerateColumns is off, so only
        ' the grid's designer columns, such as IDCentroDiCosto, TotaleImponibile and IDDocIncluso,
        ' show data.
        dt = cl._DataTable("SELECT * FROM TabPagamenti WHERE IDDocumento = '" & idDocAccredito & "'", DB_connessione.GetConnectionString)
        dt.TableName = "TabPagamenti"
        'datagridpagamenti
        Me.dbPagNotaAccredito.AutoGenerateColumns = False
        Me.dbPagNotaAccredito.DataSource = dt
        ' The credit-note balance is recalculated only after the grid has its data source.
        RicalcoloSaldoPagamentiNC()

        Dim intIDAnagrafica As Integer = Me.intIDFornitore
        ' When DatiAnagraficaModificati reports changed supplier details, the update panel is
        ' shown and Timer1 is started.
        If DatiAnagraficaModificati(intIDAnagrafica) Then
            pan_AggiornaDatiAnagrafici.Visible = True
            Timer1.Start()
        Else
            pan_AggiornaDatiAnagrafici.Visible = False
        End If


    End Sub
End Class
