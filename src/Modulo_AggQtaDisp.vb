Module Modulo_AggQtaDisp

    ''' <summary>
    ''' Writes one row to MovimentazioneArticoli for a load or unload of an article. It derives the
    ''' line totals from price and quantity and takes the company from the global current-company
    ''' value. For a load it first refreshes the article's last supplier.
    ''' </summary>
    Public Sub SQL_InserisciMovimentiInMagazzino(ByVal dteDataOperazione As Date, ByVal intIDCateg As Integer,
                                                 ByVal strCategoria As String, ByVal intIDArt As Integer, ByVal strCodArt As String,
                                                 ByVal strDescr As String, ByVal intIDAnagrafica As Integer, ByVal ragSoc_Nominativo As String,
                                                 ByVal qtaCarico As Single, ByVal qtaScarico As Single, ByVal przUnitario As Decimal,
                                                 ByVal strCausale As String, ByVal intAnnoDOc As Integer, ByVal percentRic As Single,
                                                 ByVal intIDListino As Integer, ByVal intIDDOc As Integer, ByVal intIDTipoDoc As Integer,
                                                 ByVal intIDDettDoc As Integer, ByVal intIDMag As Integer, ByVal intID_Utente As Integer,
                                                 ByVal intIDCodIva As Integer, ByVal Aliq_IVA As Decimal, ByVal intIDTipoCOnto As Integer,
                                                 ByVal strTipoMovimento As String, ByVal NumSerialeLotto As String, ByVal _DataScadLotto As Date?,
                                                 ByVal IntIDTipologiaArt As Integer, ByVal sconto1 As Single, ByVal sconto2 As Single,
                                                 ByVal sconto3 As Single, ByVal valEcoContributo As Decimal, ByVal _DataFattFornitore As Date?,
                                                 ByVal strNumFattFornitore As String, ByVal valQtaInArrivo As Single, ByVal strMagazzino As String,
                                                 ByVal intIDTipoContatto As Integer, ByVal strTipologiaConto As String, ByVal intIDAArtAssemblato As Integer,
                                                 ByVal intIDTaglia As Integer, ByVal intIDColore As Integer, ByVal strTaglia As String,
                                                 ByVal strColore As String, ByVal intIDFornRiferimento As Integer, ByVal NomeFornRiferimento As String,
                                                 ByVal _DataProdLotto As Date?, ByVal bitReso As Boolean, ByVal strNote As String, ByVal intIDFormato As Integer)

        ' The three optional dates are converted by the shared helper once, before any branching,
        ' so the results can go straight into the parameter dictionary for Scadenza,
        ' DataFattFornitore and DataProduzioneLotto.
        Dim objDataScadLotto As Object = Mod_SqlDataHelper.DbDateOrNull(_DataScadLotto)
        Dim objDataFattFornitore As Object = Mod_SqlDataHelper.DbDateOrNull(_DataFattFornitore)
        Dim objDataProdLotto As Object = Mod_SqlDataHelper.DbDateOrNull(_DataProdLotto)
        ' Both totals start at zero and stay zero when strTipoMovimento matches neither "CARICO"
        ' nor "SCARICO"; the row is still inserted with those zero amounts.
        Dim ImportoTot As Decimal
        Dim ImportoTotIva As Decimal
        If strTipoMovimento = "CARICO" Then
            ' For a load the total uses only the loaded quantity, for example 12.50 × 4 = 50.00;
            ' sconto1 to sconto3 and the eco contribution are stored in their own columns and do
            ' not change this figure.
            ImportoTot = przUnitario * CDec(qtaCarico)
            ' The value stored as ImportoTotIvato comes from CalcoloIVA applied to the whole line
            ' total with the movement's VAT code, not from multiplying PrzUnitarioIvato by the
            ' quantity.
            ImportoTotIva = Modulo_IvaPredefinita.CalcoloIVA(ImportoTot, intIDCodIva)
            ' Quantity adjustments keep the article's recorded last supplier, while every other
            ' load overwrites it with this contact. That update runs before the insert, so it
            ' stays in place even if the insert below fails.
            If strCausale <> "Rettifica quantità" Then
                Mod_FunzioniSQL.SQL_AggiornaUltimoFornitoreInTabArticoli(intIDArt, intIDAnagrafica, ragSoc_Nominativo)
            End If
        ElseIf strTipoMovimento = "SCARICO" Then
            ' An unload prices the unloaded quantity the same way, e.g. 12.50 × 2 = 25.00, and
            ' never touches the article's supplier data.
            ImportoTot = przUnitario * CDec(qtaScarico)
            ImportoTotIva = Modulo_IvaPredefinita.CalcoloIVA(ImportoTot, intIDCodIva)
        End If

        ' Every column in this list pairs by position with a placeholder in VALUES, and every
        ' placeholder needs a matching key in dctSQLi; adding a column means extending all three
        ' together.
        Dim strSQLi As String =
            "INSERT INTO MovimentazioneArticoli ([DataOperazione], [IDcategorie], [categoria], [IDArticolo], [CodiceArticolo], [Descrizione], [IDAnagrafica]," &
            "[RagSociale_DescNominativo], [Caricato], [Scaricato], [PrezzoUnitario], [IDRegistro], [Causale], [AnnoDocumento], [percRicarico], [IDListino], [IDDocumento], [IDTipoDoc], [IDMagazzino], [IDArtAssemblato], [IDUtente], [IDAliqIva], [AliqIva], [IDAzienda], [TipoContatto], [QtaInArrivo], [PrzUnitarioIvato], [ImportoTotale], [ImportoTotIvato], [EcoContributo], [Sconto1], [Sconto2], [Sconto3], [IDDettDoc], [Magazzino], [IDTipoConto], [TipologiaConto], [TipoMovimento], [SerialeLotto], [Scadenza], [IDTipologiaArticolo], [DataFattFornitore], [NumFattFornitore]," &
            "[IDTaglia]," &
            "[Taglia]," &
            "[IDColore]," &
            "[Colore]," &
            "[IdFornitoreRiferimento]," &
            "[NomeFornitoreRiferimento]," &
            "[DataProduzioneLotto], " &
            "[Reso], [Note]," &
            "[IDFormato], [colBACK]) " &
            "VALUES (@DataOperazione, @IDcategorie, @categoria, @IDArticolo, @CodiceArticolo, @Descrizione, @IDAnagrafica, @RagSociale_DescNominativo, @Caricato, @Scaricato, @PrezzoUnitario, @IDRegistro, @Causale, @AnnoDocumento, @percRicarico, @IDListino, @IDDocumento, @IDTipoDoc, @IDMagazzino, @IDArtAssemblato, @IDUtente, @IDAliqIva, @AliqIva, @IDAzienda ,@TipoContatto, @QtaInArrivo, @PrzUnitarioIvato, @ImportoTotale, @ImportoTotIvato, @EcoContributo, @Sconto1, @Sconto2, @Sconto3, @IDDettDoc, @Magazzino, @IDTipoConto, @TipologiaConto, @TipoMovimento, @SerialeLotto, @Scadenza, @IDTipologiaArticolo, @DataFattFornitore, @NumFattFornitore," &
            "@IDTaglia," &
            "@Taglia," &
            "@IDColore," &
            "@Colore," &
            "@IdFornitoreRiferimento," &
            "@NomeFornitoreRiferimento," &
            "@DataProduzioneLotto, @Reso, @Note, @IDFormato, @colBACK) "

        Dim dctSQLi As New Dictionary(Of String, Object) From {
            {"@DataOperazione", dteDataOperazione},
            {"@IDcategorie", intIDCateg}
        }

        ' Null text arguments are stored as empty strings so these text columns receive a value
        ' instead of NULL.
        dctSQLi.Add("@categoria", If(strCategoria, ""))
        dctSQLi.Add("@IDArticolo", intIDArt)
        dctSQLi.Add("@CodiceArticolo", If(strCodArt, ""))
        dctSQLi.Add("@Descrizione", If(strDescr, ""))
        dctSQLi.Add("@IDAnagrafica", intIDAnagrafica)
        dctSQLi.Add("@RagSociale_DescNominativo", If(ragSoc_Nominativo, ""))
        dctSQLi.Add("@Caricato", qtaCarico)
        dctSQLi.Add("@Scaricato", qtaScarico)
        dctSQLi.Add("@PrezzoUnitario", przUnitario)
        ' IDRegistro is always written as 0 by this routine.
        dctSQLi.Add("@IDRegistro", 0)
        dctSQLi.Add("@Causale", If(strCausale, ""))
        dctSQLi.Add("@AnnoDocumento", intAnnoDOc)
        dctSQLi.Add("@percRicarico", percentRic)
        dctSQLi.Add("@IDListino", intIDListino)
        dctSQLi.Add("@IDDocumento", intIDDOc)
        dctSQLi.Add("@IDTipoDoc", intIDTipoDoc)
        dctSQLi.Add("@IDMagazzino", intIDMag)
        dctSQLi.Add("@IDArtAssemblato", intIDAArtAssemblato)
        dctSQLi.Add("@IDUtente", intID_Utente)
        dctSQLi.Add("@IDAliqIva", intIDCodIva)
        dctSQLi.Add("@AliqIva", Aliq_IVA)
        ' The company comes from the global current company rather than from a parameter, so a
        ' movement is always written for whichever company is active when this runs.
        dctSQLi.Add("@IDAzienda", VariabiliGlobali.intIDAziendaCorrente)
        dctSQLi.Add("@TipoContatto", intIDTipoContatto)
        dctSQLi.Add("@QtaInArrivo", valQtaInArrivo)
        ' PrzUnitarioIvato is computed here from the unit price and VAT code regardless of
        ' movement type, so it is filled even when the totals above stayed at zero.
        dctSQLi.Add("@PrzUnitarioIvato", Modulo_IvaPredefinita.CalcoloIVA(przUnitario, intIDCodIva))
        dctSQLi.Add("@ImportoTotale", ImportoTot)
        dctSQLi.Add("@ImportoTotIvato", ImportoTotIva)
        dctSQLi.Add("@EcoContributo", valEcoContributo)
        dctSQLi.Add("@Sconto1", sconto1)
        dctSQLi.Add("@Sconto2", sconto2)
        dctSQLi.Add("@Sconto3", sconto3)
        dctSQLi.Add("@IDDettDoc", intIDDettDoc)
        dctSQLi.Add("@Magazzino", If(strMagazzino, ""))
        dctSQLi.Add("@IDTipoConto", intIDTipoCOnto)
        dctSQLi.Add("@TipologiaConto", If(strTipologiaConto, ""))
        dctSQLi.Add("@TipoMovimento", If(strTipoMovimento, ""))
        ' Unlike the other text fields, a null lot serial is passed as DBNull, so the column stays
        ' NULL rather than empty; the supplier invoice number below is treated the same way.
        dctSQLi.Add("@SerialeLotto", If(NumSerialeLotto, DBNull.Value))
        dctSQLi.Add("@Scadenza", objDataScadLotto)
        dctSQLi.Add("@IDTipologiaArticolo", IntIDTipologiaArt)
        dctSQLi.Add("@DataFattFornitore", objDataFattFornitore)
        dctSQLi.Add("@NumFattFornitore", If(strNumFattFornitore, DBNull.Value))
        dctSQLi.Add("@IDTaglia", intIDTaglia)
        dctSQLi.Add("@Taglia", If(strTaglia, "").ToString)
        dctSQLi.Add("@IDColore", intIDColore)
        dctSQLi.Add("@Colore", If(strColore, "").ToString)
        dctSQLi.Add("@IdFornitoreRiferimento", intIDFornRiferimento)
        dctSQLi.Add("@NomeFornitoreRiferimento", If(NomeFornRiferimento, ""))
        dctSQLi.Add("@DataProduzioneLotto", objDataProdLotto)
        dctSQLi.Add("@Reso", bitReso)
        dctSQLi.Add("@Note", If(strNote, ""))
        dctSQLi.Add("@IDFormato", intIDFormato)
        ' colBACK is always inserted as False.
        dctSQLi.Add("@colBACK", False)

        ' A failed insert is reported only through a message box and the exception is swallowed,
        ' so callers continue as if the movement had been recorded.
        Try
            cl._ExecuteNonQueryParam(strSQLi, dctSQLi, "")
        Catch ex As Exception
            MessageBox.Show($"Errore nella Sub SQL_InserisciMovimentiInMagazzino: {ex.Message}", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


End Module
