Imports System.Data.SqlClient
Imports System.Text

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

#Region "Variabili"


#End Region

    ''' <summary>
    ''' Copies the lines of document intIDDOc from TabDocumenti_Dettaglio into
    ''' MovimentazioneArticoli with a single INSERT … SELECT. Every qualifying detail row becomes
    ''' one movement row, with the line quantity written to Caricato and 0 to Scaricato.
    ''' </summary>
    Sub _procedAggMovimenti(ByVal intIDDOc As Integer, ByVal strTipoMovimento As String, ByVal intIDAnagrafica As Integer, ByVal strRagSocCL As String, ByVal strDescrizioneDoc As String, intIDUtenteCorrente As Integer, intIDTipoContatto As Integer, dteDataOperazione As Date)

        Dim strInsert As New StringBuilder
        Dim strInsertTable As New StringBuilder
        Dim strNumeroDoc As String
        Dim strDataDoc As Date?

        ' For types other than 16, two extra columns carry the supplier note date and number. The
        ' column names and the values are spliced into matching positions of the column list and
        ' the SELECT list, so the two builders must keep the same order. For type 16 both builders
        ' stay empty, and the @NumFattFornitore placeholder never appears in the SQL.
        If intTipoDocumento <> TDocumento.DDT_VENDITA Then
            strNumeroDoc = Trim(txtNumDDT.Text)
            strDataDoc = dteDataDDT.Value.Date
            ' The note date goes into the SQL as an ISO literal, while the note number travels as
            ' the @NumFattFornitore parameter.
            strInsert.Append("," & Chr(39) & FormattaDataISO(strDataDoc) & Chr(39) & ",@NumFattFornitore")
            strInsertTable.Append("[DataFattFornitore],[NumFattFornitore],")
        Else
            strNumeroDoc = ""
            strDataDoc = Nothing
        End If

        Dim CaricaAttivo As Boolean
        Dim QuantitaInMov As Single

        ' Only detail rows whose Carica flag matches this value are copied. The Boolean is
        ' concatenated as its string form into the WHERE clause.
        CaricaAttivo = True

        Using connection As New SqlConnection(DB_connessione.GetConnectionString)
        connection.Open()

        Dim strSQL As String

        ' The column list and the SELECT list pair up position by position. PrzUnitarioIvato is
        ' PrezzoAcquisto plus its VAT, so 10.00 at rate 22 gives 10 + 220/100 = 12.20.
        ' ImportoTotIvato is taxable amount plus tax. Warehouse and account names come from
        ' correlated subqueries on their IDs. Rows with IDArticolo 0 or IDTipologiaArticolo 5 are
        ' left out.
        strSQL = "INSERT INTO MovimentazioneArticoli " _
                & "([DataOperazione]" _
                & ",[IDcategorie],[categoria],[IDArticolo],[CodiceArticolo],[Descrizione],[IDAnagrafica],[RagSociale_DescNominativo],[Caricato] " _
                & ",[Scaricato],[PrezzoUnitario],[IDRegistro],[Causale],[AnnoDocumento],[percRicarico]" _
                & ",[IDListino],[IDDocumento],[IDTipoDoc],[IDMagazzino] ,[IDArtAssemblato],[IDUtente]" _
                & ",[IDAliqIva],[AliqIva],[IDAzienda],[TipoContatto],[QtaInArrivo],[PrzUnitarioIvato]" _
                & ",[ImportoTotale] ,[ImportoTotIvato],[EcoContributo],[Sconto1],[Sconto2],[Sconto3]" _
                & ",[Sconto4],[Sconto5],[IDDettDoc],[Magazzino],[IDTipoConto],[TipologiaConto],[TipoMovimento] " _
                & ",[SerialeLotto],[Scadenza],[IDTipologiaArticolo]," & strInsertTable.ToString.Substring(0) & "" _
                & "[IDTaglia],[Taglia],[IDColore],[Colore],[IdFornitoreRiferimento] " _
                & ",[NomeFornitoreRiferimento],[DataProduzioneLotto],[Reso],[InVisione], [OperazioneArtInVisione], [TotImponibileRicavo],[IDFormato]" _
                & ")  " _
                & "SELECT  " _
                & "'" & FormattaDataISO(dteDataOperazione) & "'," _
                & "[IDcategorie] ," _
                & "[categoria] ," _
                & "[IDArticolo] ," _
                & "[CodiceArticolo] ," _
                & "[Descrizione] ," _
                & "'" & intIDAnagrafica & "','" & Apici(strRagSocCL) & "'," _
                & "[Quantità] ," _
                & "'0' ," _
                & "[PrezzoAcquisto] ," _
                & "'0' ," _
                & "'" & Apici(strDescrizioneDoc) & "'," _
                & "[AnnoDocumento]  ," _
                & "[percRicarico]  ," _
                & "[Listino] ," _
                & "[IDDocumento] ," _
                & "[IDTipoDocumento] ," _
                & "[IDMagazzino] ," _
                & "'0' ," _
                & "'" & intIDUtenteCorrente & "'," _
                & "[IDCodiceIva] ," _
                & "[AliquotaIVA] ," _
                & "'" & intIDAziendaCorrente & "','" & intIDTipoContatto & "'," _
                & "'0' ," _
                & "[PrezzoAcquisto] + (([PrezzoAcquisto] * [AliquotaIva]) /100) ," _
                & "[TotaleImponibile] ," _
                & "[TotaleImponibile] + [TotaleImposta] ," _
                & "[EcoContributo] ," _
                & "[Sconto1] ," _
                & "[Sconto2] ," _
                & "[Sconto3] ," _
                & "[Sconto4] ," _
                & "[Sconto5] ," _
                & "[IDRiga] ,(SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = TabDocumenti_Dettaglio.IDMagazzino) ," _
                & "[IDTipoConto] ,(SELECT Tipologia FROM Tab_TipoConto WHERE IDTipoConto = TabDocumenti_Dettaglio.IDTipoConto) ," _
                & "@TipoMovimento," _
                & "[SerialeLotto] ," _
                & "[Scadenza] ," _
                & "[IDTipologiaArticolo] " & strInsert.ToString.Substring(0) & "," _
                & "[IDTaglia] ," _
                & "[Taglia] ," _
                & "[IDColore] ," _
                & "[Colore]," _
                & "[IdFornitoreRiferimento]," _
                & "[NomeFornitoreRiferimento]," _
                & "[DataProduzioneLotto]," _
                & "[Reso], [InVisione], [OperazioneArtInVisione], [TotImponibileRicavo] ," _
                & "[IDFormato]" _
                & " " _
                & " FROM  TabDocumenti_Dettaglio " _
                & "WHERE TabDocumenti_Dettaglio.IDDocumento = '" & intIDDOc & "'" _
                & " AND TabDocumenti_Dettaglio.Carica = '" & CaricaAttivo & "'" _
                & " AND TabDocumenti_Dettaglio.IDArticolo <> 0" _
                & " AND TabDocumenti_Dettaglio.IDTipologiaArticolo <> 5"

        Dim command As SqlCommand = New SqlCommand(strSQL, connection)
        ' If() replaces Nothing with an empty string so the parameter always carries a value.
        ' @NumFattFornitore is added even for type 16, where the SQL does not reference it.
        command.Parameters.AddWithValue("@TipoMovimento", If(strTipoMovimento, ""))
        command.Parameters.AddWithValue("@NumFattFornitore", strNumeroDoc)
        Dim reader As SqlDataReader

        reader = command.ExecuteReader()
        reader.Close()
        connection.Close()
        End Using

    End Sub

#Region "Buttons"

    ''' <summary>
    ''' Validation runs in a fixed order: fill an empty document number, check the supplier, check
    ''' for a duplicate supplier note number, then either insert or modify. Any failed step exits
    ''' before anything is written.
    ''' </summary>
    Private Sub btnRegistra_Click(sender As Object, e As EventArgs) Handles btnRegistra.Click

        Dim IDAnagrafica As Integer
        Dim NumDocumento As Integer
        Dim NumeroDoc As Integer
        Dim StrNrDocDataDoc As String
        Dim strNumSerieDoc As String = Nothing

        If Len2(txtIDFornitore.Text) = 0 Or txtIDFornitore.Text = "0" Then
        Else
            IDAnagrafica = Convert.ToInt32(txtIDFornitore.Text)
        End If

        ' An empty or "0" document number asks the user. Yes fills in the next progressive number
        ' for the year, series and type; No puts the focus back on the field and stops.
        If Len2(txtNumDoc.Text) = 0 Or txtNumDoc.Text = "0" Then

            If MessageBox.Show("Attenzione Numero documento non specificato! " & Chr(13) & Chr(10) & "Selezionare Si per inserire in automatico il numero progressivo?" & Chr(13) & Chr(10) & "Selezionare No per inserire manualmente", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                ' A blank series is sent as an empty string, so the numbering query gets no
                ' series.
                If Len2(cmbNr2.Text) = 0 Then
                    strNumSerieDoc = ""
                Else
                    strNumSerieDoc = Trim(cmbNr2.Text)
                End If

                txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumSerieDoc, intTipoDocumento)
            Else
                txtNumDoc.Focus()
                Exit Sub
            End If

        End If

        ' The supplier check must pass before the duplicate query, because that query filters on
        ' the supplier ID.
        If VerificaInserimentoFornitore() = False Then Exit Sub

        ' The duplicate check is skipped for type 16. Passing True shows the warning, and a True
        ' result means the number is already used, so the save stops.
        If Not intTipoDocumento = TDocumento.DDT_VENDITA Then
            If SQL_VerifEsistNUmerazDDTFornitore(True) Then
                Exit Sub
            End If
        End If

        ' Convert.ToInt32 throws if the document number is not a whole number, for example "12A".
        NumDocumento = Convert.ToInt32(txtNumDoc.Text)
        StrNrDocDataDoc = Nothing

        Dim IDScadPartenza As Integer

        ' An empty txtIDBolla becomes 0 and is passed to ModificaDoc.
        If Len2(txtIDBolla.Text) = 0 Then
            IDScadPartenza = 0
        Else
            IDScadPartenza = Convert.ToInt32(txtIDBolla.Text)
        End If

        If Registra = True Then
            RegistraNuovoDoc()
        Else
            ModificaDoc(IDScadPartenza)
        End If

    End Sub

    ''' <summary>
    ''' Counts rows in TabDocumenti with the same supplier note number, note date, supplier and
    ''' document type, leaving out the current document. It returns True and moves the focus to
    ''' txtNumDDT when a match exists. When the date text is empty, it reaches End Function without
    ''' a Return and yields False, the Boolean default. When the query throws, it returns True and,
    ''' when asked to warn, shows the error.
    ''' </summary>
    Function SQL_VerifEsistNUmerazDDTFornitore(VisMsgBox As Boolean) As Boolean

        Dim ConnectionString As String
        Dim RegTrovate As Integer
        Dim IDDocSelezionato As Integer
        Dim IDDocFornitore As Integer
        Dim strStringaSql As New StringBuilder
        Dim strNumeroDdt As String
        Dim strDataDdt As String
        Dim IDDoc As Integer

        If Len2(txtIDBolla.Text) = 0 Then
            IDDocSelezionato = 0
        Else
            IDDocSelezionato = Convert.ToInt32(txtIDBolla.Text)
        End If

        If Len2(txtIDFornitore.Text) = 0 Then
            IDDocFornitore = 0
        Else
            IDDocFornitore = Convert.ToInt32(txtIDFornitore.Text)
        End If

        strNumeroDdt = Trim(txtNumDDT.Text)
        ' The picker's display text is quoted in the warning; @DataDDT gets its date, which is how
        ' the note date is saved.
        strDataDdt = dteDataDDT.Text


        If Len2(strDataDdt) = 0 Then
            GoTo Esci
        End If

        ' For a saved document its own ID is excluded. Editing document 42 adds AND IDDocumento <>
        ' '42', so a note does not collide with itself.
        If IDDocSelezionato <> 0 Or IDDocSelezionato <> 0 Then
            strStringaSql.Append(" AND IDDocumento <> '" & IDDocSelezionato & "'")
        End If

        Dim strSQL As String

        strSQL = " SELECT COUNT(*) FROM TabDocumenti " _
                & "WHERE NumDDT = @NumDDT" _
                & " AND DataDDT = @DataDDT" _
                & " AND IDAnagrafica = '" & IDDocFornitore & "'" _
                & " AND TipoDocumento = '" & intTipoDocumento & "' " _
                & strStringaSql.ToString.Substring(0)

        ConnectionString = GetConnectionString()
        Using connection As New SqlConnection(ConnectionString)
            Dim command As SqlCommand = New SqlCommand(strSQL, connection)
            command.Parameters.AddWithValue("@NumDDT", strNumeroDdt)
            command.Parameters.AddWithValue("@DataDDT", dteDataDDT.Value.Date)
            Try
                connection.Open()

                If command.ExecuteScalar = Nothing Then
                    RegTrovate = 0
                Else
                    RegTrovate = Convert.ToInt32(command.ExecuteScalar)
                End If
                connection.Close()

                ' For example, if the same supplier already has note "125" on the same date, the
                ' count is 1, so the function warns (if asked to) and returns True.
                If RegTrovate > 0 Then
                    If VisMsgBox = True Then
                        MessageBoxAutoClose.Show("La Bolla N° " & Trim(txtNumDDT.Text) & " Data : " & strDataDdt & " del Fornitore: " & Trim(txtNomInModifica.Text) & " già risulta registrata!" & Chr(13) & Chr(10) & "" & Chr(13) & Chr(10) & "E' necessario assegnare un altro numero" & Chr(13) & Chr(10) & "", "Attenzione")
                    End If
                    txtNumDDT.Focus()
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                If VisMsgBox = True Then
                    MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return True
            End Try
        End Using

' Target of the empty-date jump; reaching it returns False.
Esci:

    End Function

    ''' <summary>
    ''' Saves a new supplier note. First come the checks (lines present, year change confirmed,
    ''' document number free, lot expiry data, insert limit). Then the form values are read, the
    ''' header is written through SQL_RegistraNuovoDoc, and the new ID is fetched. After that the
    ''' details, optional price lists, document references and attachments are written using that
    ''' ID. Finally the form switches to modify mode.
    ''' </summary>
    Sub RegistraNuovoDoc()

        ' Stops before any write when the grid has no lines.
        If dgDettagli.RowCount = 0 Then
            MessageBoxAutoClose.Show("Non sono presenti articoli! Impossibile salvare!", "Attenzione")
            Exit Sub
        End If

        Dim lngIDCentroDiCosto As Integer

        DataDocumento = dteDataRegDoc.Value.Date

        ' A False confirmation of the registration year change, or an existing document number,
        ' ends the save with nothing written.
        If ConfermaCambioAnnoRegistrazione(DataDocumento) = False Then Exit Sub

        If VerificaEsistNumDoc() = True Then Exit Sub

        Dim strSerieNumDoc As String

        If Len2(cmbNr2.Text) = 0 Then
            strSerieNumDoc = Nothing
        Else
            strSerieNumDoc = Trim(cmbNr2.Text)
        End If

        ' The full number is the document number followed by the series, so "15" and "B" give
        ' "15B"; a blank series adds nothing.
        Dim strNumDocumento As String = Trim(txtNumDoc.Text) & Trim(strSerieNumDoc)

        DataDocumento = dteDataRegDoc.Value.Date
        Dim DataInizioTrasp As Date? = dteInizioTrasporto.Value.Date

        DataPerDescrizione(DataDocumento)

        Dim strNumeroDdt As String
        Dim DataDDTt? As Date
        Dim strDataDDT As String

        ' Except for type 16, the note number and date come from the form, and the transport start
        ' keeps its time of day because Value is used rather than Value.Date. Type 16 clears all
        ' four values.
        If intTipoDocumento <> TDocumento.DDT_VENDITA Then

            strNumeroDdt = Trim(txtNumDDT.Text)
            DataDDTt = dteDataDDT.Value.Date
            DataInizioTrasp = dteInizioTrasporto.Value
            strDataDDT = DataPerDescrizione(DataDDTt)

        Else

            strNumeroDdt = ""
            DataDDTt = Nothing
            DataInizioTrasp = Nothing
            strDataDDT = ""

        End If


        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

        Dim IDAnagrafica As Integer = Convert.ToInt32(txtIDFornitore.Text)
        Dim dblAliquota As Decimal
        Dim PercSconto As Decimal?

        ' This reassigns strNumeroDdt for every type, so a non-empty txtNumDDT is used even for
        ' type 16.
        If Len2(txtNumDDT.Text) = 0 Then
            strNumeroDdt = ""
        Else
            strNumeroDdt = Trim(txtNumDDT.Text)
        End If

        Dim lngIDTipoPagamento As Integer
        If Len2(cmbPagamento.Text) = 0 Then
            lngIDTipoPagamento = 0
        Else
            lngIDTipoPagamento = Convert.ToInt32(cmbPagamento.SelectedValue)
        End If

        Dim tipoSCorpo As Single
        If Len2(txtScontoTot.Text) = 0 Then
            tipoSCorpo = 0
        Else
            tipoSCorpo = Convert.ToSingle(txtScontoTot.Text)
        End If

        Dim dblAliquotaSpesa As Decimal
        If Len2(txtAliqIvaSpesa.Text) = 0 Then
            dblAliquotaSpesa = 0
        Else
            dblAliquotaSpesa = Convert.ToDecimal(txtAliqIvaSpesa.Text)
        End If


        Dim tipoSpeseAggiuntive As Decimal
        If Len2(txtImportoSpese.Text) = 0 Then
            tipoSpeseAggiuntive = 0
        Else
            tipoSpeseAggiuntive = Convert.ToDecimal(txtImportoSpese.Text)
        End If


        Dim ImportoRes As Decimal
        If Len2(txtDaSaldare.Text) = 0 Then
            ImportoRes = 0
        Else
            ImportoRes = Convert.ToDecimal(txtDaSaldare.Text)
        End If

        Dim Saldato As Boolean
        ' A remaining amount of zero or less marks the document as paid: 0 or -5 give True, while
        ' 12.50 gives False.
        If ImportoRes <= 0 Then
            Saldato = True
        Else
            Saldato = False
        End If

        ' These totals have no empty-text check, so Convert.ToDecimal throws on an empty or
        ' non-numeric field.
        Dim TotImponibile As Decimal = Convert.ToDecimal(txtTotImponibile.Text)
        Dim TotIVA As Decimal = Convert.ToDecimal(txtTotIVA.Text)
        Dim TotDocumento As Decimal = Convert.ToDecimal(txtTotIvato.Text)
        Dim TotDocEuro As Decimal = TotDocumento
        Dim lngIDTipoSogg As Integer

        If Len2(txtIDTipologiaSoggetto.Text) = 0 Then
            lngIDTipoSogg = 0
        Else
            lngIDTipoSogg = Convert.ToInt32(txtIDTipologiaSoggetto.Text)
        End If

        Dim lngIDTipoContatto As Integer

        If Len2(txtTipoContatto.Text) = 0 Then
            lngIDTipoContatto = 0
        Else
            lngIDTipoContatto = Convert.ToInt32(txtTipoContatto.Text)
        End If

        strDescrizioneDocumento = strNomeDocumento & " N° " & strNumeroDdt & " (" & Trim(txtNomInModifica.Text) & ")  - del " & strDataDDT

        Dim strNumeroColli As String = Trim(txtNumColli.Text)
        Dim strPeso As String = Trim(txtPeso.Text)
        Dim strOraTrasporto As String = Trim(txtOraTrasporto.Text)
        Dim intCentroAttivitaProdotto As Integer = 0

        Dim PercSconto1 As Decimal = 0
        Dim PercSconto2 As Decimal = 0
        Dim PercSconto3 As Single
        Dim PercSconto4 As Single
        Dim PercSconto5 As Decimal = 0

        Dim IDTipoSconto As Integer

        ' The initial payment is converted without an empty check, like the totals.
        Dim ImportoPagamentoIniziale As Decimal = Convert.ToDecimal(txtSaldato.Text)

        Dim ImportoResiduo As Decimal = 0
        Dim PercImponibileRicavo As Decimal = 0

        ' The time parts are zero-padded, so 09:05:03 becomes "09:05:03" before it is written to
        ' the picker and read back.
        Dim dteOra As Date = Now

        Dim HH As String = dteOra.Hour.ToString("00")
        Dim mm As String = dteOra.Minute.ToString("00")
        Dim ss As String = dteOra.Second.ToString("00")

        Me.dteOra.Text = "" & HH & ":" & mm & ":" & ss & ""
        Dim OraRegistrazione As String = Me.dteOra.Text

        ' The lot expiry check and the insert limit check run before the wait cursor and the wait
        ' form are shown, so an early exit leaves the UI unchanged.
        If verificaInsDataScadenzaLotto() = False Then Exit Sub

        ' When the limit is reached, a warning is shown and the web page is opened. Any failure to
        ' start the browser is ignored, and the save stops.
        If LimiteMaxInserimentoSuperato(intTipoDocumento) = True Then

            MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & Chr(13) & Chr(10) &
            "Per acquistare la versione completa contattare ExampleSoft " & Chr(13) & Chr(10) &
            "email: info@examplesoft.example" & " " & "sito web: http://www.examplesoft.example",
                            "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Try
                System.Diagnostics.Process.Start("http://www.examplesoft.example")
            Catch ex As Exception
            End Try

            Exit Sub
        End If

        ' The wait cursor and the wait form are shown here and reset only after the archive list
        ' has been refreshed.
        Cursor = Cursors.WaitCursor

        My.Forms.Attendere.Show()

        Dim IdentificativoCassa As String = Trim(_IdentificativoCASSA())   'estrae l'identificativo multiuso del registratore di cassa

        Dim ProssimoDOC As Integer

        ' The category is looked up from the supplier ID and stored on the document.
        Dim IDCategoria As Integer = SQL_RecuperaIDCategoriaCliente(IDAnagrafica)

        Dim Fatturato As Boolean = False
        Dim LeggiInContabilita As Boolean = False

        If Len2(cmbCentriDiCosto.Text) = 0 Then
            lngIDCentroDiCosto = 0
        Else
            ' SelectedValue is used only when the combo text is not blank; a blank combo gives
            ' cost centre 0.
            lngIDCentroDiCosto = Convert.ToInt32(cmbCentriDiCosto.SelectedValue)
        End If

        Dim lngIDMagazzino As Integer

        If Len2(cmbMagazzino.Text) = 0 Then
            lngIDMagazzino = 0
        Else
            lngIDMagazzino = Convert.ToInt32(cmbMagazzino.SelectedValue)
        End If

        Dim ValutaEstera As Decimal = 0
        Dim ImportoInValutaEstera As Decimal = 0

        Dim Libero1 As String
        Dim Libero2 As String
        Dim Libero3 As String
        Dim IDSpesaAggiuntiva As Integer

        Libero1 = Trim(txtLibero1.Text)
        Libero2 = Trim(txtLibero2.Text)
        Libero3 = Trim(txtLibero3.Text)

        IDSpesaAggiuntiva = 0

        If Len2(txtIdSpesa.Text) = 0 Then
            IDSpesaAggiuntiva = 0
        Else
            ' The ID is parsed as Decimal and then stored in an Integer variable.
            IDSpesaAggiuntiva = Convert.ToDecimal(txtIdSpesa.Text)
        End If

        'registra il nuovo documento 
        SQL_RegistraNuovoDoc(intTipoDocumento, "", IDAnagrafica, lngIDTipoContatto, lngIDTipoSogg, Trim(txtRagSoc_D.Text), Trim(txtIndirizzo_D.Text), Trim(txtCittà_D.Text), Trim(txtProvincia_D.Text), Trim(txtCap_D.Text), Trim(cmbNazione_D.Text), Trim(txtPIVA_D.Text), Trim(txtCF_D.Text), Trim(txtRagSoc_D.Text), Trim(txtIndirizzo_D.Text), Trim(txtCittà_D.Text), Trim(txtProvincia_D.Text), Trim(txtCap_D.Text), Trim(cmbNazione_D.Text), ProssimoDOC, Convert.ToInt32(Trim(txtNumDoc.Text)), strSerieNumDoc, strNumDocumento, intAnnoDocumento, DataDocumento, cmbPagamento.Text, Trim(cmbAMezzo.Text), Trim(cmbCausale.Text), Trim(cmbPorto.Text), Trim(cmbVettore.Text), Trim(cmbAspetto.Text), strNumeroColli, tipoSCorpo, TotImponibile, TotIVA, TotDocumento, TotDocEuro, strPeso, Trim(txtNoteGeneriche.Text), DataInizioTrasp, strOraTrasporto, lngIDTipoPagamento, intIDUtenteConnesso, intCentroAttivitaProdotto, Trim(txtSpesa.Text), dblAliquotaSpesa, tipoSpeseAggiuntive, Trim(cmbNotePieDiPagina.Text), PercSconto1, PercSconto2, PercSconto3, PercSconto4, PercSconto5, ImportoResiduo, PercImponibileRicavo, ImportoPagamentoIniziale, ImportoRes, 0, Saldato, "", Nothing, strNumeroDdt, DataDDTt, IdentificativoCassa, OraRegistrazione, False, IDCategoria, Fatturato, LeggiInContabilita, lngIDCentroDiCosto, "", 0, lngIDMagazzino, 0, ValutaEstera, ImportoInValutaEstera, opzInsPrzIvato.Checked, Libero1, Libero2, Libero3, IDSpesaAggiuntiva, "")

        'Leggi l'id max
        intIDBollaAcq = SQL_UltimoIDDocRegistrato(intTipoDocumento, IdentificativoCassa)
        ' The ID is looked up by document type and IdentificativoCassa right after the header
        ' insert. It is kept in txtIDBolla so later checks and ModificaDoc refer to this saved
        ' document.
        txtIDBolla.Text = intIDBollaAcq

        ' The detail lines need the header ID, so they are written only after the lookup above.
        ScriviNeiDettagli(intIDBollaAcq)

        ' Supplier price lists are updated only when the option is checked.
        If opzAggPrzForn.Checked = True Then
            AggiornaListiniMOdificati()
        End If

        ScriviRifDocIncluso(intIDBollaAcq, intTipoDocumento)

        LeggiFileAllegatiInDgERegistra()


        ' If the archive form is open, its list is refreshed through Owner; any error, such as a
        ' different Owner type, is ignored.
        Try
            If VerificaFormAperto("ArchivioDocumenti") = True Then
                CType(Owner, ArchivioDocumenti).FiltraRecord()
            End If
        Catch ex As Exception
        End Try

        Cursor = Cursors.Default

        My.Forms.Attendere.Close()

        ' The message shows the supplier note number next to the internal number assigned to it.
        MessageBoxAutoClose.Show("Il documento " & strNumeroDdt & " è stato registrato con il numero: " & strNumDocumento, "Attenzione")
        txtNomInModifica.Text = Trim(txtRagSoc_D.Text)
        txtNomInModifica.Visible = True
        ' Switching to modify mode makes the next click call ModificaDoc, and the button label
        ' changes to match.
        Registra = False
        btnRegistra.Text = "Modifica"

        'Aggiorna la data del doc originale per possibile controllo
        _dataRegistrazioneOriginale = DataDocumento
        _dataDDTOriginale = DataDDTt

    End Sub

#End Region


End Class
