' Reads and writes detail lines of documents in TabDocumenti_Dettaglio through the shared cl data
' helper. The reader appends caller-supplied filter and ordering text to a SELECT. It returns the
' DataSet, or Nothing after showing an error box. The writer builds a parameterized INSERT for one
' line and can force its identity value. It then runs follow-up steps: it calls
' SQL_AggiornaUltimoFornitoreInTabArticoli for loading lines and, for document types 16 and 2,
' closes earlier type-1 lines that share the same serial or lot. The follow-ups run only after a
' successful insert, because insert errors are rethrown.
Imports System.Text


Module ModSQL_TabDocumentoDettaglio

#Region "TabDocumenti_Dettaglio"

    ''' <summary>
    ''' CondizWhere goes into the SQL word for word, right after the table name, so it must carry
    ''' its own WHERE keyword. strOrdinaPer gets " ORDER BY " put in front of it. Neither text is
    ''' parameterized.
    ''' </summary>
    Public Function SQL_DSTabDocumentoDettaglio(ByVal CondizWhere As String, strOrdinaPer As String) As DataSet
        Dim strSql As String
        Dim sqlAccTabDocDett As New StringBuilder
        ' VB treats a String compared with Nothing the same as one compared with "", so an empty
        ' filter or ordering is skipped. With both empty the whole table comes back unordered.
        If Not CondizWhere = Nothing Then sqlAccTabDocDett.Append(CondizWhere)
        If Not strOrdinaPer = Nothing Then sqlAccTabDocDett.Append(" ORDER BY " & strOrdinaPer)


        ' Example: CondizWhere "WHERE IDDocumento = 12" and strOrdinaPer "nPos" give "SELECT *
        ' FROM TabDocumenti_Dettaglio WHERE IDDocumento = 12 ORDER BY nPos".
        strSql = ("SELECT * FROM TabDocumenti_Dettaglio " & sqlAccTabDocDett.ToString.Substring(0))
        Try
            Dim ds As New DataSet
            ds = cl._DataSet(strSql, "TabDocumenti_Dettaglio")
            Return ds
        Catch ex As Exception
            ' The error is only shown, not rethrown, so callers must test the result for Nothing
            ' before reading its Tables.
            MessageBox.Show("Errore in: SQL_DSTabDocumentoDettaglio " & vbCrLf & ex.Message)
            Return Nothing
        End Try


    End Function



    ''' <summary>
    ''' Inserts one detail line. Each argument feeds one named parameter. The column list and the
    ''' VALUES list must stay in the same order and count, so a new column needs an entry in both
    ''' lists plus a param.Add. A nonzero _idRiga stores that exact IDRiga instead of letting the
    ''' database generate one.
    ''' </summary>
    Public Sub Sql_RegistraDettagliDoc(ByVal intIDDoc As Integer, ByVal intIDTipoDoc As Integer, ByVal strNumeroDoc As String, ByVal strCodArt As String, ByVal strDescrizione As String, _
                                       ByVal strCategoria As String, ByVal strUM As String, ByVal valAliqIva As Decimal, ByVal valQta As Single, ByVal intIDListino As Integer, _
                                       ByVal valprezzoUnit As Decimal, ByVal valEcoContributo As Decimal,
                                       ByVal sconto1 As Single, ByVal sconto2 As Single, ByVal sconto3 As Single, ByVal valTotImpostaRiga As Decimal, _
                                       ByVal valTotImponibileRiga As Decimal, ByVal intIDArticolo As Integer, ByVal intIDCodIva As Integer, ByVal intIDAnnoDoc As Integer, _
                                       ByVal intIDCateg As Integer, ByVal percentRic As Single, ByVal valPrzAcquisto As Decimal, ByVal percProvvArticolo As Single, _
                                       ByVal bitCalcRitAcconto As Boolean, ByVal intIDMag As Integer, ByVal intIDTipoConto As Integer, ByVal intIDDocIncluso As Integer, _
                                       ByVal intIDTipoDocIncluso As Integer, ByVal bitScarica As Boolean, ByVal bitCarica As Boolean, ByVal strSerialeLotto As String, _
                                       ByVal _DataScadenzaLotto As Date?, ByVal intIDTipologiaArt As Integer, ByVal intNumReparto As Integer, ByVal intIDTaglia As Integer, _
                                       ByVal intIDColore As Integer,
                                       ByVal strTaglia As String, ByVal strColore As String, ByVal ValintIDFornRif As Integer, ByVal ValstrFornRif As String,
                                       ByVal _DataProdLotto As Date?,
                                       ByVal valQtaConsegnata As Single,
                                       ByVal valQtaDaConsegnare As Single,
                                       ByVal intIDCentroDiCosto As Integer,
                                       ByVal bitReso As Boolean,
                                       ByVal valNUmColli As Single,
                                       ByVal valImportoProvvFissaArt As Decimal,
                                       ByVal valImportoCompenso As Decimal,
                                       ByVal bitCompensoServizioSaldato As Boolean,
                                       ByVal bitInVisione As Boolean,
                                       ByVal valTotImponibileRicavo As Decimal,
                                       ByVal sconto4 As Single,
                                       ByVal sconto5 As Single,
                                       ByVal intIDAnagrafica As Integer,
                                       ByVal strMarca As String,
                                       ByVal strSottoCategoria As String,
                                       ByVal intIDDicIntento As Integer,
                                       ByVal strNumProtocollo As String,
                                       ByVal _DataRicevuta As Date?,
                                       ByVal intIDBuono As Integer,
                                       ByVal intCodProduzione As Integer,
                                       ByVal intIDOrigineDDT As Integer, ByVal intIDOrigineOrdine As Integer, ByVal _idRiga As Integer, ByVal _nPos As Integer, ByVal intIDFormato As Integer)


        ' The three nullable dates are converted once, up front, by
        ' Mod_SqlDataHelper.DbDateOrNull. They are bound to Scadenza, DataProduzioneLotto and
        ' DataRicevuta.
        Dim _DataScadenzaLott = Mod_SqlDataHelper.DbDateOrNull(_DataScadenzaLotto)
        Dim _DataProdLott = Mod_SqlDataHelper.DbDateOrNull(_DataProdLotto)
        Dim _DataRicev = Mod_SqlDataHelper.DbDateOrNull(_DataRicevuta)
        Dim strIdRiga As String
        Dim strParamRiga As String
        Dim strSETIDENTITY_INSERT_on As String
        Dim strSETIDENTITY_INSERT_off As String
        ' When _idRiga is 0 these four strings stay Nothing. VB concatenation treats Nothing as
        ' "", so the statement becomes a plain INSERT with no IDRiga column and no
        ' IDENTITY_INSERT.
        If Not _idRiga = 0 Then
            strIdRiga = "[IDRiga],"
            strParamRiga = "@IDRiga,"
            ' SQL Server accepts an explicit value in an identity column only while
            ' IDENTITY_INSERT is ON. It is switched OFF at the end of the same batch so that later
            ' inserts in the session get generated IDs again.
            strSETIDENTITY_INSERT_on = " SET IDENTITY_INSERT [TabDocumenti_Dettaglio] ON "
            strSETIDENTITY_INSERT_off = " SET IDENTITY_INSERT [TabDocumenti_Dettaglio] OFF "
        End If

        ' With _idRiga = 57 the batch reads " SET IDENTITY_INSERT [TabDocumenti_Dettaglio] ON
        ' INSERT INTO TabDocumenti_Dettaglio ([IDRiga], [nPos], ...) VALUES (@IDRiga, @nPos, ...)
        ' SET IDENTITY_INSERT [TabDocumenti_Dettaglio] OFF ".
        Dim strSql As String =
            strSETIDENTITY_INSERT_on &
             "INSERT INTO TabDocumenti_Dettaglio (" & strIdRiga &
            " [nPos], " &
           "[IDDocumento],[IDTipoDocumento], [NumeroDocumento], [CodiceArticolo], [Descrizione], [Categoria], [UnitàMisura], [AliquotaIVA], [Quantità]," &
           "[QtaConsegnata],[QtaDaConsegnare], [Listino] ,[PrezzoUnitario], [EcoContributo], [Sconto1], [Sconto2], [Sconto3]," &
           " [Sconto4], [Sconto5], [TotaleImposta], [TotaleImponibile], [IDarticolo] ,[IDCodiceIva], [AnnoDocumento], [IDCategorie] ," &
           "[percRicarico], [PrezzoAcquisto], [Provvigione], [CalcRitAcconto], [IDMagazzino], [IDTipoConto], [IDDocIncluso], [IDTipoDocIncluso], [Scarica], [Carica] ,[SerialeLotto], [Scadenza], [IDTipologiaArticolo], [NumReparto],[IDTaglia],[Taglia],[IDColore],[Colore],[IdFornitoreRiferimento], [NomeFornitoreRiferimento],[DataProduzioneLotto], [IDCentroDicosto],[Reso], [NumColli], [ImportoProvvFissaArt], [ImportoCompenso], [CompensoServizioSaldato], [InVisione], [OperazioneArtInVisione], [TotImponibileRicavo], [IDAnagrafica], [Marca], [SottoCategoria],[IDDicIntento],[NumProtocollo],[DataRicevuta],[IDBuono],[CodProduzione], [IDOrigineDDT], [IDOrigineOrdine],[IDFormato]) " &
           " VALUES " &
           "(" & strParamRiga &
           " @nPos, " &
           "@IDDocumento, " &
           "@IDTipoDocumento, " &
           "@NumeroDocumento, @CodiceArticolo, @Descrizione, @Categoria, @UnitàMisura, @AliquotaIVA, @Quantità," &
           " @QtaConsegnata, @QtaDaConsegnare, @Listino, @PrezzoUnitario, @EcoContributo, @Sconto1, @Sconto2, @Sconto3," &
           " @Sconto4, @Sconto5, @TotaleImposta, @TotaleImponibile, @IDarticolo, @IDCodiceIva, @AnnoDocumento, @IDCategorie," &
           " @percRicarico, @PrezzoAcquisto, @Provvigione, @CalcRitAcconto, @IDMagazzino, @IDTipoConto, @IDDocIncluso, @IDTipoDocIncluso," &
           " @Scarica, @Carica, @SerialeLotto, @Scadenza, @IDTipologiaArticolo, @NumReparto, @IDTaglia, @Taglia, @IDColore, @Colore, @IdFornitoreRiferimento," &
           " @NomeFornitoreRiferimento, @DataProduzioneLotto, @IDCentroDicosto, @Reso, @NumColli, @ImportoProvvFissaArt, @ImportoCompenso, @CompensoServizioSaldato," &
           " @InVisione, @OperazioneArtInVisione, @TotImponibileRicavo, @IDAnagrafica, @Marca, @SottoCategoria, @IDDicIntento, @NumProtocollo, @DataRicevuta, @IDBuono, @CodProduzione, @IDOrigineDDT, @IDOrigineOrdine, @IDFormato)" & strSETIDENTITY_INSERT_off


        ' Keys must match the placeholders exactly, including accented names such as @UnitàMisura
        ' and @Quantità. Dictionary.Add throws on a repeated key, so each placeholder may be added
        ' only once.
        Dim param = New Dictionary(Of String, Object)() From {
                {"@nPos", _nPos}
        }

        param.Add("@IDOrigineDDT", If(intIDOrigineDDT = 0, 0, intIDOrigineDDT))
        param.Add("@IDOrigineOrdine", If(intIDOrigineOrdine = 0, 0, intIDOrigineOrdine))
        param.Add("@IDDicIntento", If(intIDDicIntento = 0, 0, intIDDicIntento))
        param.Add("@CodProduzione", If(intCodProduzione = 0, 0, intCodProduzione))
        ' Optional texts are stored as "" rather than NULL when they are null or empty. This
        ' covers protocol number, brand, subcategory, article code, category, unit, size, colour
        ' and supplier name.
        param.Add("@NumProtocollo", If(String.IsNullOrEmpty(strNumProtocollo), "", strNumProtocollo))
        param.Add("@IDBuono", If(intIDBuono = 0, 0, intIDBuono))
        param.Add("@DataRicevuta", _DataRicev)
        param.Add("@IDAnagrafica", intIDAnagrafica)
        param.Add("@IDDocumento", intIDDoc)
        param.Add("@IDTipoDocumento", intIDTipoDoc)
        param.Add("@Marca", If(String.IsNullOrEmpty(strMarca), "", strMarca))
        param.Add("@SottoCategoria", If(String.IsNullOrEmpty(strSottoCategoria), "", strSottoCategoria))
        param.Add("@NumeroDocumento", strNumeroDoc)
        param.Add("@CodiceArticolo", If(String.IsNullOrEmpty(strCodArt), "", strCodArt))
        param.Add("@Descrizione", strDescrizione)
        param.Add("@Categoria", If(String.IsNullOrEmpty(strCategoria), "", strCategoria))
        param.Add("@UnitàMisura", If(String.IsNullOrEmpty(strUM), "", strUM))
        param.Add("@AliquotaIVA", valAliqIva)
        param.Add("@Quantità", valQta)
        ' Comparing a Single with Nothing compares it with 0. So 0 colli is stored as NULL, while
        ' 2.5 is stored as 2.5.
        param.Add("@NumColli", If(Not valNUmColli = Nothing, valNUmColli, DBNull.Value))
        param.Add("@QtaConsegnata", valQtaConsegnata)
        param.Add("@QtaDaConsegnare", valQtaDaConsegnare)
        param.Add("@Listino", If(intIDListino = 0, 0, intIDListino))
        param.Add("@PrezzoUnitario", valprezzoUnit)
        param.Add("@EcoContributo", If(valEcoContributo = 0, 0D, valEcoContributo))
        param.Add("@Sconto1", sconto1)
        param.Add("@Sconto2", sconto2)
        param.Add("@Sconto3", sconto3)
        param.Add("@Sconto4", sconto4)
        param.Add("@Sconto5", sconto5)
        param.Add("@TotaleImposta", valTotImpostaRiga)
        param.Add("@TotaleImponibile", valTotImponibileRiga)
        param.Add("@IDarticolo", intIDArticolo)
        param.Add("@IDCodiceIva", intIDCodIva)
        param.Add("@AnnoDocumento", intIDAnnoDoc)
        param.Add("@IDCategorie", intIDCateg)
        param.Add("@percRicarico", If(percentRic = 0, 0, percentRic))
        param.Add("@PrezzoAcquisto", If(valPrzAcquisto = 0, 0D, valPrzAcquisto))
        param.Add("@Provvigione", If(percProvvArticolo = 0, 0, percProvvArticolo))
        param.Add("@ImportoProvvFissaArt", If(valImportoProvvFissaArt = 0, 0D, valImportoProvvFissaArt))
        ' Only True is written here; False is stored as NULL, so readers of CalcRitAcconto must
        ' treat NULL as not set.
        param.Add("@CalcRitAcconto", If(bitCalcRitAcconto = False, DBNull.Value, bitCalcRitAcconto))
        param.Add("@IDMagazzino", If(intIDMag = 0, 0, intIDMag))
        param.Add("@IDTipoConto", intIDTipoConto)
        param.Add("@IDDocIncluso", intIDDocIncluso)
        param.Add("@IDTipoDocIncluso", intIDTipoDocIncluso)
        param.Add("@Scarica", If(bitScarica = Nothing, False, If(bitScarica = False, False, bitScarica)))
        param.Add("@Carica", If(bitCarica = Nothing, False, If(bitCarica = False, False, bitCarica)))
        ' Unlike the other optional texts, an empty serial or lot is stored as NULL rather than
        ' "".
        param.Add("@SerialeLotto", If(Not String.IsNullOrEmpty(strSerialeLotto), strSerialeLotto, DBNull.Value))
        param.Add("@Scadenza", _DataScadenzaLott)
        param.Add("@IDTipologiaArticolo", intIDTipologiaArt)
        param.Add("@NumReparto", intNumReparto)
        param.Add("@IDTaglia", intIDTaglia)
        param.Add("@IDColore", intIDColore)
        param.Add("@Taglia", If(String.IsNullOrEmpty(strTaglia), "", strTaglia))
        param.Add("@Colore", If(String.IsNullOrEmpty(strColore), "", strColore))
        param.Add("@DataProduzioneLotto", _DataProdLott)
        param.Add("@NomeFornitoreRiferimento", If(String.IsNullOrEmpty(ValstrFornRif), "", ValstrFornRif))
        param.Add("@IdFornitoreRiferimento", ValintIDFornRif)
        param.Add("@IDCentroDicosto", intIDCentroDiCosto)
        param.Add("@Reso", If(bitReso = Nothing, False, If(bitReso = False, False, bitReso)))
        param.Add("@IDFormato", intIDFormato)
        param.Add("@ImportoCompenso", valImportoCompenso)
        param.Add("@CompensoServizioSaldato", bitCompensoServizioSaldato)
        param.Add("@InVisione", If(bitInVisione = Nothing, False, If(bitInVisione = False, False, bitInVisione)))
        param.Add("@TotImponibileRicavo", If(valTotImponibileRicavo = 0, 0D, valTotImponibileRicavo))
        ' A line saved as InVisione gets the marker "NonFatturato". The follow-up updates below
        ' later replace this marker on type-1 lines with "Reso" or "Fatturato".
        param.Add("@OperazioneArtInVisione", If(bitInVisione, "NonFatturato", ""))

        ' IDRiga is added only when _idRiga is nonzero, which keeps it in step with the @IDRiga
        ' placeholder that exists only in that case.
        If Not _idRiga = 0 Then param.Add("@IDRiga", _idRiga)

        Try
            cl._ExecuteNonQueryParam(strSql, param, "")
        Catch ex As Exception
            ' The error is logged and shown, then rethrown. The caller learns the line was not
            ' saved, and the supplier and serial updates below are skipped.
            Call LogErrore(ex)
            MessageBox.Show("Errore in: SQL_RegistraDettagliDoc " & vbCrLf & ex.Message)
            Throw
        End Try

        ' The supplier call runs only for loading lines (bitCarica). It is skipped when the
        ' article typology is 5 or the document type is 16. And evaluates both tests, with no
        ' short-circuit.
        If intIDTipologiaArt <> 5 And intIDTipoDoc <> 16 Then
            If bitCarica Then
                SQL_AggiornaUltimoFornitoreInTabArticoli(intIDArticolo, ValintIDFornRif, ValstrFornRif)
            End If
        End If
        'aggiorno quelli con lotto/seriale uguale a quelli in questo documento
        If intIDTipoDoc = 16 Or intIDTipoDoc = 2 Then
            ' Document type 16 marks the earlier lines as "Reso"; type 2 marks them as
            ' "Fatturato".
            Dim strOperazInVisione = If(intIDTipoDoc = 16, "Reso", "Fatturato")
            ' Without a serial or lot there is nothing to match on, so no rows are updated.
            If Not VerificaLunghezzaNulla.Len2(strSerialeLotto) = 0 Then
                ' The serial is pasted into a SQL string literal, so each single quote is doubled
                ' to keep it inside the literal: AB'1 becomes AB''1.
                Dim strSerialeLottoSql As String = strSerialeLotto.Replace("'", "''")
                ' Only rows that are still InVisione on document type 1 change, in both the
                ' movement table and the detail table. The line just inserted has type 16 or 2, so
                ' its own values stay as written. These updates sit outside the Try, so their
                ' errors go straight to the caller.
                cl.UpdateQuery("UPDATE MovimentazioneArticoli SET [InVisione] = 'False', [OperazioneArtInVisione] = '" & strOperazInVisione & "' WHERE SerialeLotto ='" & strSerialeLottoSql & "' AND InVisione = 'True' AND IDTipoDoc = '1'", Nothing)
                cl.UpdateQuery("UPDATE TabDocumenti_Dettaglio SET [InVisione] = 'False', [OperazioneArtInVisione] = '" & strOperazInVisione & "' WHERE SerialeLotto ='" & strSerialeLottoSql & "' AND InVisione = 'True' AND IDTipoDocumento = '1'", Nothing)
            End If
        End If

    End Sub

#End Region


End Module
