' Reads and writes document headers in TabDocumenti and keeps the dependent tables in step when a
' document is saved, edited or removed. SQL_RegistraNuovoDoc inserts a header, and SQL_ModificaDoc
' and _SQL_ModificaDoc overwrite one. Each of them builds a DescrizioneDoc summary from the
' document type and then calls AggiornaDataUltimoDoc, so ANAGRAFICA.DataUltimoDoc follows the
' newest document. SQL_ProcEliminazioneDocumento drives deletion: it clears payments, accounting,
' commissions, transport sheets and fidelity points, gives quantities back to included orders,
' deletes header and detail rows, and then relinks documents that had been included. Several of
' those steps read TabDocumenti_Dettaglio, so they must run before SQL_DeleteDettagliDocumento.
' Many helpers concatenate ids into SQL text, while the header insert and updates bind values
' through parameter dictionaries.
Imports System.Data.SqlClient
Imports System.Text
Module ModSQL_AggDocumenti


    ''' <summary>
    ''' Tells whether the current company (intIDAziendaCorrente) has at least one document for the
    ''' given anagrafica: a count of 3 gives True and a count of 0 gives False. If the query throws,
    ''' a message box appears. The Catch has no Return, so the function then yields the Boolean
    ''' default False.
    ''' </summary>
    Public Function SQL_verEsistenzaDocPerNominativo(intIDAnagrafica As Integer) As Boolean
        Dim strQuery As String = String.Format("SELECT COUNT(*) FROM TabDocumenti WHERE IDAnagrafica = {0} AND IDAzienda = {1}", intIDAnagrafica, intIDAziendaCorrente)
        Try
            ' The scalar count is compared with zero rather than with 1, so any number of matching
            ' documents counts as existing.
            Dim res As Integer = cl._sqlScalar_int(strQuery, Nothing)
            Return res <> 0

        Catch ex As Exception
            MessageBox.Show("errore in ModSQL_AggDocumenti" & vbCrLf & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' True when any TabDocumenti row carries this IDDocumento, whatever its company or type. On an
    ''' exception it shows the message box and falls through to the default False.
    ''' </summary>
    Public Function SQL_verificaEsistenzaDoc(intIDDoc As Integer, intTipoDoc As Integer) As Boolean
        Dim strQuery As String = String.Format(" SELECT COUNT(*) FROM TabDocumenti WHERE IDDocumento = {0}", intIDDoc)
        Try
            Dim res As Integer = cl._sqlScalar_int(strQuery, Nothing)
            Return res <> 0
        Catch ex As Exception
            MessageBox.Show("errore in ModSQL_AggDocumenti" & vbCrLf & ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Returns the heading text for a document type. Types 1, 6 and 4 take their text from
    ''' _IntestStampeDDT, _IntestStampePrev and _IntestStampeOrdiniAcq. Any other type, for example
    ''' 5, reads Descrizione from TipoDocumento for that id. The query text is built before the
    ''' branch but is sent only in the Else case.
    ''' </summary>
    Function DSFiltraDescrDocumento(intTipoDocumento As Integer) As String
        Dim strQueryDScrDoc As String = "SELECT Descrizione FROM TipoDocumento WHERE IDTipoDocumento = '" & intTipoDocumento & "'"

        If intTipoDocumento = 1 Then
            Return _IntestStampeDDT()

        ElseIf intTipoDocumento = 6 Then
            Return _IntestStampePrev()

        ElseIf intTipoDocumento = 4 Then
            Return _IntestStampeOrdiniAcq()

        Else
            ' Reached by every type other than 1, 6 and 4, including 14, 11 and 15 when called
            ' from the save methods below.
            Return cl.sqlScalar_str(strQueryDScrDoc)
        End If

    End Function

    ''' <summary>
    ''' Returns CodDocumento of one document. This is the same code that the save methods compare
    ''' with FIMM, FACC and FPRO to choose an invoice description.
    ''' </summary>
    Public Function SQL_RicavaTipoFatt(intIDDoc As Integer) As String
        Dim strQuery As String = "SELECT CodDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'"
        Return cl.sqlScalar_str(strQuery)
    End Function

    ''' <summary>
    ''' Removes the commission rows tied to a document by both id and type, so a document of another
    ''' type with the same numeric id keeps its rows. A failure only produces a message box, and
    ''' SQL_ProcEliminazioneDocumento then carries on with its next step.
    ''' </summary>
    Public Sub SQL_EliminaRifDocInlencoProvvigioni(intIDDoc As Integer, intIDTipoDoc As Integer)
        Try
            Dim strCOmandoSQL As String = "DELETE FROM ElencoProvvigioni  WHERE IDDoc = '" & intIDDoc & "' AND TipoDoc = '" & intIDTipoDoc & "'"
            cl._sql_comando(strCOmandoSQL)
        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaRifDocInlencoProvvigioni(" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for TabPrimaNotaContabile: IDDocumento and TipoDocumento must both match, and
    ''' an error is shown and swallowed.
    ''' </summary>
    Public Sub SQL_EliminaInPrimaNotaContabile(intIDDoc As Integer, intIDTipoDoc As Integer)
        Try
            Dim strCOmandoSQL As String = "DELETE FROM TabPrimaNotaContabile  WHERE IDDocumento = '" & intIDDoc & "' AND TipoDocumento = '" & intIDTipoDoc & "'"
            cl._sql_comando(strCOmandoSQL)
        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_EliminaInPrimaNotaContabile(" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the header row only and has no Try, so a failure reaches the caller. In
    ''' SQL_ProcEliminazioneDocumento it runs after the anagrafica id has been read from this row
    ''' and before the detail rows are removed.
    ''' </summary>
    Public Sub SQL_DeleteDocumento(intIDDOc As Integer)
        Dim strCOmandoSQL As String = "DELETE FROM TabDocumenti  WHERE IDDocumento = '" & intIDDOc & "'"
        cl._sql_comando(strCOmandoSQL)
    End Sub

    Public Sub SQL_DeleteDettagliDocumento(intIDDOc As Integer, intIDTipoDoc As Integer)
        Try
            Dim strCOmandoSQL As String
            ' Types 3 and 13 keep their lines in TabRegFatturaPagamenti_Dettaglio and every other
            ' type keeps them in TabDocumenti_Dettaglio. The type argument therefore decides which
            ' table is cleared, and a type of the other group leaves the real detail rows in
            ' place.
            If intIDTipoDoc = 3 Or intIDTipoDoc = 13 Then
                strCOmandoSQL = "DELETE FROM TabRegFatturaPagamenti_Dettaglio  WHERE IDDocumento = '" & intIDDOc & "'"
            Else
                strCOmandoSQL = "DELETE FROM TabDocumenti_Dettaglio  WHERE IDDocumento = '" & intIDDOc & "'"
            End If
            cl._sql_comando(strCOmandoSQL)

        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_DeleteDettagliDocumento(" & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts one new TabDocumenti header from the caller's values. It derives a short type
    ''' description, decides whether the row is flagged for WMS sync and whether the transport date
    ''' is kept, composes the DescrizioneDoc summary and picks the warehouse. It then runs a
    ''' parameterised INSERT and refreshes the anagrafica's last-document date. Nothing here is
    ''' wrapped in Try, so any failure propagates to the caller.
    ''' </summary>
    Public Sub SQL_RegistraNuovoDoc(intIDTipoDoc As Integer _
                                    , strCodDoc As String _
                                    , intIDAnagrafica As Integer _
                                    , intIDTipoContatto As Integer _
                                    , intIDTipologiaNominativo As Integer _
                                    , strRagSocNominativo As String _
                                    , strIndirizzo As String _
                                    , strCittà As String _
                                    , strProvincia As String _
                                    , strCap As String _
                                    , strNazione As String _
                                    , strPiva As String _
                                    , strCOdFiscale As String _
                                     , strDenominazione_D2 As String _
                                    , strIndirizzo_D2 As String _
                                    , strCittà_D2 As String _
                                    , strProvincia_D2 As String _
                                    , strCap_D2 As String _
                                    , strNazione_D2 As String _
                                    , intIDDestinazione As Integer _
                                     , intNumDoc As Integer _
                                    , strNumFattSec As String _
                                     , strNumerazione As String _
                                    , intIDannoDoc As Integer _
                                    , _DataDoc As Date _
                                    , strMOdPagamento As String _
                                    , strSpedizioneMezzo As String _
                                    , strCausaleTrasporto As String _
                                    , strPorto As String _
                                    , strVettore As String _
                                    , strColliAspetto As String _
                                    , strColliNum As String _
                                    , valScontoTot As Single _
                                    , valTotImponibile As Decimal _
                                    , valtotIva As Decimal _
                                    , valTotIvato As Decimal _
                                    , valNettoAPagare As Decimal _
                                    , strPeso As String _
                                    , strNoteGeneriche As String _
                                     , _DataInizioTrasporto As Date? _
                                     , strOraTrasporto As String _
                                     , intIDModPagamento As Integer _
                                      , intIDUtente As Integer _
                                       , intIDAgente As Integer _
                                       , strDescrizioneSpesa As String _
                                      , valAliqIVASpese As Decimal _
                                      , valPrezzoSpesa As Decimal _
                                       , strNotePièDiPagina As String _
                                     , valTotCosto As Decimal _
                                    , valTotRicavo As Decimal _
                                    , valPercRitAcconto As Single _
                                    , valPercRitAccSuImpon As Single _
                                     , valRitAcconto As Single _
                                    , valContante As Single _
                                    , valresto As Single _
                                    , valtotSaldato As Decimal _
                                    , valTotSaldoResiduo As Decimal _
                                    , valAcconto As Decimal _
                                    , bitPagato As Boolean _
                                     , strNumFattFornitore As String _
                                , _DataFattFornitore As Date? _
                                     , strNumDDT As String _
                                    , _DataDDT As Date? _
                                    , strIDCassa As String _
                                  , strOra As String _
                                , bitScontrinoEmesso As Boolean _
                                    , intIDCategoriaCliente As Integer _
                                      , bitIvaSospesa As Boolean _
                                    , bitIvaPerCassa As Boolean _
                                    , intIDCentroDicosto As Integer _
                                    , strRifOrdineCliente As String _
                                    , intIDBancaAzienda As Integer _
                                       , intIDMagDoc As Integer _
                                       , intIDAnagrAssociato As Integer _
                                        , valTotaleVenduto As Decimal _
                                        , valPercRicavo As Decimal _
                                        , bitDocConPrzIvati As Boolean _
                                          , strLibero1 As String _
                                    , strLibero2 As String _
                                    , strLibero3 As String _
                                    , intIDSpesaDoc As Integer _
                                    , Optional strCodNominativoCommittente As String = "")

        Dim strQuery As String = ""
        Dim strDescrBreveDoc As String = ""
        Dim strCommentoAgg As String = ""
        Dim strStatoDoc As String = ""
        Dim intIDDocGenerato As Integer = 0
        Dim intIDTipoDocGenerato As Integer = 0
        Dim bitEsportato As Boolean = False
        ' Starts at 1, so new documents are flagged for WMS sync by default. Only types 1, 14 and
        ' 11 reset it to 0 in the Select below.
        Dim intSincrWMS As Integer = 1 ' Variabile per la sincronizzazione con il WMS
        Dim intIDMagazzinoAssociato As Integer = 0
        ' These values are later reassigned DBNull.Value, so they are held as Object and a missing
        ' date can travel to the parameter list as DBNull.
        Dim dtData = DbDateOrNull(_DataDoc)
        Dim DtDataInizioTrasp = DbDateOrNull(_DataInizioTrasporto)
        ' dtDataDDT is built from _DataFattFornitore and dtDataInizioTrasporto from _DataDDT. They
        ' feed @DataFattFornitore and @DataDDT respectively, so each column still receives the
        ' argument of the same name.
        Dim dtDataDDT = DbDateOrNull(_DataFattFornitore)
        Dim dtDataInizioTrasporto = DbDateOrNull(_DataDDT)
        ' A document date is mandatory. If DbDateOrNull gave DBNull, the method throws before
        ' anything is written.
        If dtData Is DBNull.Value Then
            Throw New Exception("Data documento non valida.")
        End If
        ' Text forms of the three dates, used only inside the DescrizioneDoc summary. The stored
        ' date columns take the DbDateOrNull values instead.
        Dim strDataDoc As String = DataPerDescrizione(_DataDoc)
        Dim strDataDDTFornitore As String = DataPerDescrizione(_DataFattFornitore)
        Dim strDataDDTFornitore2 As String = DataPerDescrizione(_DataDDT)

        ' Sets the type description, the transport-date rule and the WMS flag. Types 1, 14 and 11
        ' keep the caller's transport date and set SincrWMS to 0. Type 2 clears the date for FIMM
        ' and FPRO and keeps it for FACC. Every other type clears it to DBNull.
        Select Case intIDTipoDoc
            Case 1, 14
                strDescrBreveDoc = DSFiltraDescrDocumento(intIDTipoDoc)
                intSincrWMS = 0 ' non sincronizzare i DDT con il WMS
            Case Is = 11
                strDescrBreveDoc = DSFiltraDescrDocumento(intIDTipoDoc)
                intSincrWMS = 0 ' non sincronizzare le entrate merce senza ordine con il WMS
            ' Type 2 does not use DSFiltraDescrDocumento; its text comes from CodDocumento. For
            ' example, strCodDoc 'FPRO' gives 'Fattura Proforma' and a NULL DataTrasporto. An
            ' unrecognised code leaves strDescrBreveDoc empty and the transport date as given.
            Case Is = 2
                '*** RICERCA STRINGA Tipo Fattura ****'
                If strCodDoc = "FIMM" Then 'Immediata"
                    strDescrBreveDoc = "Fattura Immediata"
                    DtDataInizioTrasp = DBNull.Value
                ElseIf strCodDoc = "FACC" Then
                    strDescrBreveDoc = "Fattura Accompagnatoria"
                ElseIf strCodDoc = "FPRO" Then
                    strDescrBreveDoc = "Fattura Proforma"
                    DtDataInizioTrasp = DBNull.Value
                End If
            ' Cases 4 to 8 and 12 behave exactly like Case Else: the description comes from
            ' DSFiltraDescrDocumento and the transport date is dropped.
            Case 4, 5, 6, 7, 8, 12

                strDescrBreveDoc = DSFiltraDescrDocumento(intIDTipoDoc)
                DtDataInizioTrasp = DBNull.Value

            Case Else
                strDescrBreveDoc = DSFiltraDescrDocumento(intIDTipoDoc)
                DtDataInizioTrasp = DBNull.Value
        End Select

        ' Adds the SincrWMS column the first time it is missing and sets every existing row to 1.
        ' This has to happen before the INSERT, because the INSERT names [SincrWMS] and would be
        ' rejected on a database without that column.
        If Mod_AggiornamentiTabella.verificaEsistColonnaInDB("TabDocumenti", "SincrWMS") = 0 Then
            Mod_AggiornamentiTabella.CreaColonnaInDB("TabDocumenti", "SincrWMS", "[int] NULL")
            '*** ASSEGNA CAMPO SINCRONIZZAZIONE a 1 *****'
            cl._sql_comando("UPDATE TabDocumenti SET [SincrWMS] = 1")
        End If

        '*** STRINGA PER DOCUMENTI IN GENERALE *****'
        Select Case intIDTipoDoc
            ' Supplier-side types 3, 13 and 10 quote the supplier's own number and invoice date.
            ' For example, description D, number ' 45 ' and name ' Cliente X ' give 'D N° 45
            ' (Cliente X) del ' followed by the text of _DataFattFornitore; Trim removes the outer
            ' spaces.
            Case 3, 13, 10
                strCommentoAgg = strDescrBreveDoc & " N° " & Trim(strNumFattFornitore) & " (" & Trim(strRagSocNominativo) & ") del " & strDataDDTFornitore
            ' Type 11 quotes the DDT number and the _DataDDT text instead of the supplier invoice
            ' fields.
            Case Is = 11
                strCommentoAgg = strDescrBreveDoc & " N° " & Trim(strNumDDT) & " (" & Trim(strRagSocNominativo) & ") del " & strDataDDTFornitore2
            ' Type 15 is prefixed with 'Reg.' and says 'effettuato il'. When IDAnagrafica is 0
            ' there is no counterparty, so the name in parentheses is left out.
            Case Is = 15
                If intIDAnagrafica = 0 Then
                    strCommentoAgg = "Reg." & strDescrBreveDoc & " N° " & strNumerazione & " effettuato il " & strDataDoc
                Else
                    strCommentoAgg = "Reg." & strDescrBreveDoc & " N° " & strNumerazione & " (" & Trim(strRagSocNominativo) & ") effettuato il " & strDataDoc
                End If

            ' All remaining types use the internal numbering and the document date, e.g. 'Fattura
            ' Immediata N° 12/A (Cliente X) - del ' followed by the date text.
            Case Else
                strCommentoAgg = strDescrBreveDoc & " N° " & strNumerazione & " (" & Trim(strRagSocNominativo) & ") - del " & strDataDoc
        End Select

        '*** RECUPERO INFORMAZIONI **************************************************************'
        If MagazzinoAssociatoUtente() <> 0 Then
            ' When the logged-in user is tied to a warehouse, that user's IDMagazzino is read here
            ' and later replaces the caller's intIDMagDoc for @IDMagazzino. Otherwise intIDMagDoc
            ' is stored. MagazzinoAssociatoUtente() is evaluated again when the dictionary is
            ' built.
            intIDMagazzinoAssociato = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = " & intIDUtenteConnesso)
        End If

        ' ***ESEGUO LA QUERY *********************************************************************************************' 
        strQuery = "INSERT INTO TabDocumenti ([IDAzienda], [TipoDocumento], [CodDocumento], [IDAnagrafica], [TipoContatto], [IDTipologiaNominativo], [RagSociale_Nominativo], [Indirizzo], [Città], [Provincia], [Cap], [Nazione], [Piva], [CodiceFiscale], [Denominazione_D2], [Indirizzo_D2], [Città_D2], [Provincia_D2], [Cap_D2], [Nazione_D2], [IDDestinazione], [NumeroDocumento], [NumSec], [Numerazione], [AnnoDocumento], [DataDocumento], [ModalitàPagamento], [SpedizioneMezzo], [CausaleTrasporto], [Porto], [Vettore], [ColliAspetto], [ColliNum], [Sconto], [TotaleImponibile], [TotaleIVA], [TotaleIvato], [NettoAPagare], [Peso], [NoteGeneriche], [DataTrasporto], [OraTrasporto], [IDModPagamento], [IDUtente], [IDAgente], [IDSpesaDoc], [DescrizioneSpesa], [AliqIVASpesa], [PrezzoSpesa], [NotePieDiPagina], [TotaleCosto], [TotaleRicavo], [percRitAcconto], [percSuImponRitAcc], [RitAcconto], [Contante], [Resto], [TotaleSaldato], [TotaleSaldoResiduo], [Esportato], [Acconto], [Pagato], [DescrizioneDoc], [StatoDocumento], [IDDocGenerato], [IDTipoDocGenerato], [NumFattFornitore], [DataFattFornitore], [NumDDT], [DataDDT], [IDCassa], [Ora], [ScontrinoEmesso], [IDcategoriaCliente], [IvaSospesa], [IvaPerCassa], [IDCentroDiCosto], [RifOrdine], [IDBanca], [IDMagazzino], [IDAnagrAssociato], [TotaleVenduto], [PercRicavo], [DocConPrzIvati], [Libero1], [Libero2], [Libero3], [SincrWMS], [CodNominativoCommittente]) VALUES (@IDAzienda, @TipoDocumento, @CodDocumento, @IDAnagrafica, @TipoContatto, @IDTipologiaNominativo, @RagSociale_Nominativo, @Indirizzo, @Città, @Provincia, @Cap, @Nazione, @Piva, @CodiceFiscale, @Denominazione_D2, @Indirizzo_D2, @Città_D2, @Provincia_D2, @Cap_D2, @Nazione_D2, @IDDestinazione, @NumeroDocumento, @NumSec, @Numerazione, @AnnoDocumento, @DataDocumento, @ModalitàPagamento, @SpedizioneMezzo, @CausaleTrasporto, @Porto, @Vettore, @ColliAspetto, @ColliNum, @Sconto, @TotaleImponibile, @TotaleIVA, @TotaleIvato, @NettoAPagare, @Peso, @NoteGeneriche, @DataTrasporto, @OraTrasporto, @IDModPagamento, @IDUtente, @IDAgente, @IDSpesaDoc, @DescrizioneSpesa, @AliqIVASpesa, @PrezzoSpesa, @NotePieDiPagina, @TotaleCosto, @TotaleRicavo, @percRitAcconto, @percSuImponRitAcc, @RitAcconto, @Contante, @Resto, @TotaleSaldato, @TotaleSaldoResiduo, @Esportato, @Acconto, @Pagato, @DescrizioneDoc, @StatoDocumento, @IDDocGenerato, @IDTipoDocGenerato, @NumFattFornitore, @DataFattFornitore, @NumDDT, @DataDDT, @IDCassa, @Ora, @ScontrinoEmesso, @IDcategoriaCliente, @IvaSospesa, @IvaPerCassa, @IDCentroDiCosto, @RifOrdine, @IDBanca, @IDMagazzino, @IDAnagrAssociato, @TotaleVenduto, @PercRicavo, @DocConPrzIvati, @Libero1, @Libero2, @Libero3, @SincrWMS, @CodNominativoCommittente)"

        ' Every @ name in the INSERT text needs an entry here. Some values are fixed on insert:
        ' Esportato False, StatoDocumento empty, IDDocGenerato and IDTipoDocGenerato 0. @IDUtente
        ' comes from intIDUtenteConnesso and @IDCassa from _IdentificativoCASSA(). Text values go
        ' through SafeText or DbStringOrNull, and the two supplier dates go through DbDateValue.
        Dim cmd As New Dictionary(Of String, Object) From {
            {"@CodNominativoCommittente", SafeText(strCodNominativoCommittente)},
            {"@SincrWMS", intSincrWMS},
            {"@Libero1", SafeText(strLibero1)},
            {"@Libero2", SafeText(strLibero2)},
            {"@Libero3", SafeText(strLibero3)},
            {"@IDAzienda", intIDAziendaCorrente},
            {"@TipoDocumento", intIDTipoDoc},
            {"@IDcategoriaCliente", intIDCategoriaCliente},
            {"@CodDocumento", DbStringOrNull(strCodDoc)},
            {"@IDAnagrafica", intIDAnagrafica},
            {"@TipoContatto", intIDTipoContatto},
            {"@IDTipologiaNominativo", intIDTipologiaNominativo},
            {"@RagSociale_Nominativo", SafeText(strRagSocNominativo)},
            {"@Indirizzo", SafeText(strIndirizzo)},
            {"@Città", SafeText(strCittà)},
            {"@Provincia", SafeText(strProvincia)},
            {"@Cap", SafeText(strCap)},
            {"@Nazione", SafeText(strNazione)},
            {"@Piva", SafeText(strPiva)},
            {"@CodiceFiscale", SafeText(strCOdFiscale)},
            {"@Denominazione_D2", SafeText(strDenominazione_D2)},
            {"@Indirizzo_D2", SafeText(strIndirizzo_D2)},
            {"@Città_D2", SafeText(strCittà_D2)},
            {"@Provincia_D2", SafeText(strProvincia_D2)},
            {"@Cap_D2", SafeText(strCap_D2)},
            {"@Nazione_D2", SafeText(strNazione_D2)},
            {"@IDDestinazione", intIDDestinazione},
            {"@NumeroDocumento", intNumDoc},
            {"@NumSec", DbStringOrNull(strNumFattSec)},
            {"@Numerazione", SafeText(strNumerazione)},
            {"@AnnoDocumento", intIDannoDoc},
            {"@DataDocumento", dtData},
            {"@ModalitàPagamento", SafeText(strMOdPagamento)},
            {"@SpedizioneMezzo", SafeText(strSpedizioneMezzo)},
            {"@CausaleTrasporto", SafeText(strCausaleTrasporto)},
            {"@Porto", SafeText(strPorto)},
            {"@Vettore", SafeText(strVettore)},
            {"@ColliAspetto", SafeText(strColliAspetto)},
            {"@ColliNum", SafeText(strColliNum)},
            {"@Sconto", valScontoTot},
            {"@TotaleImponibile", valTotImponibile},
            {"@TotaleIVA", valtotIva},
            {"@TotaleIvato", valTotIvato},
            {"@NettoAPagare", valNettoAPagare},
            {"@Peso", SafeText(strPeso)},
            {"@NoteGeneriche", SafeText(strNoteGeneriche)},
            {"@DataTrasporto", DtDataInizioTrasp},
            {"@OraTrasporto", SafeText(strOraTrasporto)},
            {"@IDModPagamento", intIDModPagamento},
            {"@IDUtente", intIDUtenteConnesso},
            {"@IDAgente", intIDAgente},
            {"@IDSpesaDoc", intIDSpesaDoc},
            {"@DescrizioneSpesa", SafeText(strDescrizioneSpesa)},
            {"@AliqIVASpesa", valAliqIVASpese},
            {"@PrezzoSpesa", valPrezzoSpesa},
            {"@NotePieDiPagina", SafeText(strNotePièDiPagina)},
            {"@TotaleCosto", valTotCosto},
            {"@TotaleRicavo", valTotRicavo},
            {"@TotaleVenduto", valTotaleVenduto},
            {"@PercRicavo", valPercRicavo},
            {"@percRitAcconto", valPercRitAcconto},
            {"@percSuImponRitAcc", valPercRitAccSuImpon},
            {"@RitAcconto", valRitAcconto},
            {"@Contante", valContante},
            {"@Resto", valresto},
            {"@TotaleSaldato", valtotSaldato},
            {"@TotaleSaldoResiduo", valTotSaldoResiduo},
            {"@Esportato", bitEsportato},
            {"@Acconto", valAcconto},
            {"@Pagato", bitPagato},
            {"@IDBanca", intIDBancaAzienda},
            {"@DescrizioneDoc", strCommentoAgg},
            {"@StatoDocumento", strStatoDoc},
            {"@IDDocGenerato", intIDDocGenerato},
            {"@IDTipoDocGenerato", intIDTipoDocGenerato},
            {"@NumFattFornitore", DbStringOrNull(strNumFattFornitore)},
            {"@DataFattFornitore", DbDateValue(dtDataDDT)},
            {"@NumDDT", DbStringOrNull(strNumDDT)},
            {"@DataDDT", DbDateValue(dtDataInizioTrasporto)},
            {"@IDCassa", _IdentificativoCASSA()},
            {"@Ora", SafeText(strOra)},
            {"@ScontrinoEmesso", bitScontrinoEmesso},
            {"@IvaSospesa", bitIvaSospesa},
            {"@IvaPerCassa", bitIvaPerCassa},
            {"@IDCentroDiCosto", intIDCentroDicosto},
            {"@RifOrdine", SafeText(strRifOrdineCliente)},
            {"@IDMagazzino", If(MagazzinoAssociatoUtente() <> 0, intIDMagazzinoAssociato, intIDMagDoc)},
            {"@IDAnagrAssociato", intIDAnagrAssociato},
            {"@DocConPrzIvati", bitDocConPrzIvati}
        }
        ' If this command fails, the exception leaves the method and AggiornaDataUltimoDoc below
        ' is not reached.
        cl._ExecuteNonQueryParam(strQuery, cmd)

        ' Recomputes ANAGRAFICA.DataUltimoDoc now that the new row exists, so a document dated
        ' later than the previous newest one moves that date forward.
        AggiornaDataUltimoDoc(intIDAnagrafica)


    End Sub


    ''' <summary>
    ''' Clears supplier-invoice payment detail rows by document id alone, without any type check.
    ''' SQL_DeleteDettagliDocumento issues the same delete for types 3 and 13.
    ''' </summary>
    Public Sub SQL_DeleteDettagliFattFornitore(intIDDOc As Integer)
        Try
            Dim strCOmandoSQL As String = "DELETE FROM TabRegFatturaPagamenti_Dettaglio  WHERE IDDocumento = '" & intIDDOc & "'"
            cl._sql_comando(strCOmandoSQL)

        Catch ex As Exception
            MessageBox.Show("Errore nelle sub : SQL_DeleteDettagliFattFornitore(" & vbCrLf & ex.Message)
        End Try

    End Sub

    Public Sub SQL_ModificaDoc(ByVal intIDDoc As Integer _
                                  , intIDTipoDoc As Integer _
                    , strCodDoc As String _
                   , intIDAnagrafica As Integer _
                   , intIDTipoContatto As Integer _
                   , intIDTipologiaNominativo As Integer _
                   , strRagSocNominativo As String _
                   , strIndirizzo As String _
                   , strCittà As String _
                   , strProvincia As String _
                   , strCap As String _
                   , strNazione As String _
                    , strPiva As String _
                    , strCOdFiscale As String _
                       , strDenominazione_D2 As String _
                    , strIndirizzo_D2 As String _
                    , strCittà_D2 As String _
                    , strProvincia_D2 As String _
                    , strCap_D2 As String _
                    , strNazione_D2 As String _
                    , intIDDestinazione As Integer _
                     , intNumDoc As Integer _
                    , strNumFattSec As String _
                     , strNumerazione As String _
                     , intIDannoDoc As Integer _
                    , _DataDoc As Date _
                    , strMOdPagamento As String _
                    , strSpedizioneMezzo As String _
                    , strCausaleTrasporto As String _
                    , strPorto As String _
                    , strVettore As String _
                    , strColliAspetto As String _
                    , strColliNum As String _
                    , valScontoTot As Single _
                    , valTotImponibile As Decimal _
                    , valtotIva As Decimal _
                    , valTotIvato As Decimal _
                    , valNettoAPagare As Decimal _
                    , strPeso As String _
                    , strNoteGeneriche As String _
                     , _DataInizioTrasporto As Date? _
                     , strOraTrasporto As String _
                     , intIDModPagamento As Integer _
                      , intIDUtente As Integer _
                       , intIDAgente As Integer _
                       , strDescrizioneSpesa As String _
                      , valAliqIVASpese As Decimal _
                      , valPrezzoSpesa As Decimal _
                       , strNotePièDiPagina As String _
                     , valTotCosto As Decimal _
                    , valTotRicavo As Decimal _
                    , valPercRitAcconto As Single _
                    , valPercRitAccSuImpon As Single _
                     , valRitAcconto As Single _
                    , valContante As Single _
                    , valresto As Single _
                    , valtotSaldato As Decimal _
                    , valTotSaldoResiduo As Decimal _
                    , valAcconto As Decimal _
                    , bitPagato As Boolean _
                     , strNumFattFornitore As String _
                          , _DataFattFornitore As Date? _
                     , strNumDDT As String _
                     , _DataDDT As Date? _
                    , strIDCassa As String _
                    , strOra As String _
                    , bitScontrinoEmesso As Boolean _
                    , intIDCategoriaCliente As Integer _
                      , bitIvaSospesa As Boolean _
                    , bitIvaPerCassa As Boolean _
                    , intIDCentroDicosto As Integer _
                    , strRifOrdineCliente As String _
                    , intIDBancaAzienda As Integer _
                    , intIDMagDoc As Integer _
                    , intIDAnagrAssociato As Integer _
                    , valTotaleVenduto As Decimal _
                    , valPercRicavo As Decimal _
                    , bitDocConPrzIvati As Boolean _
                    , strLibero1 As String _
                    , strLibero2 As String _
                    , strLibero3 As String _
                    , intIDSpesaDoc As Integer _
                    , Optional strCodNominativoCommittente As String = "")

        Dim strQuery As String = ""
        Try
            ' Only the date part of _DataDoc is stored, so a value carrying 10:30 is saved as
            ' midnight of the same day. No DBNull check is needed because _DataDoc is a
            ' non-nullable Date.
            Dim dtData = _DataDoc.Date
            ' Uses DbDateValue rather than DbDateOrNull. The transport value is still replaced by
            ' DBNull.Value below for types that do not carry a transport date.
            Dim dtDataInizioTrasp = DbDateValue(_DataInizioTrasporto)
            Dim dtDataDDTFornit = DbDateValue(_DataFattFornitore)
            Dim dtDataDDT = DbDateValue(_DataDDT)
            Dim bitEsportato As Boolean = False
            Dim strDescrBreveDoc As String = ""
            Dim strCommentoAgg As String = ""
            Dim intIDMagazzinoAssociato As Integer = 0
            ' Differs from the insert: type 11 has no case of its own here, so it falls into Case
            ' Else and its transport date is cleared on edit. No SincrWMS value is chosen either.
            Select Case intIDTipoDoc
                Case 1, 14
                    strDescrBreveDoc = DSFiltraDescrDocumento(intIDTipoDoc)
                Case Is = 2
                    '*** RICERCA STRINGA Tipo Fattura ****'
                    If strCodDoc = "FIMM" Then 'Immediata"
                        strDescrBreveDoc = "Fattura Immediata"
                        dtDataInizioTrasp = DBNull.Value
                    ElseIf strCodDoc = "FACC" Then
                        strDescrBreveDoc = "Fattura Accompagnatoria"
                    ElseIf strCodDoc = "FPRO" Then
                        strDescrBreveDoc = "Fattura Proforma"
                        dtDataInizioTrasp = DBNull.Value
                    End If

                Case 4, 5, 6, 7, 8, 12
                    strDescrBreveDoc = DSFiltraDescrDocumento(intIDTipoDoc)
                    dtDataInizioTrasp = DBNull.Value
                Case Else
                    strDescrBreveDoc = DSFiltraDescrDocumento(intIDTipoDoc)
                    dtDataInizioTrasp = DBNull.Value
            End Select

            '*** STRINGA PER DOCUMENTI IN GENERALE *****'

            Select Case intIDTipoDoc
                ' Same summary rules as the insert. Supplier and DDT dates still go through
                ' DataPerDescrizione, while the document date is formatted explicitly below.
                Case 3, 13, 10
                    strCommentoAgg = strDescrBreveDoc & " N° " & Trim(strNumFattFornitore) & " (" & Trim(strRagSocNominativo) & ") del " & DataPerDescrizione(_DataFattFornitore)
                Case Is = 11
                    strCommentoAgg = strDescrBreveDoc & " N° " & Trim(strNumDDT) & " (" & Trim(strRagSocNominativo) & ") del " & DataPerDescrizione(_DataDDT)
                Case Is = 15
                    If intIDAnagrafica = 0 Then
                        ' The 'dd/MM/yyyy' pattern gives a two-digit day and month and a
                        ' four-digit year, so the fifth day of March appears as 05/03/ followed by
                        ' the year.
                        strCommentoAgg = "Reg." & strDescrBreveDoc & " N° " & strNumerazione & " effettuato il " & _DataDoc.ToString("dd/MM/yyyy")
                    Else
                        strCommentoAgg = "Reg." & strDescrBreveDoc & " N° " & strNumerazione & " (" & Trim(strRagSocNominativo) & ")" & " effettuato il " & _DataDoc.ToString("dd/MM/yyyy")

                    End If
                Case Else
                    strCommentoAgg = strDescrBreveDoc & " N° " & strNumerazione & " (" & Trim(strRagSocNominativo) & ") - del " & _DataDoc.ToString("dd/MM/yyyy")
            End Select

            '*** RECUPERO INFORMAZIONI **************************************************************'
            If MagazzinoAssociatoUtente() <> 0 Then
                ' Same warehouse lookup as in the insert. Because it runs inside the Try, a
                ' failing query ends the edit with a message box.
                intIDMagazzinoAssociato = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = " & intIDUtenteConnesso)
            End If

            ' @IDDocumentoWhere appears only in the WHERE clause, and every other parameter maps
            ' to a SET column. Each name in this text needs a matching dictionary entry.
            strQuery = "UPDATE TabDocumenti SET [IDAzienda] = @IDAzienda, [TipoDocumento] = @TipoDocumento, [CodDocumento] = @CodDocumento, [IDAnagrafica] = @IDAnagrafica, [TipoContatto] = @TipoContatto, [IDTipologiaNominativo] = @IDTipologiaNominativo, [RagSociale_Nominativo] = @RagSociale_Nominativo, [Indirizzo] = @Indirizzo, [Città] = @Città, [Provincia] = @Provincia, [Cap] = @Cap, [Nazione] = @Nazione, [Piva] = @Piva, [CodiceFiscale] = @CodiceFiscale, [Denominazione_D2] = @Denominazione_D2, [Indirizzo_D2] = @Indirizzo_D2, [Città_D2] = @Città_D2, [Provincia_D2] = @Provincia_D2, [Cap_D2] = @Cap_D2, [Nazione_D2] = @Nazione_D2, [IDDestinazione] = @IDDestinazione, [NumeroDocumento] = @NumeroDocumento, [NumSec] = @NumSec, [Numerazione] = @Numerazione, [AnnoDocumento] = @AnnoDocumento, [DataDocumento] = @DataDocumento, [ModalitàPagamento] = @ModalitàPagamento, [SpedizioneMezzo] = @SpedizioneMezzo, [CausaleTrasporto] = @CausaleTrasporto, [Porto] = @Porto, [Vettore] = @Vettore, [ColliAspetto] = @ColliAspetto, [ColliNum] = @ColliNum, [Sconto] = @Sconto, [TotaleImponibile] = @TotaleImponibile, [TotaleIVA] = @TotaleIVA, [TotaleIvato] = @TotaleIvato, [NettoAPagare] = @NettoAPagare, [Peso] = @Peso, [NoteGeneriche] = @NoteGeneriche, [DataTrasporto] = @DataTrasporto, [OraTrasporto] = @OraTrasporto, [IDModPagamento] = @IDModPagamento, [IDUtente] = @IDUtente, [IDAgente] = @IDAgente, [IDSpesaDoc] = @IDSpesaDoc, [DescrizioneSpesa] = @DescrizioneSpesa, [AliqIVASpesa] = @AliqIVASpesa, [PrezzoSpesa] = @PrezzoSpesa, [NotePieDiPagina] = @NotePieDiPagina, [TotaleCosto] = @TotaleCosto, [TotaleRicavo] = @TotaleRicavo, [TotaleVenduto] = @TotaleVenduto, [PercRicavo] = @PercRicavo, [percRitAcconto] = @percRitAcconto, [percSuImponRitAcc] = @percSuImponRitAcc, [RitAcconto] = @RitAcconto, [Contante] = @Contante, [Resto] = @Resto, [TotaleSaldato] = @TotaleSaldato, [TotaleSaldoResiduo] = @TotaleSaldoResiduo, [Esportato] = @Esportato, [Acconto] = @Acconto, [Pagato] = @Pagato, [DescrizioneDoc] = @DescrizioneDoc, [NumFattFornitore] = @NumFattFornitore, [DataFattFornitore] = @DataFattFornitore, [NumDDT] = @NumDDT, [DataDDT] = @DataDDT, [RifOrdine] = @RifOrdine, [IDCassa] = @IDCassa, [Ora] = @Ora, [ScontrinoEmesso] = @ScontrinoEmesso, [IDcategoriaCliente] = @IDcategoriaCliente, [IvaSospesa] = @IvaSospesa, [IvaPerCassa] = @IvaPerCassa, [IDCentroDiCosto] = @IDCentroDiCosto, [IDBanca] = @IDBanca, [IDMagazzino] = @IDMagazzino, [IDAnagrAssociato] = @IDAnagrAssociato, [DocConPrzIvati] = @DocConPrzIvati, [Libero1] = @Libero1, [Libero2] = @Libero2, [Libero3] = @Libero3, [CodNominativoCommittente] = @CodNominativoCommittente WHERE IDDocumento = @IDDocumentoWhere"

            ' @Esportato is bound to bitEsportato, which stays False, so saving an edit also
            ' clears the exported flag.
            Dim cmd As New Dictionary(Of String, Object) From {
                    {"@IDDocumentoWhere", intIDDoc},
                    {"@CodNominativoCommittente", SafeText(strCodNominativoCommittente)},
                    {"@Libero1", SafeText(strLibero1)},
                    {"@Libero2", SafeText(strLibero2)},
                    {"@Libero3", SafeText(strLibero3)},
                    {"@IDAzienda", intIDAziendaCorrente},
                    {"@TipoDocumento", intIDTipoDoc},
                    {"@IDcategoriaCliente", intIDCategoriaCliente},
                    {"@CodDocumento", DbStringOrNull(strCodDoc)},
                    {"@IDAnagrafica", intIDAnagrafica},
                    {"@TipoContatto", intIDTipoContatto},
                    {"@IDTipologiaNominativo", intIDTipologiaNominativo},
                    {"@RagSociale_Nominativo", SafeText(strRagSocNominativo)},
                    {"@Indirizzo", SafeText(strIndirizzo)},
                    {"@Città", SafeText(strCittà)},
                    {"@Provincia", SafeText(strProvincia)},
                    {"@Cap", SafeText(strCap)},
                    {"@Nazione", SafeText(strNazione)},
                    {"@Piva", SafeText(strPiva)},
                    {"@CodiceFiscale", SafeText(strCOdFiscale)},
                    {"@Denominazione_D2", SafeText(strDenominazione_D2)},
                    {"@Indirizzo_D2", SafeText(strIndirizzo_D2)},
                    {"@Città_D2", SafeText(strCittà_D2)},
                    {"@Provincia_D2", SafeText(strProvincia_D2)},
                    {"@Cap_D2", SafeText(strCap_D2)},
                    {"@Nazione_D2", SafeText(strNazione_D2)},
                    {"@IDDestinazione", intIDDestinazione},
                    {"@NumeroDocumento", intNumDoc},
                    {"@NumSec", DbStringOrNull(strNumFattSec)},
                    {"@Numerazione", SafeText(strNumerazione)},
                    {"@AnnoDocumento", intIDannoDoc},
                    {"@DataDocumento", dtData},
                    {"@ModalitàPagamento", SafeText(strMOdPagamento)},
                    {"@SpedizioneMezzo", SafeText(strSpedizioneMezzo)},
                    {"@CausaleTrasporto", SafeText(strCausaleTrasporto)},
                    {"@Porto", SafeText(strPorto)},
                    {"@Vettore", SafeText(strVettore)},
                    {"@ColliAspetto", SafeText(strColliAspetto)},
                    {"@ColliNum", SafeText(strColliNum)},
                    {"@Sconto", valScontoTot},
                    {"@TotaleImponibile", valTotImponibile},
                    {"@TotaleIVA", valtotIva},
                    {"@TotaleIvato", valTotIvato},
                    {"@NettoAPagare", valNettoAPagare},
                    {"@Peso", SafeText(strPeso)},
                    {"@NoteGeneriche", SafeText(strNoteGeneriche)},
                    {"@DataTrasporto", dtDataInizioTrasp},
                    {"@OraTrasporto", SafeText(strOraTrasporto)},
                    {"@IDModPagamento", intIDModPagamento},
                    {"@IDUtente", intIDUtenteConnesso},
                    {"@IDAgente", intIDAgente},
                    {"@IDSpesaDoc", intIDSpesaDoc},
                    {"@DescrizioneSpesa", SafeText(strDescrizioneSpesa)},
                    {"@AliqIVASpesa", valAliqIVASpese},
                    {"@PrezzoSpesa", valPrezzoSpesa},
                    {"@NotePieDiPagina", SafeText(strNotePièDiPagina)},
                    {"@TotaleCosto", valTotCosto},
                    {"@TotaleRicavo", valTotRicavo},
                    {"@TotaleVenduto", valTotaleVenduto},
                    {"@PercRicavo", valPercRicavo},
                    {"@percRitAcconto", valPercRitAcconto},
                    {"@percSuImponRitAcc", valPercRitAccSuImpon},
                    {"@RitAcconto", valRitAcconto},
                    {"@Contante", valContante},
                    {"@Resto", valresto},
                    {"@TotaleSaldato", valtotSaldato},
                    {"@TotaleSaldoResiduo", valTotSaldoResiduo},
                    {"@Esportato", bitEsportato},
                    {"@Acconto", valAcconto},
                    {"@Pagato", bitPagato},
                    {"@IDBanca", intIDBancaAzienda},
                    {"@DescrizioneDoc", strCommentoAgg},
                    {"@NumFattFornitore", DbStringOrNull(strNumFattFornitore)},
                    {"@DataFattFornitore", dtDataDDTFornit},
                    {"@NumDDT", DbStringOrNull(strNumDDT)},
                    {"@DataDDT", dtDataDDT},
                    {"@IDCassa", _IdentificativoCASSA()},
                    {"@Ora", SafeText(strOra)},
                    {"@ScontrinoEmesso", bitScontrinoEmesso},
                    {"@IvaSospesa", bitIvaSospesa},
                    {"@IvaPerCassa", bitIvaPerCassa},
                    {"@IDCentroDiCosto", intIDCentroDicosto},
                    {"@RifOrdine", SafeText(strRifOrdineCliente)},
                    {"@IDMagazzino", If(MagazzinoAssociatoUtente() <> 0, intIDMagazzinoAssociato, intIDMagDoc)},
                    {"@IDAnagrAssociato", intIDAnagrAssociato},
                    {"@DocConPrzIvati", bitDocConPrzIvati}
                }

            ' The UPDATE runs first, and the date refresh below runs only if it succeeds.
            cl._ExecuteNonQueryParam(strQuery, cmd)

            ' Refreshes DataUltimoDoc for the anagrafica now stored on the document. If the edit
            ' moved the document to another anagrafica, the previous anagrafica is not recomputed
            ' here.
            AggiornaDataUltimoDoc(intIDAnagrafica)

        Catch ex As Exception
            ' The message includes the SQL text, which helps when the parameter names and the
            ' statement drift apart.
            MessageBox.Show("Errore in: SQL_ModificaDoc" & vbCrLf & ex.Message & vbCrLf & vbCrLf & strQuery)

        End Try
    End Sub

    ''' <summary>
    ''' A second update of the same columns. It takes plain Date arguments and _DataDDT as a String
    ''' instead of nullable dates, and binds most text values directly, without SafeText or
    ''' DbStringOrNull. A missing transport date is expressed as DateTime.MinValue, and dates pass
    ''' through FormattaDataISO before binding. Like SQL_ModificaDoc, it leaves StatoDocumento and
    ''' the generated-document links untouched. The description lookup runs before the Try, so an
    ''' error there reaches the caller.
    ''' </summary>
    Public Sub _SQL_ModificaDoc(ByVal intIDDoc As Integer _
                                 , intIDTipoDoc As Integer _
                                 , strCodDoc As String _
                                , intIDAnagrafica As Integer _
                                , intIDTipoContatto As Integer _
                                , intIDTipologiaNominativo As Integer _
                                , strRagSocNominativo As String _
                                , strIndirizzo As String _
                                , strCittà As String _
                                , strProvincia As String _
                                , strCap As String _
                                , strNazione As String _
                                 , strPiva As String _
                                 , strCOdFiscale As String _
                                    , strDenominazione_D2 As String _
                                 , strIndirizzo_D2 As String _
                                 , strCittà_D2 As String _
                                 , strProvincia_D2 As String _
                                 , strCap_D2 As String _
                                 , strNazione_D2 As String _
                                 , intIDDestinazione As Integer _
                                  , intNumDoc As Integer _
                                 , strNumFattSec As String _
                                  , strNumerazione As String _
                                 , intIDannoDoc As Integer _
                                 , _DataDoc As Date _
                                 , strMOdPagamento As String _
                                 , strSpedizioneMezzo As String _
                                 , strCausaleTrasporto As String _
                                 , strPorto As String _
                                 , strVettore As String _
                                 , strColliAspetto As String _
                                 , strColliNum As String _
                                 , valScontoTot As Single _
                                 , valTotImponibile As Decimal _
                                 , valtotIva As Decimal _
                                 , valTotIvato As Decimal _
                                 , valNettoAPagare As Decimal _
                                 , strPeso As String _
                                 , strNoteGeneriche As String _
                                  , _DataInizioTrasporto As Date _
                                  , strOraTrasporto As String _
                                  , intIDModPagamento As Integer _
                                   , intIDUtente As Integer _
                                    , intIDAgente As Integer _
                                    , strDescrizioneSpesa As String _
                                   , valAliqIVASpese As Decimal _
                                   , valPrezzoSpesa As Decimal _
                                    , strNotePièDiPagina As String _
                                  , valTotCosto As Decimal _
                                 , valTotRicavo As Decimal _
                                 , valPercRitAcconto As Single _
                                 , valPercRitAccSuImpon As Single _
                                  , valRitAcconto As Single _
                                 , valContante As Single _
                                 , valresto As Single _
                                 , valtotSaldato As Decimal _
                                 , valTotSaldoResiduo As Decimal _
                                 , valAcconto As Decimal _
                                 , bitPagato As Boolean _
                                  , strNumFattFornitore As String _
                                      , _DataFattFornitore As Date _
                                  , strNumDDT As String _
                                 , _DataDDT As String _
                                 , strIDCassa As String _
                                  , strOra As String _
                                 , bitScontrinoEmesso As Boolean _
                                 , intIDCategoriaCliente As Integer _
        , bitIvaSospesa As Boolean _
                                 , bitIvaPerCassa As Boolean _
                                 , intIDCentroDicosto As Integer _
                                 , strRifOrdineCliente As String _
                                  , intIDBancaAzienda As Integer _
                                  , intIDMagDoc As Integer _
                                     , intIDAnagrAssociato As Integer _
                                    , valTotaleVenduto As Decimal _
                                    , valPercRicavo As Decimal _
                                  , bitDocConPrzIvati As Boolean _
                                        , strLibero1 As String _
        , strLibero2 As String _
        , strLibero3 As String _
        , intIDSpesaDoc As Integer _
        , Optional strCodNominativoCommittente As String = "")

        ' This flag is never changed and is bound to @Esportato, so this path also writes False to
        ' Esportato.
        Dim strErrore As Boolean = False

        Dim dtData = DbDateOrNull(_DataDoc)
        Dim DtDataInizioTrasp = DbDateOrNull(_DataInizioTrasporto)
        Dim dtDataDDTFornit = DbDateOrNull(_DataFattFornitore)
        Dim dtDataDDT = DbDateOrNull(_DataDDT)

        ' Declared without an initial value. For type 2 with a code other than FIMM, FACC or FPRO
        ' it stays Nothing, which VB's & operator treats as an empty string in the summary.
        Dim strDescrBreveDoc As String
        Dim strCommentoAgg As String
        Select Case intIDTipoDoc
            Case 1, 14
                strDescrBreveDoc = DSFiltraDescrDocumento(intIDTipoDoc)

            Case Is = 2
                '*** RICERCA STRINGA Tipo Fattura ****'
                If strCodDoc = "FIMM" Then 'Immediata"
                    strDescrBreveDoc = "Fattura Immediata"
                    ' DateTime.MinValue marks 'no transport date' here because the parameter is a
                    ' non-nullable Date. The @DataTrasporto entry below chooses between DBNull and
                    ' FormattaDataISO according to Len2 of this value.
                    _DataInizioTrasporto = DateTime.MinValue
                ElseIf strCodDoc = "FACC" Then
                    strDescrBreveDoc = "Fattura Accompagnatoria"
                ElseIf strCodDoc = "FPRO" Then
                    strDescrBreveDoc = "Fattura Proforma"
                    _DataInizioTrasporto = DateTime.MinValue
                End If

            Case 4, 5, 6, 7, 8, 12
                _DataInizioTrasporto = DateTime.MinValue
                strDescrBreveDoc = DSFiltraDescrDocumento(intIDTipoDoc)
            Case Else
                strDescrBreveDoc = DSFiltraDescrDocumento(intIDTipoDoc)
                _DataInizioTrasporto = DateTime.MinValue
        End Select


        '*** STRINGA PER DOCUMENTI IN GENERALE *****'
        If intIDTipoDoc = 3 Or intIDTipoDoc = 13 Or intIDTipoDoc = 10 Then
            strCommentoAgg = strDescrBreveDoc & " N° " & Trim(strNumFattFornitore) & " (" & Trim(strRagSocNominativo) & ") " & " del " & _DataFattFornitore

        ElseIf intIDTipoDoc = 11 Then
            strCommentoAgg = strDescrBreveDoc & " N° " & Trim(strNumDDT) & " (" & Trim(strRagSocNominativo) & ") " & " del " & _DataDDT

        Else
            If intIDTipoDoc = 15 Then
                If intIDAnagrafica = 0 Then
                    strCommentoAgg = "Reg." & strDescrBreveDoc & " N° " & strNumerazione & " effettuato il " & _DataDoc
                Else
                    strCommentoAgg = "Reg." & strDescrBreveDoc & " N° " & strNumerazione & " (" & Trim(strRagSocNominativo) & ") " & " effettuato il " & _DataDoc
                End If


            Else
                strCommentoAgg = strDescrBreveDoc & " N° " & strNumerazione & " (" & Trim(strRagSocNominativo) & ") " & " - del " & _DataDoc
            End If


        End If


        ' The statement is assembled from fragments. The document id is put into the WHERE clause
        ' with String.Format instead of a parameter, which is why the dictionary has no id entry.
        Dim strQueryUpDateTabDoc As String = "UPDATE TabDocumenti SET [IDAzienda] = @IDAzienda " &
        ",[TipoDocumento] = @TipoDocumento " &
        ",[CodDocumento] = @CodDocumento " &
        ",[IDAnagrafica] = @IDAnagrafica " &
        ",[TipoContatto] = @TipoContatto " &
        ",[IDTipologiaNominativo] = @IDTipologiaNominativo " &
        ",[RagSociale_Nominativo] = @RagSociale_Nominativo " &
        ",[Indirizzo] = @Indirizzo " &
        ",[Città] = @Città " &
        ",[Provincia] = @Provincia " &
        ",[Cap] = @Cap " &
        ",[Nazione] = @Nazione " &
        ",[Piva] = @Piva " &
        ",[CodiceFiscale] = @CodiceFiscale " &
        ",[Denominazione_D2] = @Denominazione_D2 " &
        ",[Indirizzo_D2] = @Indirizzo_D2 " &
        ",[Città_D2] = @Città_D2 " &
        ",[Provincia_D2] = @Provincia_D2 " &
        ",[Cap_D2] = @Cap_D2 " &
        ",[Nazione_D2] = @Nazione_D2 " &
        ",[IDDestinazione] = @IDDestinazione " &
        ",[NumeroDocumento] = @NumeroDocumento " &
        ",[NumSec] = @NumSec " &
        ",[Numerazione] = @Numerazione " &
        ",[AnnoDocumento] = @AnnoDocumento " &
        ",[DataDocumento] = @DataDocumento " &
        ",[ModalitàPagamento] = @ModalitàPagamento " &
        ",[SpedizioneMezzo] = @SpedizioneMezzo " &
        ",[CausaleTrasporto] = @CausaleTrasporto " &
        ",[Porto] = @Porto " &
        ",[Vettore] = @Vettore " &
        ",[ColliAspetto] = @ColliAspetto " &
        ",[ColliNum] = @ColliNum " &
        ",[Sconto] = @Sconto " &
        ",[TotaleImponibile] = @TotaleImponibile " &
        ",[TotaleIVA] = @TotaleIVA " &
        ",[TotaleIvato] = @TotaleIvato " &
        ",[NettoAPagare] =@NettoAPagare " &
        ",[Peso] = @Peso " &
        ",[NoteGeneriche] = @NoteGeneriche " &
        ",[DataTrasporto] = @DataTrasporto " &
        ",[OraTrasporto] = @OraTrasporto " &
        ",[IDModPagamento] = @IDModPagamento " &
        ",[IDUtente] = @IDUtente " &
        ",[IDAgente] = @IDAgente " &
        ",[IDSpesaDoc] = @IDSpesaDoc " &
        ",[DescrizioneSpesa] = @DescrizioneSpesa " &
        ",[AliqIVASpesa] = @AliqIVASpesa " &
        ",[PrezzoSpesa] = @PrezzoSpesa " &
        ",[NotePieDiPagina] = @NotePieDiPagina " &
        ",[TotaleCosto] = @TotaleCosto " &
        ",[TotaleRicavo] = @TotaleRicavo " &
        ",[TotaleVenduto] = @TotaleVenduto " &
        ",[PercRicavo] = @PercRicavo " &
        ",[percRitAcconto] = @percRitAcconto " &
        ",[percSuImponRitAcc] = @percSuImponRitAcc " &
        ",[RitAcconto] = @RitAcconto " &
        ",[Contante] = @Contante " &
        ",[Resto] = @Resto " &
        ",[TotaleSaldato] = @TotaleSaldato " &
        ",[TotaleSaldoResiduo] = @TotaleSaldoResiduo " &
        ",[Esportato] = @Esportato " &
        ",[Acconto] = @Acconto " &
        ",[Pagato] = @Pagato " &
        ",[DescrizioneDoc] = @DescrizioneDoc " &
        ",[NumFattFornitore] = @NumFattFornitore " &
        ",[DataFattFornitore] = @DataFattFornitore " &
        ",[NumDDT] = @NumDDT " &
        ",[DataDDT] = @DataDDT " &
        ",[RifOrdine] = @RifOrdine " &
        ",[IDCassa] = @IDCassa " &
        ",[Ora] = @Ora " &
        ",[ScontrinoEmesso] = @ScontrinoEmesso " &
        ",[IDcategoriaCliente] = @IDcategoriaCliente " &
        ",[IvaSospesa] = @IvaSospesa " &
        ",[IvaPerCassa] = @IvaPerCassa " &
        ",[IDCentroDiCosto] = @IDCentroDiCosto " &
        ",[IDBanca] = @IDBanca " &
        ",[IDMagazzino] = @IDMagazzino " &
        ",[IDAnagrAssociato] = @IDAnagrAssociato " &
        ",[DocConPrzIvati] = @DocConPrzIvati " &
        ",[Libero1] = @Libero1 " &
        ",[Libero2] = @Libero2 " &
        ",[Libero3] = @Libero3 " &
        ",[CodNominativoCommittente] = @CodNominativoCommittente " &
        String.Format("WHERE IDDocumento = {0} ", intIDDoc)

        Dim intIDMagazzinoAssociato As Integer = 0
        Try
            '*** RECUPERO INFORMAZIONI **************************************************************'
            If MagazzinoAssociatoUtente() <> 0 Then
                ' Same warehouse lookup as in the other save methods, with the user id written as
                ' a quoted literal.
                intIDMagazzinoAssociato = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'")
            End If

            ' Most text arguments are bound as they are. CodDocumento, NumSec, NumFattFornitore
            ' and NumDDT become DBNull when Len2 reports zero length. Each If(b = False, False, b)
            ' simply yields b. ToString is called on the Libero fields,
            ' strCodNominativoCommittente and strRifOrdineCliente, so those arguments must not be
            ' Nothing; if they are, the Catch turns the error into a message box.
            Dim cmd As New Dictionary(Of String, Object) From {
                    {"@CodNominativoCommittente", strCodNominativoCommittente.ToString},
                    {"@Libero1", strLibero1.ToString},
                    {"@Libero2", strLibero2.ToString},
                    {"@Libero3", strLibero3.ToString},
                    {"@IDAzienda", intIDAziendaCorrente},
                    {"@TipoDocumento", intIDTipoDoc},
                    {"@IDcategoriaCliente", intIDCategoriaCliente},
                    {"@CodDocumento", If(Len2(strCodDoc) = 0, DBNull.Value, strCodDoc)},
                    {"@IDAnagrafica", intIDAnagrafica},
                    {"@TipoContatto", intIDTipoContatto},
                    {"@IDTipologiaNominativo", intIDTipologiaNominativo},
                    {"@RagSociale_Nominativo", strRagSocNominativo},
                    {"@Indirizzo", strIndirizzo},
                    {"@Città", strCittà},
                    {"@Provincia", strProvincia},
                    {"@Cap", strCap},
                    {"@Nazione", strNazione},
                    {"@Piva", strPiva},
                    {"@CodiceFiscale", strCOdFiscale},
                    {"@Denominazione_D2", strDenominazione_D2},
                    {"@Indirizzo_D2", strIndirizzo_D2},
                    {"@Città_D2", strCittà_D2},
                    {"@Provincia_D2", strProvincia_D2},
                    {"@Cap_D2", strCap_D2},
                    {"@Nazione_D2", strNazione_D2},
                    {"@IDDestinazione", intIDDestinazione},
                    {"@NumeroDocumento", intNumDoc},
                    {"@NumSec", If(Len2(strNumFattSec) = 0, DBNull.Value, strNumFattSec)},
                    {"@Numerazione", strNumerazione},
                    {"@AnnoDocumento", intIDannoDoc},
                    {"@DataDocumento", FormattaDataISO(_DataDoc)},
                    {"@ModalitàPagamento", strMOdPagamento},
                    {"@SpedizioneMezzo", strSpedizioneMezzo},
                    {"@CausaleTrasporto", strCausaleTrasporto},
                    {"@Porto", strPorto},
                    {"@Vettore", strVettore},
                    {"@ColliAspetto", strColliAspetto},
                    {"@ColliNum", strColliNum},
                    {"@Sconto", valScontoTot},
                    {"@TotaleImponibile", valTotImponibile},
                    {"@TotaleIVA", valtotIva},
                    {"@TotaleIvato", valTotIvato},
                    {"@NettoAPagare", valNettoAPagare},
                    {"@Peso", strPeso},
                    {"@NoteGeneriche", strNoteGeneriche},
                    {"@DataTrasporto", If(Len2(_DataInizioTrasporto) = 0, DBNull.Value, FormattaDataISO(_DataInizioTrasporto))},
                    {"@IDModPagamento", intIDModPagamento},
                    {"@IDUtente", intIDUtenteConnesso},
                    {"@IDAgente", intIDAgente},
                    {"@IDSpesaDoc", intIDSpesaDoc},
                    {"@DescrizioneSpesa", strDescrizioneSpesa},
                    {"@AliqIVASpesa", valAliqIVASpese},
                    {"@PrezzoSpesa", valPrezzoSpesa},
                    {"@NotePieDiPagina", strNotePièDiPagina},
                    {"@TotaleCosto", valTotCosto},
                    {"@TotaleRicavo", valTotRicavo},
                    {"@TotaleVenduto", valTotaleVenduto},
                    {"@PercRicavo", valPercRicavo},
                    {"@percRitAcconto", valPercRitAcconto},
                    {"@percSuImponRitAcc", valPercRitAccSuImpon},
                    {"@RitAcconto", valRitAcconto},
                    {"@Contante", valContante},
                    {"@Resto", valresto},
                    {"@TotaleSaldato", valtotSaldato},
                    {"@TotaleSaldoResiduo", valTotSaldoResiduo},
                    {"@Esportato", strErrore},
                    {"@Acconto", valAcconto},
                    {"@Pagato", bitPagato},
                    {"@IDBanca", intIDBancaAzienda},
                    {"@DescrizioneDoc", strCommentoAgg},
                    {"@NumFattFornitore", If(Len2(strNumFattFornitore) = 0, DBNull.Value, strNumFattFornitore)},
                    {"@DataFattFornitore", If(Len2(_DataFattFornitore) = 0, DBNull.Value, FormattaDataISO(_DataFattFornitore))},
                    {"@NumDDT", If(Len2(strNumDDT) = 0, DBNull.Value, strNumDDT)},
                    {"@DataDDT", If(Len2(_DataDDT) = 0, DBNull.Value, FormattaDataISO(_DataDDT))},
                    {"@IDCassa", _IdentificativoCASSA()},
                    {"@Ora", strOra},
                    {"@OraTrasporto", strOraTrasporto},
                    {"@ScontrinoEmesso", If(bitScontrinoEmesso = False, False, bitScontrinoEmesso)},
                    {"@IvaSospesa", If(bitIvaSospesa = False, False, bitIvaSospesa)},
                    {"@IvaPerCassa", If(bitIvaPerCassa = False, False, bitIvaPerCassa)},
                    {"@IDCentroDiCosto", intIDCentroDicosto},
                    {"@RifOrdine", strRifOrdineCliente.ToString},
                    {"@IDMagazzino", If(MagazzinoAssociatoUtente() <> 0, intIDMagazzinoAssociato, intIDMagDoc)},
                    {"@IDAnagrAssociato", intIDAnagrAssociato},
                    {"@DocConPrzIvati", bitDocConPrzIvati}
                }

            ' Runs the update. DataUltimoDoc is refreshed only after it succeeds.
            cl._ExecuteNonQueryParam(strQueryUpDateTabDoc, cmd)

            '*** AGGIORNAMENTO DATA ULTIMO DOCUMENTO
            AggiornaDataUltimoDoc(intIDAnagrafica)

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_RegistraNuovoDoc " & vbCrLf & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Stores in ANAGRAFICA.DataUltimoDoc the newest DataDocumento among all TabDocumenti rows of
    ''' that anagrafica, of any type or company. MAX over no rows yields NULL, so after a customer's
    ''' last document is deleted the column is set back to NULL. Callers must run it after their own
    ''' insert, update or delete, so the new state is what gets measured.
    ''' </summary>
    Public Sub AggiornaDataUltimoDoc(idAnagr As Integer)
        '*** AGGIORNAMENTO DEL CAMPO DATAULTIMDOC in anagrafica ****'
        Dim strQueryDelDoc = "SELECT  MAX(DISTINCT DataDocumento) AS DataUltimoDoc FROM TabDocumenti WHERE  (IDAnagrafica = '" & idAnagr & "')"
        ' The date is read back as a string, and FormattaDataISO below converts it into the
        ' literal used in the UPDATE.
        Dim dataUltDoc As String = cl.sqlScalar_str(strQueryDelDoc)
        Dim strUpDate As String

        ' A result with Len2 of 0 is treated as the no-documents case.
        If Len2(dataUltDoc) = 0 Then
            strUpDate = " UPDATE [ANAGRAFICA] SET [DataUltimoDoc] = NULL WHERE IDAnagrafica = '" & idAnagr & "'"
        Else
            strUpDate = " UPDATE [ANAGRAFICA] SET [DataUltimoDoc] =  '" & FormattaDataISO(dataUltDoc) & "' WHERE IDAnagrafica = '" & idAnagr & "'"
        End If
        cl._sql_comando(strUpDate)
    End Sub

    ''' <summary>
    ''' Unlinks every document whose IDDocGenerato and IDTipoDocGenerato point to the given
    ''' generated document, zeroing the link and emptying StatoDocumento. For example, three orders
    ''' included in document 120 of type 2 are all reset by one call with (120, 2).
    ''' </summary>
    Public Sub SQL_AnnullaRiferimentoDocGenerati(intIDDocGenerato As Integer, intIDTipoDocGenerato As Integer)
        Dim strSQLUpDate As String = "UPDATE TabDocumenti SET [IDDocGenerato] = 0 ,[IDTipoDocGenerato] = 0 ,[StatoDocumento] = '' WHERE IDDocGenerato = '" & intIDDocGenerato & "' AND IDTipoDocGenerato = '" & intIDTipoDocGenerato & "'"
        cl._sql_comando(strSQLUpDate)
    End Sub

    ''' <summary>
    ''' Marks one included document as part of a generated one by writing the generated id and type
    ''' onto it. The description passes through Apici before being concatenated into the SQL
    ''' literal.
    ''' </summary>
    Public Sub SQL_ReimpostaStatoEmissioneFattura(intIDDocIncluso As Integer _
                                                  , intIDTipoDocIncluso As Integer _
                                                  , strDescrizioneDocumento As String _
                                                   , intIDDocGenerato As Integer _
                                                    , intIDTipoDocGenerato As Integer)
        strDescrizioneDocumento = Apici(strDescrizioneDocumento)
        Dim strCommentoAgg As String
        Dim strSQLUpDate As String
        ' In VB, comparing a String with = Nothing is also true for an empty string. Both Nothing
        ' and '' therefore store NULL in StatoDocumento, while any other text is stored as
        ' 'Incluso In: ' plus the description.
        If strDescrizioneDocumento = Nothing Then
            strSQLUpDate = "UPDATE TabDocumenti SET [IDDocGenerato] = '" & intIDDocGenerato & "',[IDTipoDocGenerato] = '" & intIDTipoDocGenerato & "',[StatoDocumento] = NULL " &
                " WHERE IDDocumento = '" & intIDDocIncluso & "' AND TipoDocumento = '" & intIDTipoDocIncluso & "'"
        Else
            strCommentoAgg = "Incluso In: " & strDescrizioneDocumento
            strSQLUpDate = "UPDATE TabDocumenti SET [IDDocGenerato] = '" & intIDDocGenerato & "',[IDTipoDocGenerato] = '" & intIDTipoDocGenerato & "',[StatoDocumento] = '" & strCommentoAgg & "'" &
              " WHERE IDDocumento = '" & intIDDocIncluso & "' AND TipoDocumento = '" & intIDTipoDocIncluso & "'"
        End If
        cl._sql_comando(strSQLUpDate)
    End Sub

    ''' <summary>
    ''' Totals per VAT rate for one document. Detail rows are grouped by IDDocumento, AliquotaIVA
    ''' and IDCodiceIva, groups with IDCodiceIva 0 are dropped, and TotIvatoPerIva adds tax to
    ''' taxable. For example, two rows at rate 22 with taxable 100 and 50 and tax 22 and 11 give one
    ''' row 150 / 33 / 183. The highest rate comes first.
    ''' </summary>
    Public Function SQL_DSSommaAliquotaIVA(intIDDocumento As Integer) As DataSet
        Dim strQuerySommaImponibile As String = "SELECT TOP (100) PERCENT IDDocumento, AliquotaIVA, SUM(TotaleImposta) AS TotaleImposta, SUM(TotaleImponibile) " &
            "AS TotaleImponibile, IDCodiceIva, SUM(TotaleImposta) + SUM(TotaleImponibile) AS TotIvatoPerIva FROM  TabDocumenti_Dettaglio " &
            "GROUP BY IDDocumento, AliquotaIVA, IDCodiceIva HAVING  (IDDocumento = '" & intIDDocumento & "') AND (IDCodiceIva <> 0) ORDER BY AliquotaIVA DESC"
        Dim ds As New DataSet
        ds = cl._DataSet(strQuerySommaImponibile, "TabDocumenti_Dettaglio")
        Return ds
    End Function

    ''' <summary>
    ''' When the PrestaShop service flag equals 1, each article on the document is passed to
    ''' ReimpStatoSincrPrestaShop, with a NULL IDArticolo passed as 0. It reads the detail rows,
    ''' which is why SQL_ProcEliminazioneDocumento calls it before SQL_DeleteDettagliDocumento.
    ''' </summary>
    Public Sub ScorriDettegliDocPerProcedura(intIDDOc As Integer)
        If VariabiliGlobali._ServAttivoPrestaShop = 1 Then
            Dim StrQuery As String = "SELECT IDArticolo FROM TabDocumenti_Dettaglio WHERE IDDocumento = '" & intIDDOc & "'"
            ' CommandBehavior.CloseConnection ties the connection to the reader, so dr.Close()
            ' after the loop also closes the connection.
            Dim dr As SqlDataReader = cl._command_for_SqlDataReader(StrQuery).ExecuteReader(CommandBehavior.CloseConnection)
            Do While dr.Read
                Dim intIdArticolo As Integer
                If dr("IDArticolo") Is DBNull.Value Then
                    intIdArticolo = 0
                Else
                    intIdArticolo = dr("IDArticolo")
                End If


                ModSQL_ARTICOLI.ReimpStatoSincrPrestaShop(intIdArticolo)

            Loop
            dr.Close()
        End If
    End Sub


    ''' <summary>
    ''' Recomputes the committed quantity of each article on the document about to be deleted, using
    ''' the same reader pattern and NULL-to-0 rule as above. The document still exists at this
    ''' point, which is why the update it calls excludes that document by id.
    ''' </summary>
    Public Sub SelezionaaQTAImpegnataPerEliminazioneDoc(intIDDOc As Integer)
        Dim StrQuery As String = "SELECT IDArticolo FROM TabDocumenti_Dettaglio WHERE IDDocumento = '" & intIDDOc & "'"

        Dim dr As SqlDataReader = cl._command_for_SqlDataReader(StrQuery).ExecuteReader(CommandBehavior.CloseConnection)
        Do While dr.Read
            Dim intIdArticolo As Integer
            If dr("IDArticolo") Is DBNull.Value Then
                intIdArticolo = 0
            Else
                intIdArticolo = dr("IDArticolo")
            End If

            ' Runs once per detail row, so an article listed on two lines is recomputed twice with
            ' the same result.
            AggiornaQTAImpegnataPerEliminazioneDoc(intIdArticolo, intIDDOc)
        Loop
        dr.Close()

    End Sub
    ''' <summary>
    ''' Sets ARTICOLI.QtàImpegnata to the sum of QtaDaConsegnare over type-5 detail rows of every
    ''' other document. For example, open quantities of 4 and 6 on two other type-5 documents give
    ''' 10, whatever this document held. If no such rows remain, SUM returns NULL and the column
    ''' becomes NULL rather than 0.
    ''' </summary>
    Public Sub AggiornaQTAImpegnataPerEliminazioneDoc(intIDArticolo As Integer, intIDDOc As Integer)
        Dim strQuery As String = "UPDATE ARTICOLI SET [QtàImpegnata] = (SELECT SUM(QtaDaConsegnare) AS [Qtàimpegnata] FROM  TabDocumenti_Dettaglio " &
            "WHERE (IDArticolo = '" & intIDArticolo & "') AND (IDTipoDocumento = 5) AND (IDDocumento <> '" & intIDDOc & "'))  WHERE (IDArticolo = '" & intIDArticolo & "')"
        cl._sql_comando(strQuery)
    End Sub

    ''' <summary>
    ''' Removes a document and undoes its effects in a fixed order. Steps that read the header or
    ''' TabDocumenti_Dettaglio run before those rows are deleted: payments, commissions, included
    ''' orders, serials, PrestaShop, committed quantities and the capture of included documents.
    ''' Relinking, the stock refresh and the last-document date run afterwards, using values
    ''' captured earlier. The method opens no transaction and has no Try, so an exception stops the
    ''' sequence with the earlier steps already applied.
    ''' </summary>
    Public Sub SQL_ProcEliminazioneDocumento(intIDDoc As Integer, intIDTipoDoc As Integer)

        ' Stock movements are removed only when the USB backup service is not active.
        If VariabiliGlobali.clUSB.USB_Serv_Backup_Active = False Then
            SQL_EliminaMovimento(intIDDoc, intIDTipoDoc, Nothing)

        End If

        '*** Elimina il Pagamento *******************************************'
        SQL_EliminaPagamento("AND IDDocumento = '" & intIDDoc & "' AND TipoDocumento = '" & intIDTipoDoc & "'")

        '*** Elimina il Pagamento Dettaglio *******************************************'
        cl.UpdateQuery("DELETE FROM TabPagamentiDettagli WHERE IDDocumento ='" & intIDDoc & "'")
        ' Payment detail and first-registration rows are matched by IDDocumento only, whereas the
        ' main payment rows above also match TipoDocumento.
        cl.UpdateQuery("DELETE FROM TabPagamentiPrimaRegistrazione WHERE IDDocumento ='" & intIDDoc & "'")
        ' Accounting and commission rows are matched on both id and type, and errors in these two
        ' steps are only shown.
        SQL_EliminaInPrimaNotaContabile(intIDDoc, intIDTipoDoc)
        SQL_EliminaRifDocInlencoProvvigioni(intIDDoc, intIDTipoDoc)
        ' Must run while the detail rows still exist. It reads them to give delivered quantities
        ' back to included orders and to reopen orders marked Evaso.
        AggRiferimNegliOrdiniInclusidopoEliminazioneOMOdifica(intIDDoc, intIDTipoDoc)
        ' Also reads the detail rows, to restore the on-approval flags on serial numbers.
        AggRiferimInVIsioneDOpoELiminazioneDoc(intIDDoc, intIDTipoDoc)

        ' Types 1 and 2 may have a transport sheet. Type 10 restores the last purchase price from
        ' the remaining movements.
        Select Case intIDTipoDoc
            Case 1
                SQL_Delete_InTab_SkTrasporto(intIDDoc)
            Case 2
                SQL_Delete_InTab_SkTrasporto(intIDDoc)
            Case 10
                ' RIPRISTINA L'ULTIMO PREZZO AL DOCUMENTO PRECEDTENTE DOPO L'ELIMINAZIONE DI UN DOCUMENTO
                AggiornaTabArticoliUltimoPrzInMovimentazione(intIDDoc, intIDTipoDoc)
        End Select

        '*** RICONFERMA QUANTITA ORDINATA ****************************************'
        Dim strSQLOrdagCons As String = "SELECT  IDDocumento, IDDocIncluso, IDTipoDocIncluso FROM TabDocumenti_Dettaglio GROUP BY IDDocumento, IDDocIncluso, IDTipoDocIncluso " &
            "HAVING  (IDDocumento = '" & intIDDoc & "')"
        ' The included-document pairs are captured here, because the detail rows they come from
        ' are deleted by SQL_DeleteDettagliDocumento further down. The same dataset is walked
        ' again after deletion to relink those documents. GROUP BY yields each pair once.
        Dim dsOrdAgg As New DataSet
        dsOrdAgg = cl._DataSet(strSQLOrdagCons, "TabDocumenti_Dettaglio")
        Dim intIDDocIncluso As Integer
        Dim intIDTipoDocIncluso As Integer
        For nzy = 0 To dsOrdAgg.Tables(0).Rows.Count - 1
            intIDDocIncluso = dsOrdAgg.Tables(0).Rows(nzy).Item("IDDocIncluso")
            intIDTipoDocIncluso = dsOrdAgg.Tables(0).Rows(nzy).Item("IDTipoDocIncluso")
        Next

        ' Read before SQL_DeleteDocumento removes the header. The fidelity recalculation and the
        ' final AggiornaDataUltimoDoc both need this id after the row is gone.
        Dim intIDAnagr As Integer = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
        ' **NON RICONFERMARE LA QUANTITA' DELL'ORDINE


        ScorriDettegliDocPerProcedura(intIDDoc)

        ' Committed quantities are recomputed while this document's rows still exist; the update
        ' excludes the document by id.
        SelezionaaQTAImpegnataPerEliminazioneDoc(intIDDoc)

        ' The header is removed here, and the details follow after the fidelity step.
        SQL_DeleteDocumento(intIDDoc)

        'SE ABILITATO IL SISTEMA A TESSERE A PUNTI
        Dim objFid As FidelityManager = New FidelityManager
        ' When fidelity cards are enabled, the points earned by this document are deleted and the
        ' customer's point totals are recomputed, using the anagrafica id captured earlier.
        If objFid.GestFidelityCard Then
            cl._sql_comando("DELETE FROM TabPuntiTessera WHERE IDDocumento = '" & intIDDoc & "'")
            objFid.CalcTotaliPuntiPerClienteFunction(intIDAnagr)
        End If

        ' The type chooses which detail table is cleared, with 3 and 13 using
        ' TabRegFatturaPagamenti_Dettaglio.
        SQL_DeleteDettagliDocumento(intIDDoc, intIDTipoDoc)


        '*** ANNULLAMENTO MEMORIZZAZIONE SE INVIATA ALL'AGENZIA DELLE ENTRATE é SOLO PER FATTURE ELETTRONICHE'
        cl._sql_comando("DELETE FROM TabElencoFatturePA WHERE IDDocumento = '" & intIDDoc & "'")

        '*** CANCELLA I RIFERIMENTI DI EVENTUALI DOCUMENTI INCLUSI *******************************************'
        cl._sql_comando("DELETE FROM TabDocInclusiFatturePA WHERE IDDocumento = '" & intIDDoc & "'")

        '***** AGG DATI DOC INCLUSO ********************************************************************'
        For nzy = 0 To dsOrdAgg.Tables(0).Rows.Count - 1
            ' For each included document captured before the deletion, works out which remaining
            ' document now includes it, or clears its link if none does.
            intIDDocIncluso = dsOrdAgg.Tables(0).Rows(nzy).Item("IDDocIncluso")
            intIDTipoDocIncluso = dsOrdAgg.Tables(0).Rows(nzy).Item("IDTipoDocIncluso")
            RipristinaRiferimentiINDocINclusoDopoEliminazione(intIDDocIncluso, intIDTipoDocIncluso, intIDDoc, intIDTipoDoc)
        Next

        '***** AGG GIACENZA COSTO MEDIO E ULTIMO FORNITORE ARTICOLO'
        SQL_AggiornaGiacenzaECostoMedio()

        '*******  AGGIORNAMENTO DATAULTIMO DOC *************************************************************'
        AggiornaDataUltimoDoc(intIDAnagr)

    End Sub

    ''' <summary>
    ''' After a document is deleted, finds which documents still include intIDDocIncluso through
    ''' their detail rows and rewrites its link fields. With no remaining includer, every document
    ''' pointing to the deleted one is unlinked. With one includer, StatoDocumento becomes 'Incluso
    ''' In: ' plus that document's DescrizioneDoc. With more than one, the fixed text 'Incluso In:
    ''' più Documenti' is stored.
    ''' </summary>
    Public Sub RipristinaRiferimentiINDocINclusoDopoEliminazione(intIDDocIncluso As Integer _
                                                                 , intIDTipoDocIncluso As Integer _
                                                                  , intIDDocEliminato As Integer _
                                                                   , intTipoDOcEliminato As Integer)
        Dim strQuery As String
        ' Groups by type and includer pair, with MAX(IDDocumento) as the first column. Because the
        ' deleted document's rows are already gone, that maximum comes from the documents that
        ' remain.
        strQuery = "SELECT MAX(TabDocumenti_Dettaglio.IDDocumento) AS IDDocumento, TabDocumenti_Dettaglio.IDTipoDocumento, " &
        "TabDocumenti_Dettaglio.IDDocIncluso, TabDocumenti_Dettaglio.IDTipoDocIncluso, MAX(TabDocumenti.DataDocumento) " &
        "AS DataDocumento FROM TabDocumenti_Dettaglio INNER JOIN TabDocumenti ON TabDocumenti_Dettaglio.IDDocumento = TabDocumenti.IDDocumento " &
        "GROUP BY TabDocumenti_Dettaglio.IDTipoDocumento, TabDocumenti_Dettaglio.IDDocIncluso, TabDocumenti_Dettaglio.IDTipoDocIncluso " &
        "HAVING (TabDocumenti_Dettaglio.IDDocIncluso = '" & intIDDocIncluso & "') AND (TabDocumenti_Dettaglio.IDTipoDocIncluso = '" & intIDTipoDocIncluso & "')"
        ' This scalar becomes the new IDDocGenerato of the included document.
        Dim intIDDocGenerato As Integer = cl._sqlScalar_int(strQuery)
        Dim objConn As New SqlConnection(DB_connessione.GetConnectionString)
        '*** RECUPERA IL TIPO DI DOCUMENTO per il IDMAX( Ultimo ID rimasto) trovato correttamente
        strQuery = "SELECT TabDocumenti_Dettaglio.IDDocumento, TabDocumenti_Dettaglio.IDTipoDocumento,TabDocumenti_Dettaglio.IDDocIncluso, TabDocumenti_Dettaglio.IDTipoDocIncluso, " &
        " TabDocumenti.DataDocumento, TabDocumenti.DescrizioneDoc, TabDocumenti.TipoDocumento FROM TabDocumenti_Dettaglio INNER JOIN " &
        "TabDocumenti ON TabDocumenti_Dettaglio.IDDocumento =TabDocumenti.IDDocumento GROUP BY TabDocumenti_Dettaglio.IDTipoDocumento, " &
        "TabDocumenti_Dettaglio.IDDocIncluso, TabDocumenti_Dettaglio.IDTipoDocIncluso, TabDocumenti_Dettaglio.IDDocumento, TabDocumenti.DataDocumento, " &
        "TabDocumenti.DescrizioneDoc, TabDocumenti.TipoDocumento " &
        "HAVING (TabDocumenti_Dettaglio.IDDocIncluso = '" & intIDDocIncluso & "') AND (TabDocumenti_Dettaglio.IDTipoDocIncluso = '" & intIDTipoDocIncluso & "')"
        Dim strCommentoAgg As String
        Dim strCommentoDocInlcuso As String
        Dim ds As New DataSet
        ' Lists each remaining combination of document and includer, with that document's
        ' description and type.
        ds = cl._DataSet(strQuery, "TabDocumenti_Dettaglio")
        Dim intTipodocIncluso As Integer
        For zj = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(zj).Item("DescrizioneDoc") IsNot DBNull.Value Then
                strCommentoAgg = "Incluso In: " & ds.Tables(0).Rows(zj).Item("DescrizioneDoc").ToString
            End If
            ' The loop keeps the description and TipoDocumento of the last row. The description is
            ' used only when exactly one row exists; with several rows only the type is written.
            intTipodocIncluso = ds.Tables(0).Rows(zj).Item("TipoDocumento")
        Next

        Dim intIDDocGeneratoDopoEliminazione As Integer = intIDDocGenerato
        ' The row count chooses the status text. For example, if two invoices still include an
        ' order, the count is 2: StatoDocumento becomes 'Incluso In: più Documenti' and
        ' IDDocGenerato takes the higher invoice id from the first query.
        Select Case ds.Tables("TabDocumenti_Dettaglio").Rows.Count
            Case 0
                '*** NON PROCEDERE SE NON CI SONO DOCUMENTI INCLUSI *****************'
                SQL_AnnullaRiferimentoDocGenerati(intIDDocEliminato, intTipoDOcEliminato)
                Exit Sub
            Case Is > 1
                strCommentoDocInlcuso = "Incluso In: più Documenti"
            Case 1
                strCommentoDocInlcuso = strCommentoAgg
        End Select

        ' Updates only the included document, matched by both id and type.
        strQuery = "UPDATE TabDocumenti SET [IDDocGenerato] = @IDDocGenerato " &
            ",[IDTipoDocGenerato] = @IDTipoDocGenerato " &
            ",[StatoDocumento] = @StatoDocumento  " &
            "WHERE IDDocumento = @IDDocumento AND TipoDocumento = @TipoDocumento"

        Dim cmd As New Dictionary(Of String, Object) From {
            {"@IDDocGenerato", intIDDocGeneratoDopoEliminazione},
            {"@IDTipoDocGenerato", intTipodocIncluso},
            {"@StatoDocumento", strCommentoDocInlcuso},
            {"@IDDocumento", intIDDocIncluso},
            {"@TipoDocumento", intIDTipoDocIncluso}
        }
        cl._ExecuteNonQueryParam(strQuery, cmd)
    End Sub


    ''' <summary>
    ''' For types 16 and 2, each serial-numbered article on the deleted document is flagged again as
    ''' on approval. Type-1 rows in MovimentazioneArticoli and TabDocumenti_Dettaglio with that
    ''' SerialeLotto and InVisione False get InVisione True and OperazioneArtInVisione
    ''' 'NonFatturato'. Other types and empty serials are left alone, and lines with IDArticolo 0
    ''' are not read.
    ''' </summary>
    Public Sub AggRiferimInVIsioneDOpoELiminazioneDoc(intIDDoc As Integer, intIDTipoDoc As Integer)
        Dim dsSeriale As DataSet = cl._DataSet("SELECT IDArticolo, SerialeLotto FROM TabDocumenti_Dettaglio WHERE IDDocumento = '" & intIDDoc & "' AND IDArticolo <> 0", "TabDocumenti_Dettaglio")
        Dim strSeriale As String
        For x = 0 To dsSeriale.Tables(0).Rows.Count - 1
            strSeriale = dsSeriale.Tables(0).Rows(x).Item("SerialeLotto").ToString

            '*** ANNULLA SEGNALAZIONE INVISIONE ******'
            If intIDTipoDoc = 16 Or intIDTipoDoc = 2 Then
                Dim operazionechel As String = "NonFatturato"
                If Len2(strSeriale) <> 0 Then
                    Dim cmdInVisione As New Dictionary(Of String, Object) From {
                        {"@OperazioneArtInVisione", operazionechel},
                        {"@SerialeLotto", strSeriale}
                    }
                    ' One parameter dictionary serves both updates, since both use only
                    ' @OperazioneArtInVisione and @SerialeLotto.
                    cl._ExecuteNonQueryParam("UPDATE MovimentazioneArticoli SET [InVisione] = 'True', [OperazioneArtInVisione] = @OperazioneArtInVisione WHERE SerialeLotto = @SerialeLotto AND InVisione = 'False'  AND IDTipoDoc = '1'", cmdInVisione)
                    cl._ExecuteNonQueryParam("UPDATE TabDocumenti_Dettaglio SET [InVisione] = 'True', [OperazioneArtInVisione] = @OperazioneArtInVisione WHERE SerialeLotto = @SerialeLotto AND InVisione = 'False'  AND IDTipoDocumento = '1'", cmdInVisione)
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs in two passes for a deleted or edited document. First, each detail line with an article
    ''' and an included document of type 4 or 5 hands its quantity back through
    ''' AggDettagliQtaInDocInclusiPerEliminazione. Second, for each generated-document pair of type
    ''' 4 or 5 from DSRecupera_DocGenerati, Evaso is set to NULL when SQL_SommaQtaDaConsegnare
    ''' reports something still to deliver.
    ''' </summary>
    Public Sub AggRiferimNegliOrdiniInclusidopoEliminazioneOMOdifica(intIDDoc As Integer, intIDTipoDoc As Integer)

        '*** RICONFERMA QUANTITA ORDINATA ****************************************'
        '*** RECUPERA INFO DEL DOCUMENTO INCLUSO *****************************************'
        Dim dsDocInclusi = SQL_DSTabDocumentoDettaglio(" WHERE IDDocumento = '" & intIDDoc & "' AND IDArticolo <> 0 AND IDDocIncluso <> 0", Nothing)

        For x = 0 To dsDocInclusi.Tables(0).Rows.Count - 1
            Dim intIDDocIncluso As Integer = dsDocInclusi.Tables(0).Rows(x).Item("IDDocIncluso")
            Dim intIDArt As Integer = dsDocInclusi.Tables(0).Rows(x).Item("IDArticolo")
            ' Quantità is read as Single, and the line's whole quantity is what gets returned to
            ' the included document.
            Dim singQtaInFattura As Single = dsDocInclusi.Tables(0).Rows(x).Item("Quantità")
            Dim intIDTipoDocIncluso As Integer = dsDocInclusi.Tables(0).Rows(x).Item("IDTipoDocIncluso")
            Dim strIDTipologia As String = dsDocInclusi.Tables(0).Rows(x).Item("IDTipologiaArticolo").ToString
            Dim strTaglia As String = dsDocInclusi.Tables(0).Rows(x).Item("Taglia").ToString
            Dim strColore As String = dsDocInclusi.Tables(0).Rows(x).Item("Colore").ToString
            Dim strSeriale_Lotto As String = dsDocInclusi.Tables(0).Rows(x).Item("SerialeLotto").ToString
            Dim strDAtaScadenza As String = dsDocInclusi.Tables(0).Rows(x).Item("Scadenza").ToString
            Dim strDAtaProduzione As String = dsDocInclusi.Tables(0).Rows(x).Item("DataProduzioneLotto").ToString
            Dim strIDFornitoreDiRiferimento As String = dsDocInclusi.Tables(0).Rows(x).Item("IdFornitoreRiferimento").ToString
            ' Only included documents of type 4 or 5 have their delivered and outstanding
            ' quantities adjusted here.
            If intIDTipoDocIncluso = 4 Or intIDTipoDocIncluso = 5 Then
                AggDettagliQtaInDocInclusiPerEliminazione(intIDDocIncluso, intIDArt, singQtaInFattura, strIDTipologia, strTaglia, strColore, strSeriale_Lotto, strDAtaScadenza, strDAtaProduzione, strIDFornitoreDiRiferimento)
            End If
        Next


        '*** Annulla il segno di evaso NEI DOCUMENTI GENERATI DOPO CONSEGNA ****************'
        Dim dsOrdinatoMerceConsegn As DataSet
        Dim intIDDocIncluso2 As Integer
        Dim intTipoDocIncluso2 As Integer
        dsOrdinatoMerceConsegn = Mod_FunzioniSQL.DSRecupera_DocGenerati(intIDDoc, intIDTipoDoc)
        For y = 0 To dsOrdinatoMerceConsegn.Tables(0).Rows.Count - 1
            intIDDocIncluso2 = dsOrdinatoMerceConsegn.Tables(0).Rows(y).Item("IDDocIncluso")
            intTipoDocIncluso2 = dsOrdinatoMerceConsegn.Tables(0).Rows(y).Item("IDTipoDocIncluso")
            '*** segna come ordini evasi anche i fornitori x non doppio inserimento dopo chiusura ***'
            If intTipoDocIncluso2 = 4 Or intTipoDocIncluso2 = 5 Then

                ' A positive outstanding total, e.g. 3 units after the give-back, reopens the
                ' document by clearing Evaso. A total of 0 leaves it unchanged.
                If SQL_SommaQtaDaConsegnare(intIDDocIncluso2) > 0 Then
                    Dim strQuery As String = "UPDATE TabDocumenti SET [Evaso] = NULL WHERE IDDocumento = '" & intIDDocIncluso2 & "'"
                    cl._sql_comando(strQuery)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Moves a delivered quantity back to outstanding on the matching lines of the included
    ''' document. Matching uses document and article, plus serial, expiry and production date for
    ''' tipologia '2', or size and colour for '4'. A criterion is added only when its value is not
    ''' empty. Every matching line receives the full quantity, so two matching lines would each
    ''' change by that amount.
    ''' </summary>
    Public Sub AggDettagliQtaInDocInclusiPerEliminazione(intIDDocIncluso As Integer _
                                                         , inIDArt As Integer _
                                                            , valQtaInFattura As Single _
                                                          , strIDTipologia As String _
                                                          , stTaglia As String _
                                                          , strColore As String _
                                                          , strSeriale_Lotto As String _
                                                          , strDAtaScadenza As String _
                                                          , strDAtaProduzione As String _
                                                          , strIDFornitoreDiRiferimento As String)
        '*** chiusura dell'ordine in base a seriale, lotto, scadenza per i lotti ***'
        Dim sinQtaConsegnata As Single
        Dim sinQtaDaconsegnare As Single
        ' Two filters are built side by side: this one with quoted literals for the SELECT, and
        ' the next with parameters for the UPDATE. A criterion added to one must be added to the
        ' other, or the UPDATE would target different lines from those read.
        Dim stbQueryFIltro As New StringBuilder
        Dim stbQueryFIltroParam As New StringBuilder
        Dim cmd As New Dictionary(Of String, Object)
        If strIDTipologia = "2" Then
            If Len2(strSeriale_Lotto) <> 0 Then
                stbQueryFIltro.Append(" AND (SerialeLotto = '" & QuotaTestoSQL(strSeriale_Lotto) & "')")
                stbQueryFIltroParam.Append(" AND SerialeLotto = @SerialeLotto ")
                cmd.Add("@SerialeLotto", strSeriale_Lotto)
            End If
            If Len2(strDAtaScadenza) <> 0 Then
                ' Dates pass through FormattaDataISO in both filters, so the literal and the
                ' parameter hold the same text.
                stbQueryFIltro.Append(" AND (Scadenza = '" & QuotaTestoSQL(FormattaDataISO(strDAtaScadenza)) & "')")
                stbQueryFIltroParam.Append(" AND Scadenza = @Scadenza ")
                cmd.Add("@Scadenza", FormattaDataISO(strDAtaScadenza))
            End If
            If Len2(strDAtaProduzione) <> 0 Then
                stbQueryFIltro.Append(" AND (DataProduzioneLotto = '" & QuotaTestoSQL(FormattaDataISO(strDAtaProduzione)) & "')")
                stbQueryFIltroParam.Append(" AND DataProduzioneLotto = @DataProduzioneLotto ")
                cmd.Add("@DataProduzioneLotto", FormattaDataISO(strDAtaProduzione))
            End If

        ElseIf strIDTipologia = "4" Then
            ' Tipologia '4' matches on size and colour; any other tipologia matches on document
            ' and article only.
            If Len2(stTaglia) <> 0 Then
                stbQueryFIltro.Append(" AND (Taglia = '" & QuotaTestoSQL(stTaglia) & "')")
                stbQueryFIltroParam.Append(" AND Taglia = @Taglia ")
                cmd.Add("@Taglia", stTaglia)
            End If
            If Len2(strColore) <> 0 Then
                stbQueryFIltro.Append(" AND (Colore = '" & QuotaTestoSQL(strColore) & "')")
                stbQueryFIltroParam.Append(" AND Colore = @Colore ")
                cmd.Add("@Colore", strColore)
            End If

        End If

        Dim strFiltro As String = " WHERE IDDocumento = '" & intIDDocIncluso & "' AND IDArticolo = '" & inIDArt & "'" & stbQueryFIltro.ToString.Substring(0)
        Dim strFiltroParam As String = " WHERE IDDocumento = @IDDocumentoFiltro AND IDArticolo = @IDArticoloFiltro" & stbQueryFIltroParam.ToString
        ' The filter ids are added once, outside the loop, with Add; the per-line keys are set
        ' through the indexer below.
        cmd.Add("@IDDocumentoFiltro", intIDDocIncluso)
        cmd.Add("@IDArticoloFiltro", inIDArt)
        ' Reads the lines with the literal filter, while the parameter dictionary is kept for the
        ' UPDATE.
        Dim dsDettaglioIncluso As DataSet = SQL_DSTabDocumentoDettaglio(strFiltro, Nothing)

        For p = 0 To dsDettaglioIncluso.Tables(0).Rows.Count - 1
            sinQtaConsegnata = dsDettaglioIncluso.Tables(0).Rows(p).Item("QtaConsegnata")
            Dim qtaOrd As Single = dsDettaglioIncluso.Tables(0).Rows(p).Item("Quantità")
            sinQtaDaconsegnare = dsDettaglioIncluso.Tables(0).Rows(p).Item("QtaDaConsegnare")
            ' For example, giving back 4 from QtaConsegnata 10 and QtaDaConsegnare 2 yields 6 and
            ' 6. There is no floor at zero, so giving back more than was delivered makes
            ' QtaConsegnata negative.
            Dim newQtaCons As Single = sinQtaConsegnata - valQtaInFattura
            Dim newQtaDaCons As Single = sinQtaDaconsegnare + valQtaInFattura

            ' IDRiga narrows the UPDATE to the line just read, so lines that share the filter are
            ' written one at a time with their own values.
            Dim strQUeryDocDettaglio As String = "UPDATE TabDocumenti_Dettaglio SET [QtaConsegnata] = @QtaConsegnata " &
                    ",[QtaDaConsegnare] = @QtaDaConsegnare " &
                    "" & strFiltroParam & " AND IDRiga = @IDRiga"

            ' The indexer adds a key on the first pass and overwrites it afterwards, so the
            ' dictionary can be reused on every pass. cmd.Add would throw a duplicate-key error
            ' from the second line on.
            cmd("@QtaConsegnata") = newQtaCons
            cmd("@QtaDaConsegnare") = newQtaDaCons
            cmd("@IDRiga") = dsDettaglioIncluso.Tables(0).Rows(p).Item("IDRiga")
            cl._ExecuteNonQueryParam(strQUeryDocDettaglio, cmd)
        Next

    End Sub

    ''' <summary>
    ''' Doubles single quotes for use inside a quoted SQL literal, so d'oro becomes d''oro. Nothing
    ''' becomes the empty string.
    ''' </summary>
    Private Function QuotaTestoSQL(strValore As String) As String
        If strValore Is Nothing Then
            Return ""
        End If
        Return strValore.Replace("'", "''")
    End Function

    ''' <summary>
    ''' For each line of the deleted document, finds the highest movement id left for the article
    ''' through SQL_UltimoIDMovArticoli. When one exists, it copies that movement's unit price,
    ''' VAT-inclusive price and counterparty into the article's last supplier, the supplier price
    ''' and the price lists. In SQL_ProcEliminazioneDocumento it runs for type 10, after
    ''' SQL_EliminaMovimento when the backup flag is off. An id of 0 leaves the article unchanged.
    ''' </summary>
    Public Sub AggiornaTabArticoliUltimoPrzInMovimentazione(intIDDoc As Integer, intIDTipoDoc As Integer)

        Dim strQuery As String
        Dim intIDArt As Integer
        Dim intMaxIDMovArtNonEliminato As Integer
        Dim dcPrezzonew As Decimal
        Dim decPrzvendidaIvato As Decimal
        Dim strNomeForn As String
        Dim IDForn As Integer
        strQuery = "SELECT * FROM TabDocumenti_Dettaglio WHERE IDDocumento = '" & intIDDoc & "'ORDER BY IDDocumento"
        Dim ds As New DataSet
        ds = cl._DataSet(strQuery, "TabDocumenti_Dettaglio")
        For y = 0 To ds.Tables(0).Rows.Count - 1
            intIDArt = ds.Tables(0).Rows(y).Item("IDarticolo")
            intMaxIDMovArtNonEliminato = Mod_FunzioniSQL.SQL_UltimoIDMovArticoli(intIDArt)
            If intMaxIDMovArtNonEliminato <> 0 Then

                ' Fetches only the movement with that id, so the inner loop runs at most as many
                ' times as rows share it.
                Dim dsMovI As DataSet = ModSQL_MOvimentazione.SQL_DSMovimentazioneArticoli(" AND IDMovArticoli = '" & intMaxIDMovArtNonEliminato & "'", Nothing)
                For x = 0 To dsMovI.Tables(0).Rows.Count - 1
                    ' Field values are assigned straight to Decimal, String and Integer variables,
                    ' so a NULL in any of them raises an exception.
                    dcPrezzonew = dsMovI.Tables(0).Rows(x).Item("PrezzoUnitario")
                    decPrzvendidaIvato = dsMovI.Tables(0).Rows(x).Item("PrzUnitarioIvato")
                    strNomeForn = dsMovI.Tables(0).Rows(x).Item("RagSociale_DescNominativo")
                    IDForn = dsMovI.Tables(0).Rows(x).Item("IDAnagrafica")

                    ' The last supplier, the supplier's price (with the remaining numeric
                    ' arguments passed as 0) and the dependent price lists are updated in that
                    ' order.
                    Mod_FunzioniSQL.SQL_AggiornaUltimoFornitoreInTabArticoli(intIDArt, IDForn, strNomeForn)
                    'aggiorna anche il prezzo del fornitore
                    Mod_FunzioniSQL.SQL_AggPrezzoFornitore(intIDArt, IDForn, dcPrezzonew, decPrzvendidaIvato, 0, 0, 0, 0, 0)

                    '*** AGGIORNA ANCHE I LISTINI PER RICALCOLI DI SCONTI A CASCATA *************'
                    Modulo_AggiornaListini.AggiornaListiniDaModificaPrzBase(intIDArt, dcPrezzonew)
                Next
            End If

        Next

    End Sub

    ''' <summary>
    ''' Deletes the transport sheet only when SQL_verEsistIDDocInTAb_SkTrasporto reports one.
    ''' </summary>
    Public Sub SQL_Delete_InTab_SkTrasporto(intIDDoc As Integer)
        If SQL_verEsistIDDocInTAb_SkTrasporto(intIDDoc) = True Then
            Dim strQuery As String = "DELETE FROM Tab_SkTrasporto  WHERE IDDocumento = '" & intIDDoc & "'"
            cl._sql_comando(strQuery)
        End If

    End Sub

    ''' <summary>
    ''' The count goes through sqlScalar_bit into an Integer, and any nonzero result means a sheet
    ''' exists. Errors are swallowed and read as 'no sheet'.
    ''' </summary>
    Public Function SQL_verEsistIDDocInTAb_SkTrasporto(intIDDoc As Integer) As Boolean
        Dim strQuery As String = " SELECT COUNT(*) FROM Tab_SkTrasporto WHERE IDDocumento = '" & intIDDoc & "'"
        Try
            Dim intRes As Integer = cl.sqlScalar_bit(strQuery)

            If intRes = 0 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the StampaSk flag of the first transport-sheet row only, because both branches
    ''' return on the first pass. With no rows the loop never runs and the function returns the
    ''' Boolean default False.
    ''' </summary>
    Public Function SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc As Integer) As Boolean
        Dim dsTrasporto As DataSet = MosSQL_tabelle.SQL_DSTab_SkTrasporto(intIDDoc)
        For x = 0 To dsTrasporto.Tables(0).Rows.Count - 1
            If dsTrasporto.Tables(0).Rows(x).Item("StampaSk") Then
                Return True
            Else
                Return False
            End If

        Next
    End Function

    ''' <summary>
    ''' Applies only when verDemoLimitIns is True. It counts documents of the type and reports the
    ''' limit as reached when the count is at least numMaxInsVersDemo; with a limit of 50 and 50
    ''' documents it returns True. A counting error returns False, so insertion is not blocked.
    ''' </summary>
    Public Function LimiteMaxInserimentoSuperato(intIDTipoDOc As Integer) As Boolean
        If verDemoLimitIns = False Then
            Return False
        End If
        Dim strQuery As String = " SELECT COUNT(*) FROM TabDocumenti WHERE TipoDocumento = '" & intIDTipoDOc & "'"
        Try
            Dim intRes As Integer = cl.sqlScalar_bit(strQuery)

            If intRes >= numMaxInsVersDemo Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Returns the Numerazione text of one document.
    ''' </summary>
    Public Function SQL_RicavaNumerazioneDaTabDoc(intIDDoc As Integer) As String
        Dim strQuery As String = "SELECT Numerazione FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'"

        Return cl.sqlScalar_str(strQuery)

    End Function

    Public Function SQL_RicavaIDDOcDaNumerazione(strNumerazione As String) As Integer
        ' The reverse lookup trims the numbering and doubles its quotes before matching
        ' TabDocumenti.Numerazione exactly.
        Dim strQuery As String = "SELECT IDDocumento FROM TabDocumenti WHERE Numerazione = '" & QuotaTestoSQL(Trim(strNumerazione)) & "'"

        Return cl._sqlScalar_int(strQuery)

    End Function
    ''' <summary>
    ''' The Boolean is concatenated as 'True' or 'False', which SQL Server converts to 1 or 0 for a
    ''' bit column. Errors show a message and are not re-thrown.
    ''' </summary>
    Public Sub SQL_AggiornaStatoScontrinoEmesso(intIDDoc As Integer, bitScontrinoEmesso As Boolean)
        Dim strQuery As String = "UPDATE TabDocumenti SET [ScontrinoEmesso] = '" & bitScontrinoEmesso & "' WHERE IDDocumento = '" & intIDDoc & "'"
        Try
            cl._sql_comando(strQuery)
        Catch ex As Exception
            MessageBox.Show("Errore Aggiornamento Stato Scontrino Emesso: " & ex.Message)

        End Try
    End Sub
End Module
