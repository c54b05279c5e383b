Module ModSQL_ANAGRAFICA
    ''' <summary>
    ''' Builds the attachments folder path for one contact from the application's install directory,
    ''' the archive folder in strCartellaArchivio, and the contact's ID and trimmed
    ''' DescrizioneNominativo. No folder is created or checked. For example, ID 42 with description
    ''' "ALFA" ends in \Allegati\Cod42_ALFA. Renaming the contact changes the path, so files stored
    ''' under the old description are no longer found through this function.
    ''' </summary>
    Public Function _pathcartellaNominativo(intIDAnagrafica As Integer) As String
        ' The ID is concatenated into the query as a quoted literal, and the returned description
        ' is trimmed of outer spaces. Any other characters in it, including path separators, go
        ' into the folder name unchanged.
        Dim strDescrizioneNominativo = Trim(cl.sqlScalar_str("SELECT DescrizioneNominativo FROM  Anagrafica WHERE IDAnagrafica ='" & intIDAnagrafica & "'").ToString)
        Dim strID As String = Convert.ToString(intIDAnagrafica)
        ' The outer Trim only removes spaces at the very start and end of the whole path. Spaces
        ' inside the description stay in the folder name.
        Return Trim(My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\Allegati\Cod" & strID & "_" & strDescrizioneNominativo)
    End Function

    ''' <summary>
    ''' Returns a DataSet with the ANAGRAFICA rows of the current company (intIDAziendaCorrente),
    ''' sorted by DescrizioneNominativo, in a table named ANAGRAFICA. strCondizAND is pasted raw
    ''' between the company filter and ORDER BY, so it must be empty or start with " AND ...". For
    ''' example, " AND bitCliente = 1" narrows the list to customers. It is not parameterised.
    ''' </summary>
    Public Function SQL_DSAnagrafica(strCondizAND As String) As DataSet
        Try
            ' apro anagrafica clienti e associo i campi SQL a quelli del Dataset
            Dim sqlSTR = "SELECT * FROM ANAGRAFICA  WHERE IDAzienda = '" & intIDAziendaCorrente & "' " & strCondizAND & " ORDER BY DescrizioneNominativo"
            Dim ds As New DataSet
            ' The DataSet created on the previous line is replaced by the one returned from
            ' cl._DataSet.
            ds = cl._DataSet(sqlSTR, "ANAGRAFICA")
            Return ds
        Catch ex As Exception
            ' After the message the function reaches End Function without a Return, so VB returns
            ' Nothing. Callers must handle a Nothing DataSet when the query fails.
            MessageBox.Show($"Errore in SQL_DSAnagrafica {ex.Message} ")
        End Try
    End Function

    ''' <summary>
    ''' Overwrites every stored column of one existing contact, found by IDAnagrafica, through a
    ''' parameterised UPDATE. Callers must pass the full current state of the record, because any
    ''' argument left empty or zero replaces the stored value. IDAzienda is always set to the
    ''' current company, so saving assigns the contact to whichever company is active.
    ''' </summary>
    Public Sub SQL_ModificaNominativo(intIDAnagrafica As Integer, strCodice As String, intTIpoCOntatto As Integer, intIDTipologia As Integer, intIDNaturaGiuridica As Integer, strDescrizioneNominativo As String, strRiferimentoPersona As String, strRagSociale As String, strCognome As String, strNome As String, strDataDiNascita As String, strComuneDiNascita As String, strIDStatoCivile As String, strPiva As String, strCodiceFiscale As String, strIndirizzo As String, strCap As String, strCittà As String, strProvincia As String, strTelefono As String, strTelefono2 As String, strCellulare As String, strFax As String, strEmail As String, strSitoWeb As String, intListino As Integer, intIDCodiceIVA As Integer, bitSelezionataIVA As Boolean, strDescrizioneIVA As String, intIDBanca As Integer, strBanca As String, strABI As String, strCAB As String, strCCNum As String, strCIN As String, strIBAN As String, intIDModPagamento As Integer, strNote As String, intIDAgenteAssociato As Integer, valProvvigione As Single, Affidabilita As String, valCreditoIniziale As Decimal, strNazione As String, valSconto As Single, strPasswordWeb As String, valSconto1 As Single, valSconto2 As Single, valSconto3 As Single, intIDDestinazionePredef As Integer, intIDSpedizione As Integer, intIDPorto As Integer, intIDVettore As Integer, bitCliente As Boolean, bitFornitore As Boolean, valGarsavia As Decimal, intModDataProdLotto As Integer, intCategoriaCliente As Integer, bitIvaSospesa As Boolean, bitDisabilita As Boolean, strCodUfficioPA As String, strCodCentroDiCosto As String, strCodCategProvv As String, strTipoCalcoloProvv As String, strTargaVettore As String, strPEC As String, bitClientePA As Boolean, bitEscludiInPartitario As Boolean, bitAttivaGarsavia As Boolean, Optional strCodTesseraPunti As String = "")
        ' These three totals are never read from the arguments. Every call writes 0 into
        ' TotaleFatturato, TotalePagato and TotaleDaPagare.
        Dim valTotaleFatturato As Decimal = 0
        Dim valTotalePagato As Decimal = 0
        Dim valTotaleDaPagare As Decimal = 0

        ' Every @name in this statement needs a matching key in prmPar below. A placeholder
        ' without a value, or a misspelt key, makes the command fail, and that failure lands in
        ' the Catch. Column and parameter names such as IDSpedizionaAMezzo must be kept exactly as
        ' they are in the table.
        Dim SQLstr = "UPDATE ANAGRAFICA SET [Codice] = @Codice ,[TipoContatto] =@TipoContatto ,[IDTipologia] = @IDTipologia ,[IDAzienda] = @IDAzienda ,[IDNaturaGiuridica] = @IDNaturaGiuridica ,[DescrizioneNominativo] = @DescrizioneNominativo ,[RiferimentoPersona] = @RiferimentoPersona ,[RagSociale] = @RagSociale ,[Cognome] = @Cognome ,[Nome] = @Nome ,[DataDiNascita] = @DataDiNascita ,[ComuneNascita] = @ComuneNascita ,[IDStatoCivile] = @IDStatoCivile ,[Piva] = @Piva ,[CodiceFiscale] = @CodiceFiscale ,[Indirizzo] = @Indirizzo ,[Cap] = @Cap ,[Città] = @Città ,[Provincia] = @Provincia ,[Telefono] = @Telefono ,[Telefono2] = @Telefono2 ,[Cellulare] = @Cellulare ,[Fax] = @Fax ,[Email] = @Email ,[PEC] = @PEC ,[SitoWeb] = @SitoWeb ,[Listino] = @Listino ,[IDCodiceIVA] = @IDCodiceIVA ,[SelezionataIVA] = @SelezionataIVA ,[DescrizioneIVA] = @DescrizioneIVA ,[IDBanca] = @IDBanca ,[Banca] = @Banca ,[ABI] = @ABI ,[CAB] = @CAB ,[CCNum] = @CCNum ,[CIN] = @CIN ,[IBAN] = @IBAN ,[IDModPagamento] = @IDModPagamento ,[Note] = @Note ,[IDAgenteAssociato] = @IDAgenteAssociato ,[Provvigione] = @Provvigione ,[Affidabilita] = @Affidabilita ,[CreditoIniziale] = @CreditoIniziale ,[TotaleFatturato] = @TotaleFatturato ,[TotalePagato] = @TotalePagato ,[TotaleDaPagare] = @TotaleDaPagare ,[Garsavia] = @Garsavia ,[Nazione] = @Nazione ,[Sconto] = @Sconto ,[PasswordWeb] = @PasswordWeb ,[Sconto1] = @Sconto1 ,[Sconto2] = @Sconto2 ,[Sconto3] = @Sconto3 ,[IDDestinazionePred] = @IDDestinazionePred ,[IDSpedizionaAMezzo] = @IDSpedizionaAMezzo ,[IDPorto] = @IDPorto ,[IDVettore] = @IDVettore ,[bitCliente] = @bitCliente ,[bitFornitore] = @bitFornitore ,[ModDataProdLotto] = @ModDataProdLotto ,[IDcategoriaCliente] = @IDcategoriaCliente ,[IvaSospesa] = @IvaSospesa ,[bitDisabilita] = @bitDisabilita ,[CodUfficioPA] = @CodUfficioPA ,[CodCentroDiCosto] = @CodCentroDiCosto ,[CodCategProvv] = @CodCategProvv ,[TipoCalcoloProvv] = @TipoCalcoloProvv ,[TargaVettore] = @TargaVettore ,[bitClientePA] = @bitClientePA ,[EscludiInPartitario] = @EscludiInPartitario ,[bitAttivaGarsavia] = @bitAttivaGarsavia ,[CodTesseraPunti] = @CodTesseraPunti WHERE IDAnagrafica = @IDAnagrafica"
        Try
            ' The keys are listed in a different order from the placeholders in SQLstr. Only the
            ' names link each value to its placeholder. Any new column needs both a SET entry and
            ' a key here.
            Dim prmPar As New Dictionary(Of String, Object) From {
                    {"@IDAnagrafica", intIDAnagrafica},
                    {"@CodTesseraPunti", strCodTesseraPunti},
                    {"@bitAttivaGarsavia", bitAttivaGarsavia},
                    {"@EscludiInPartitario", bitEscludiInPartitario},
                    {"@bitClientePA", bitClientePA},
                    {"@Codice", strCodice},
                    {"@TipoContatto", intTIpoCOntatto},
                    {"@IDTipologia", intIDTipologia},
                    {"@IDAzienda", intIDAziendaCorrente},
                    {"@IDNaturaGiuridica", intIDNaturaGiuridica},
                    {"@DescrizioneNominativo", strDescrizioneNominativo},
                    {"@RiferimentoPersona", strRiferimentoPersona},
                    {"@RagSociale", strRagSociale},
                    {"@Cognome", strCognome},
                    {"@Nome", strNome},
                    {"@DataDiNascita", strDataDiNascita},
                    {"@ComuneNascita", strComuneDiNascita},
                    {"@IDStatoCivile", strIDStatoCivile},
                    {"@Piva", strPiva},
                    {"@CodiceFiscale", strCodiceFiscale},
                    {"@Indirizzo", strIndirizzo},
                    {"@Cap", strCap},
                    {"@Città", strCittà},
                    {"@Provincia", strProvincia},
                    {"@Telefono", strTelefono},
                    {"@Telefono2", strTelefono2},
                    {"@Cellulare", strCellulare},
                    {"@Fax", strFax},
                    {"@Email", strEmail},
                    {"@PEC", strPEC},
                    {"@SitoWeb", strSitoWeb},
                    {"@Listino", intListino},
                    {"@IDCodiceIVA", intIDCodiceIVA},
                    {"@SelezionataIVA", bitSelezionataIVA},
                    {"@DescrizioneIVA", strDescrizioneIVA},
                    {"@IDBanca", intIDBanca},
                    {"@Banca", strBanca},
                    {"@ABI", strABI},
                    {"@CAB", strCAB},
                    {"@CCNum", strCCNum},
                    {"@CIN", strCIN},
                    {"@IBAN", strIBAN},
                    {"@IDModPagamento", intIDModPagamento},
                    {"@Note", strNote},
                    {"@IDAgenteAssociato", intIDAgenteAssociato},
                    {"@Provvigione", valProvvigione},
                    {"@Affidabilita", Affidabilita},
                    {"@CreditoIniziale", valCreditoIniziale},
                    {"@TotaleFatturato", valTotaleFatturato},
                    {"@TotalePagato", valTotalePagato},
                    {"@TotaleDaPagare", valTotaleDaPagare},
                    {"@Garsavia", valGarsavia},
                    {"@Nazione", strNazione},
                    {"@Sconto", valSconto},
                    {"@PasswordWeb", strPasswordWeb},
                    {"@Sconto1", valSconto1},
                    {"@Sconto2", valSconto2},
                    {"@Sconto3", valSconto3},
                    {"@IDDestinazionePred", intIDDestinazionePredef},
                    {"@IDSpedizionaAMezzo", intIDSpedizione},
                    {"@IDPorto", intIDPorto},
                    {"@IDVettore", intIDVettore},
                    {"@bitCliente", bitCliente},
                    {"@bitFornitore", bitFornitore},
                    {"@ModDataProdLotto", intModDataProdLotto},
                    {"@IDcategoriaCliente", intCategoriaCliente},
                    {"@IvaSospesa", bitIvaSospesa},
                    {"@bitDisabilita", bitDisabilita},
                    {"@CodUfficioPA", strCodUfficioPA},
                    {"@CodCentroDiCosto", strCodCentroDiCosto},
                    {"@CodCategProvv", strCodCategProvv},
                    {"@TipoCalcoloProvv", strTipoCalcoloProvv},
                    {"@TargaVettore", strTargaVettore}
                }
            ' Nothing is returned, so the caller cannot tell whether a row was updated. An
            ' IDAnagrafica that matches no row updates nothing and raises no error here.
            cl._ExecuteNonQueryParam(SQLstr, prmPar, "")
        Catch ex As Exception
            ' The exception text is not shown and the error is not rethrown. Callers carry on as
            ' if the save succeeded.
            MessageBox.Show("Errore in MOdSQL_ANAGRAFICA")
        End Try

    End Sub

    ''' <summary>
    ''' Inserts a new contact with the same field set as SQL_ModificaNominativo, always under the
    ''' current company. IDAnagrafica is not in the column list, so the database supplies it. The
    ''' new ID is not returned, and callers that need it must query for it afterwards. The demo
    ''' limit is not checked here; LimiteMaxInserimentoSuperatoAnagrafica is a separate call.
    ''' </summary>
    Public Sub SQL_RegistraNominativo(strCodice As String, intTIpoCOntatto As Integer, intIDTipologia As Integer, intIDNaturaGiuridica As Integer, strDescrizioneNominativo As String, strRiferimentoPersona As String, strRagSociale As String, strCognome As String, strNome As String, strDataDiNascita As String, strComuneDiNascita As String, strIDStatoCivile As String, strPiva As String, strCodiceFiscale As String, strIndirizzo As String, strCap As String, strCittà As String, strProvincia As String, strTelefono As String, strTelefono2 As String, strCellulare As String, strFax As String, strEmail As String, strSitoWeb As String, intListino As Integer, intIDCodiceIVA As Integer, bitSelezionataIVA As Boolean, strDescrizioneIVA As String, intIDBanca As Integer, strBanca As String, strABI As String, strCAB As String, strCCNum As String, strCIN As String, strIBAN As String, intIDModPagamento As Integer, strNote As String, intIDAgenteAssociato As Integer, valProvvigione As Single, Affidabilita As String, valCreditoIniziale As Decimal, strNazione As String, valSconto As Single, strPasswordWeb As String, valSconto1 As Single, valSconto2 As Single, valSconto3 As Single, intIDDestinazionePredef As Integer, intIDSpedizione As Integer, intIDPorto As Integer, intIDVettore As Integer, bitCliente As Boolean, bitFornitore As Boolean, valGarsavia As Decimal, intModDataProdLotto As Integer, intCategoriaCliente As Integer, bitIvaSospesa As Boolean, bitDisabilita As Boolean, strCodUfficioPA As String, strCodCentroDiCosto As String, strCodCategProvv As String, strTipoCalcoloProvv As String, strTargaVettore As String, strPEC As String, bitClientePA As Boolean, bitEscludiInPartitario As Boolean, bitAttivaGarsavia As Boolean, Optional strCodTesseraPunti As String = "")
        ' As in the update, new contacts always start with zero invoiced, paid and outstanding
        ' totals.
        Dim valTotaleFatturato As Decimal = 0
        Dim valTotalePagato As Decimal = 0
        Dim valTotaleDaPagare As Decimal = 0
        Try
            ' The column list and the VALUES list must stay in the same order and have the same
            ' length: 72 columns matched to 72 placeholders.
            Dim SQLstr = "INSERT INTO ANAGRAFICA ([Codice], [TipoContatto], [IDTipologia], [IDAzienda], [IDNaturaGiuridica], [DescrizioneNominativo], [RiferimentoPersona],[RagSociale], [Cognome], [Nome], [DataDiNascita], [ComuneNascita], [IDStatoCivile], [Piva], [CodiceFiscale], [Indirizzo], [Cap], [Città], [Provincia], [Telefono], [Telefono2], [Cellulare], [Fax], [Email], [SitoWeb], [Listino], [IDCodiceIVA], [SelezionataIVA], [DescrizioneIVA], [IDBanca], [Banca], [ABI], [CAB], [CCNum], [CIN], [IBAN], [IDModPagamento], [Note], [IDAgenteAssociato], [Provvigione], [Affidabilita], [CreditoIniziale], [TotaleFatturato], [TotalePagato], [TotaleDaPagare], [Garsavia], [Nazione], [Sconto], [PasswordWeb], [Sconto1], [Sconto2], [Sconto3], [IDDestinazionePred], [IDSpedizionaAMezzo], [IDPorto], [IDVettore], [bitCliente], [bitFornitore], [ModDataProdLotto],[IDcategoriaCliente],[IvaSospesa], [bitDisabilita], [CodUfficioPA], [CodCentroDiCosto], [CodCategProvv], [TipoCalcoloProvv], [TargaVettore], [PEC], [bitClientePA], [EscludiInPartitario], [CodTesseraPunti], [bitAttivaGarsavia]) " &
                                        "VALUES (@Codice, @TipoContatto, @IDTipologia, @IDAzienda, @IDNaturaGiuridica, @DescrizioneNominativo, @RiferimentoPersona, @RagSociale, @Cognome, @Nome, @DataDiNascita, @ComuneNascita, @IDStatoCivile, @Piva, @CodiceFiscale ,@Indirizzo, @Cap, @Città, @Provincia, @Telefono, @Telefono2 ,@Cellulare, @Fax, @Email ,@SitoWeb, @Listino, @IDCodiceIVA, @SelezionataIVA, @DescrizioneIVA, @IDBanca, @Banca, @ABI, @CAB, @CCNum, @CIN, @IBAN, @IDModPagamento, @Note, @IDAgenteAssociato, @Provvigione, @Affidabilita, @CreditoIniziale, @TotaleFatturato,@TotalePagato,@TotaleDaPagare,@Garsavia,@Nazione,@Sconto,@PasswordWeb,@Sconto1,@Sconto2,@Sconto3, @IDDestinazionePred, @IDSpedizionaAMezzo, @IDPorto, @IDVettore, @bitCliente, @bitFornitore, @ModDataProdLotto, @IDcategoriaCliente, @IvaSospesa, @bitDisabilita, @CodUfficioPA, @CodCentroDiCosto, @CodCategProvv, @TipoCalcoloProvv, @TargaVettore, @PEC, @bitClientePA, @EscludiInPartitario, @CodTesseraPunti, @bitAttivaGarsavia) "
            ' Both optional CodTesseraPunti and bitAttivaGarsavia are always sent. When the optional
            ' argument is omitted, the loyalty card code is stored as an empty string, not NULL.
            Dim prmPar As New Dictionary(Of String, Object) From {
            {"@bitAttivaGarsavia", bitAttivaGarsavia},
            {"@EscludiInPartitario", bitEscludiInPartitario},
            {"@bitClientePA", bitClientePA},
            {"@ModDataProdLotto", intModDataProdLotto},
            {"@Codice", strCodice},
            {"@TipoContatto", intTIpoCOntatto},
            {"@IDTipologia", intIDTipologia},
            {"@IDAzienda", intIDAziendaCorrente},
            {"@IDNaturaGiuridica", intIDNaturaGiuridica},
            {"@DescrizioneNominativo", strDescrizioneNominativo},
            {"@RiferimentoPersona", strRiferimentoPersona},
            {"@RagSociale", strRagSociale},
            {"@Cognome", strCognome},
            {"@Nome", strNome},
            {"@DataDiNascita", strDataDiNascita},
            {"@ComuneNascita", strComuneDiNascita},
            {"@IDStatoCivile", strIDStatoCivile},
            {"@Piva", strPiva},
            {"@CodiceFiscale", strCodiceFiscale},
            {"@Indirizzo", strIndirizzo},
            {"@Cap", strCap},
            {"@Città", strCittà},
            {"@Provincia", strProvincia},
            {"@Telefono", strTelefono},
            {"@Telefono2", strTelefono2},
            {"@Cellulare", strCellulare},
            {"@Fax", strFax},
            {"@Email", strEmail},
            {"@PEC", strPEC},
            {"@SitoWeb", strSitoWeb},
            {"@Listino", intListino},
            {"@IDCodiceIVA", intIDCodiceIVA},
            {"@SelezionataIVA", bitSelezionataIVA},
            {"@DescrizioneIVA", strDescrizioneIVA},
            {"@IDBanca", intIDBanca},
            {"@Banca", strBanca},
            {"@ABI", strABI},
            {"@CAB", strCAB},
            {"@CCNum", strCCNum},
            {"@CIN", strCIN},
            {"@IBAN", strIBAN},
            {"@IDModPagamento", intIDModPagamento},
            {"@Note", strNote},
            {"@IDAgenteAssociato", intIDAgenteAssociato},
            {"@Provvigione", valProvvigione},
            {"@Affidabilita", Affidabilita},
            {"@CreditoIniziale", valCreditoIniziale},
            {"@TotaleFatturato", valTotaleFatturato},
            {"@TotalePagato", valTotalePagato},
            {"@TotaleDaPagare", valTotaleDaPagare},
            {"@Garsavia", valGarsavia},
            {"@Nazione", strNazione},
            {"@Sconto", valSconto},
            {"@PasswordWeb", strPasswordWeb},
            {"@Sconto1", valSconto1},
            {"@Sconto2", valSconto2},
            {"@Sconto3", valSconto3},
            {"@IDDestinazionePred", intIDDestinazionePredef},
            {"@IDSpedizionaAMezzo", intIDSpedizione},
            {"@IDPorto", intIDPorto},
            {"@IDVettore", intIDVettore},
            {"@bitCliente", bitCliente},
            {"@bitFornitore", bitFornitore},
            {"@IDcategoriaCliente", intCategoriaCliente},
            {"@IvaSospesa", bitIvaSospesa},
            {"@bitDisabilita", bitDisabilita},
            {"@CodUfficioPA", strCodUfficioPA},
            {"@CodCentroDiCosto", strCodCentroDiCosto},
            {"@CodCategProvv", strCodCategProvv},
            {"@TipoCalcoloProvv", strTipoCalcoloProvv},
            {"@TargaVettore", strTargaVettore},
            {"@CodTesseraPunti", strCodTesseraPunti}
        }
            cl._ExecuteNonQueryParam(SQLstr, prmPar, "")
        Catch ex As Exception
            ' Only the exception message is shown. The failure is swallowed and the caller is not
            ' told that no row was inserted.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the display description of one contact by its ID, without filtering by company.
    ''' There is no Try, so unlike the other members here, database errors reach the caller. What
    ''' comes back when the ID does not exist depends on cl.sqlScalar_str.
    ''' </summary>
    Public Function SQL_RicavaNominativoXID(intIDAnagrafica As Integer) As String
        Dim SQLstr As String = "SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDAnagrafica & "'"
        Return cl.sqlScalar_str(SQLstr)
    End Function

    ''' <summary>
    ''' Returns True when a demo build has reached its record cap, so callers can block a new
    ''' insert. If verDemoLimitIns is False, the answer is always False and no query runs. Otherwise
    ''' the count covers every ANAGRAFICA row of all companies, not just the current one.
    ''' </summary>
    Public Function LimiteMaxInserimentoSuperatoAnagrafica() As Boolean
        If verDemoLimitIns = False Then
            Return False
        Else
            Dim SQLstr As String = " SELECT COUNT(*) FROM ANAGRAFICA "
            Try
                ' The comparison is greater-than-or-equal, so the cap is reached as soon as the
                ' count equals numMaxInsVersDemo. For example, with a limit of 50, the 50th row
                ' already returns True and the 51st insert is blocked.
                If Convert.ToInt32(cl._sqlScalar_int(SQLstr, Nothing)) >= numMaxInsVersDemo Then
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                MessageBox.Show("errore in ModSQL_ANAGRAFICA" & vbCrLf & ex.Message)
                ' On a query error the limit is reported as not reached, so the caller will allow
                ' the insert.
                Return False
            End Try

        End If
    End Function

    ''' <summary>
    ''' Sets only the customer flag of one contact and leaves the supplier flag unchanged. The
    ''' Boolean is concatenated into the SQL as the quoted text True or False, and the database
    ''' converts it to the column type. No company filter is applied.
    ''' </summary>
    Public Sub sql_Imposta_bitCliente(intIDAnagrafica As Integer, bitCliente As Boolean)

        Dim SQLstr As String = "UPDATE [ANAGRAFICA]   SET [bitCliente] =  '" & bitCliente & "'  WHERE IDAnagrafica =  '" & intIDAnagrafica & "' "

        Try
            cl._sql_comando(SQLstr, "")

        Catch ex As Exception
            MessageBox.Show("errore in ModSQL_ANAGRAFICA" & vbCrLf & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' The supplier-flag counterpart of sql_Imposta_bitCliente: it writes only bitFornitore, with
    ''' the Boolean inlined as quoted text True or False.
    ''' </summary>
    Public Sub sql_Imposta_bitFornitore(intIDAnagrafica As Integer, bitFornitore As Boolean)
        Dim SQLstr As String = "UPDATE [ANAGRAFICA]   SET [bitFornitore] =  '" & bitFornitore & "'  WHERE IDAnagrafica =  '" & intIDAnagrafica & "' "
        Try
            cl._sql_comando(SQLstr, "")
        Catch ex As Exception
            MessageBox.Show("errore in ModSQL_ANAGRAFICA" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes both role flags in one statement, so a contact can be switched, for example from
    ''' customer only to supplier only, without an intermediate state where both or neither are set.
    ''' </summary>
    Public Sub sql_AggiornaRif_Cli_Forn(intIDAnagrafica As Integer, bitCliente As Boolean, bitFornitore As Boolean)

        Dim SQLstr As String = "UPDATE [ANAGRAFICA]   SET [bitCliente] =  '" & bitCliente & "' ,[bitFornitore] =  '" & bitFornitore & "'  WHERE IDAnagrafica =  '" & intIDAnagrafica & "' "

        Try
            cl._sql_comando(SQLstr, "")

        Catch ex As Exception
            MessageBox.Show("errore in ModSQL_ANAGRAFICA" & vbCrLf & ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Counts the current company's contacts, optionally narrowed by contact type and/or a single
    ''' ID, and returns 0 on a query error. Both filters arrive as strings. In VB, comparing a
    ''' string with Nothing using &lt;&gt; treats Nothing as an empty string, so both Nothing and ""
    ''' skip the filter. For example, ("1", Nothing) adds " AND TipoContatto = '1'" and counts all
    ''' contacts of type 1. (Nothing, "42") returns 1 or 0 depending on whether contact 42 exists in
    ''' this company.
    ''' </summary>
    Public Function SQL_ContarecordInAnagrafica(strTipoContatto As String, strIDAnagrafica As String) As Integer
        Dim SQLstr As String
        Dim strWithAnd As New System.Text.StringBuilder
        Dim intIDAzienda As Integer = intIDAziendaCorrente
        ' costruzionestringa condiz and
        If strTipoContatto <> Nothing Then
            ' Convert.ToInt32 runs outside the Try. A non-numeric value such as "abc" throws a
            ' FormatException to the caller instead of returning 0.
            Dim intTipoContatto As Integer = Convert.ToInt32(strTipoContatto)
            strWithAnd.Append(" AND TipoContatto = '" & intTipoContatto & "'")
        End If
        If strIDAnagrafica <> Nothing Then
            Dim intIDAnagrafica As Integer = Convert.ToInt32(strIDAnagrafica)
            strWithAnd.Append(" AND IDAnagrafica = '" & intIDAnagrafica & "'")
        End If

        ' Substring(0) returns the whole built string. When no filter was given, the query keeps
        ' only the company condition.
        SQLstr = " SELECT COUNT(*) AS ContaRecord" &
                        " FROM ANAGRAFICA" &
                        " WHERE IDAzienda = '" & intIDAzienda & "'" & strWithAnd.ToString.Substring(0)
        Try
            ' The result is returned as the method's Integer. A query error is shown and turned
            ' into 0, which callers cannot tell apart from an empty result.
            Return cl._sqlScalar_int(SQLstr, Nothing)

        Catch ex As Exception
            MessageBox.Show("errore in ModSQL_ANAGRAFICA" & vbCrLf & ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Deletes one contact by ID without a company filter and without touching anything else. Rows
    ''' elsewhere that refer to this IDAnagrafica, and its attachments folder built by
    ''' _pathcartellaNominativo, are left as they are. Errors are shown and swallowed.
    ''' </summary>
    Public Sub SQL_DeleteInAnagrafica(intIDAnagrafica As Integer)
        Dim SQLstr As String = "DELETE FROM ANAGRAFICA  WHERE IDAnagrafica = '" & intIDAnagrafica & "'"
        Try
            cl._sql_comando(SQLstr, "")
        Catch ex As Exception
            MessageBox.Show("errore in ModSQL_ANAGRAFICA" & vbCrLf & ex.Message)
        End Try
    End Sub


End Module
