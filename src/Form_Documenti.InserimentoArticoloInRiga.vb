Imports System.Data.SqlClient

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Names of ARTICOLI columns that are appended to the SELECT list on every call, so each must
    ''' name an existing column or ExecuteReader throws and the catch shows the error with the query
    ''' text; their values are read back only when the chkInsValoriInCella option is on.
    ''' </summary>
    Private strCodHD As String
    Dim Col_seleziona As String
    Dim Col_InsQtà As String
    Dim Col_InsPrzImp As String
    Dim Col_InsPrzIvato As String

    ''' <summary>
    ''' Like the three names above, these three are added to the article query every time; their
    ''' values replace discounts 1 to 3 only under the same option, and only when non-zero.
    ''' </summary>
    Dim Col_InsSc1 As String
    Dim Col_InsSc2 As String
    Dim Col_InsSc3 As String


    Public numRIgaDaMdificare As Integer
    Public DocFattElettronica As Integer
    Public InserisciOk As Integer
    Public _ChooseAggRate As String
    Public _SalvaDocConPrzIvati As Boolean

    Dim ncol_przAcquistoIvato As Integer

    Dim ncol_Giacenza As Integer
    Dim ncol_ProvvigioneFissa As Integer

    ''' <summary>
    ''' Fills one grid row for an article. It reads the ARTICOLI record, works out the account, VAT,
    ''' prices and discounts, picks a new or existing row, writes the display and ID cells, and
    ''' chooses the warehouse. It then applies any per-article overrides, computes stock on hand,
    ''' may open the minimum-measure dialog, and finally recalculates and selects the row.
    ''' QtaInsArticolo and intIDMagazzino are local copies that the method may replace. Any
    ''' exception is shown in a message box and swallowed.
    ''' </summary>
    Public Sub InserisciArticoloInRiga(ByVal QtaInsArticolo As Single,
                                       ByVal intIDMagazzino As Integer,
                                       ByVal intIDArt As Integer,
                                       ByVal strSerialeLotto As String,
                                       ByVal dataScadLotto As DateTime?,
                                       ByVal intIDTaglia As Integer,
                                       ByVal intIDColore As Integer,
                                       ByVal strColore As String,
                                       ByVal strTaglia As String,
                                       ByVal ValintIDFornRif As Integer,
                                       ByVal ValstrFornRif As String,
                                       ByVal dataProdLotto As DateTime?,
                                       ByVal intCodProduzione As Integer)


        ' Declared outside the Try so the error message can show it. It only ever holds the main
        ' article query, not the later lookups.
        Dim strSql As String = ""

        Try

            ' Neither Mpercentage nor ValprovvigioneFissa is reassigned in this method, so the
            ' Provv and fixed-commission cells always receive 0 from here.
            Dim Mpercentage As Decimal = 0
            Dim NumRigaInseritaNellaGriglia As Integer = 0
            Dim Mcategoria As Integer = 0
            Dim MIDCodIva As Integer = 0
            Dim MidTipoconto As Integer = 0
            Dim MIDTipologiaArt As Integer = 0

            Dim MIDMagazzinoAssociato As Integer = 0 ' Id magazzino associato all'articolo
            Dim MIDSottoCategoria As Integer = 0 ' Associamo la sottocategoria all'articolo 
            Dim MCodArticolo As String = ""
            Dim MCategoria_str As String = ""
            Dim MSottoCategoria_str As String = ""

            Dim MMarca_str As String = ""

            Dim MDescriz As String = ""
            Dim MUm_str As String = ""
            Dim prezzoAcquisto_deciNoIva As Decimal = 0 ' Prezzo di acquisto senz'iva
            Dim prezzoAcquisto_InclIva As Decimal = 0 'Prezzo di acquisto con iva
            Dim strTmp As String

            Dim percentRic As Decimal = 0

            Dim prz_vndita_uni_IVA_escl_Lis As Decimal = 0
            Dim prz_vndita_uni_IVA_incl_Lis As Decimal = 0

            Dim Msc1_A As Decimal = 0
            Dim Msc2_A As Decimal = 0
            Dim Msc3_A As Decimal = 0
            Dim Msc4_A As Decimal = 0
            Dim Msc5_A As Decimal = 0
            Dim ValprovvigioneFissa As Decimal = 0

            ' Minimum billable measure from MisuraMinimFatt; it is passed only to the insMisureArt
            ' dialog.
            Dim miniMisura As Single = 0.0

            Dim MiDCentroACosto As Integer = 0

            ' A price list combo with no selection gives SelectedValue Nothing, which
            ' Convert.ToInt32 turns into 0; that later shows as "Nessun Listino" in the price list
            ' cell.
            Dim Mlistino As Integer = Convert.ToInt32(cmbListino.SelectedValue)

            ' A cost centre of 0 makes the cost-centre cell show the generic "Centri di Costo
            ' (Apri...)" label instead of a description.
            MiDCentroACosto = Convert.ToInt32(cmbCentriDiCosto.SelectedValue)
            Dim ValNumDoc As String = ""
            ' The document number shown in every row is the three trimmed parts joined with no
            ' separator, for example "12", "A" and "" give "12A".
            ValNumDoc = Trim(txtNumDoc.Text) + Trim(txtNumerazAnno.Text) + Trim(cmbNr2.Text)

            Me.intIDCliente = Convert.ToInt32(Me.txtIDAnagrafica.Text)

            DataDocumento = Me.DataDoc.Value.Date

            intAnnoDocumento = DataDocumento.Year

            ' The article ID is an Integer, so only a number is concatenated. When no ARTICOLI row
            ' matches, the read loop below never runs and the grid is left as it was.
            strSql = "SELECT IDTipologiaArticolo, " _
                   & "CodiceArticolo, " _
                   & "Descrizione, " _
                   & "QtàRiordino, " _
                   & "UM, " _
                   & "IDcategorie, " _
                   & "Marca, " _
                   & "IDSottocategoria, " _
                   & "Provvigione, " _
                   & "IDContoAcquisti, " _
                   & "IDContoVendita, " _
                   & "IDAnagraficaFornitore, " _
                   & "UltimoFornitore, " _
                   & "PrezzoFornitore, " _
                   & "PrezzoFornitoreIvato, " _
                   & "IDMagazzinoAssociato, " _
                   & "Sc1Art, " _
                   & "Sc2Art, " _
                   & "Sc3Art, " _
                   & "SoggDetrFiscale, " _
                   & "PercDetrFiscale, " _
                   & "CalcPrzFInaleXMisuraMinFatt, " _
                   & "MisuraMinimFatt, " _
                   & Col_InsQtà & ", " _
                   & Col_InsPrzImp & ", " _
                   & Col_InsPrzIvato & ", " _
                   & Col_InsSc1 & ", " _
                   & Col_InsSc2 & ", " _
                   & Col_InsSc3 _
                   & " FROM ARTICOLI WHERE IDArticolo = " & intIDArt


            ' The reader is opened with CloseConnection, so disposing it at the end of the Using
            ' block also closes its connection. Every extra lookup inside the loop runs while this
            ' reader is still open.
            Using cmd = VariabiliGlobali.cl._command_for_SqlDataReader(strSql, Nothing, Nothing, 0)


                Using myReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                    ' One grid row is written for each row the reader returns; the whole fill,
                    ' including the dialog and the recalculation, happens inside this loop.
                    Do While myReader.Read


                        ' Only for document type 4 a non-zero QtàRiordino replaces the requested
                        ' quantity, for example a request for 1 with a reorder quantity of 12
                        ' inserts 12. A null or 0 value keeps the request.
                        If Me.intTipoDocumento = eTipoDoc.OrdineAlFornitore Then ' ordine fornitore.....

                            Dim M4QtaRiordino As Single = If(myReader("QtàRiordino") Is DBNull.Value, 0, CSng(myReader("QtàRiordino")))

                            If M4QtaRiordino <> 0 Then
                                QtaInsArticolo = M4QtaRiordino
                            End If

                        End If
                        ' The flag is True only when the column is non-null and true; it opens the
                        ' insMisureArt dialog after the row is filled.
                        Dim calcPrzFinaleXMisuraMinFatt As Boolean = (myReader("CalcPrzFInaleXMisuraMinFatt") IsNot DBNull.Value AndAlso CBool(myReader("CalcPrzFInaleXMisuraMinFatt")))
                        miniMisura = If(myReader("MisuraMinimFatt") Is DBNull.Value, 0, CSng(myReader("MisuraMinimFatt")))

                        ' A non-zero associated warehouse later takes precedence over the
                        ' warehouse passed in, but only for articles with a non-zero ID.
                        MIDMagazzinoAssociato = If(myReader("IDMagazzinoAssociato") Is DBNull.Value, 0, CInt(myReader("IDMagazzinoAssociato")))


                        MIDTipologiaArt = If(myReader("IDTipologiaArticolo") Is DBNull.Value, 0, CInt(myReader("IDTipologiaArticolo"))) 'IDTipologiaArticolo

                        MCodArticolo = Mod_SqlDataHelper.SafeText(myReader("CodiceArticolo")).Trim
                        MDescriz = Mod_SqlDataHelper.SafeText(myReader("Descrizione")).Trim

                        ' SelezionaFormato receives this form, and its resulting Descrizione
                        ' replaces the article description. The format ID is kept for the
                        ' colIDFormato cell.
                        Dim SelFormato As New ClassFormati With {.IDArticolo = intIDArt, .Descrizione = MDescriz}

                        SelFormato.SelezionaFormato(Me)

                        MDescriz = SelFormato.Descrizione
                        Dim MidFormato As Integer = SelFormato.IDFormato

                        MUm_str = Mod_SqlDataHelper.SafeText(myReader("UM")).Trim


                        Mcategoria = If(myReader("IDcategorie") Is DBNull.Value, 0, CInt(myReader("IDcategorie")))

                        ' Only the category name goes to the visible category cell; the numeric ID
                        ' is written separately to nCol_IDCategorie.
                        MCategoria_str = SQL_RicavacategoriaXID(Mcategoria)

                        MIDSottoCategoria = If(myReader("IDSottocategoria") Is DBNull.Value, 0, CInt(myReader("IDSottocategoria")))

                        ' The subcategory lookup is skipped for ID 0, which leaves the subcategory
                        ' cell empty.
                        If MIDSottoCategoria <> 0 Then
                            MSottoCategoria_str = Mod_SqlDataHelper.SafeText(VariabiliGlobali.cl.sqlScalar_str("SELECT SottoCategoria FROM SOTTOCATEGORIE WHERE IDSottoCategoria = " & MIDSottoCategoria))
                        Else
                            MSottoCategoria_str = ""
                        End If

                        MMarca_str = Mod_SqlDataHelper.SafeText(myReader("Marca"))

                        ' VALORIZZO IL CONTO
                        ' ========================
                        If intTipoDocumento = eTipoDoc.OrdineAlFornitore Then
                            ' carico il conto acquisto
                            If myReader("IDContoAcquisti") Is DBNull.Value Then
                                ' For document type 4 the purchase account comes from the article;
                                ' a null or zero article value falls back to IDContoAcq in
                                ' TAB_PARAMETRI, and 0 there shows the generic account label.
                                MidTipoconto = VariabiliGlobali.cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)
                            Else
                                If CInt(myReader("IDContoAcquisti")) = 0 Then
                                    MidTipoconto = VariabiliGlobali.cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)
                                Else
                                    MidTipoconto = CInt(myReader("IDContoAcquisti"))
                                End If
                            End If
                        Else
                            ' carico il conto vendita
                            If myReader("IDContoVendita") Is DBNull.Value Then
                                ' Every other document type uses the sales account in the same
                                ' way, falling back to IDContoVend in TAB_PARAMETRI when the
                                ' article value is null or zero.
                                MidTipoconto = VariabiliGlobali.cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
                            Else
                                If CInt(myReader("IDContoVendita")) = 0 Then
                                    MidTipoconto = VariabiliGlobali.cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
                                Else
                                    MidTipoconto = CInt(myReader("IDContoVendita"))
                                End If
                            End If
                        End If

                        ' CODICE FORNITORE 
                        If myReader("IDAnagraficaFornitore") IsNot DBNull.Value Then
                            Dim intIDFornitore As Integer = CInt(myReader("IDAnagraficaFornitore"))
                        End If


                        ' Purchase prices without and with VAT are copied as they are into the
                        ' purchase price cells; a null becomes 0.
                        prezzoAcquisto_deciNoIva = If(myReader("PrezzoFornitore") Is DBNull.Value, 0, CDec(myReader("PrezzoFornitore")))
                        prezzoAcquisto_InclIva = If(myReader("PrezzoFornitoreIvato") Is DBNull.Value, 0, CDec(myReader("PrezzoFornitoreIvato")))


                        Dim bitUsaIVAPredefinClie As Boolean
                        ' The customer's SelezionataIVA flag picks the VAT source. When it is set,
                        ' the customer's default VAT is used and kept. When it is not set, the VAT
                        ' comes from TabListiniPrezzi for this article and price list and is then
                        ' replaced by the value ValorizzaPrezzi returns.
                        bitUsaIVAPredefinClie = VariabiliGlobali.cl.sqlScalar_bit("SELECT SelezionataIVA FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDCliente)
                        If bitUsaIVAPredefinClie Then

                            MIDCodIva = SQL_IvaPredefinitaCliente(intIDCliente)
                        Else

                            MIDCodIva = VariabiliGlobali.cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDArticolo = " & intIDArt & " AND IDListino = " & Mlistino, Nothing)
                        End If

                        ' Formuliamo subito la percentuale di ricarico, quando il prezzo di acquisto è stato calcolato!!
                        SQL_RicavaAliqIva(MIDCodIva)

                        ' The markup percentage for this article and price list is stored in the
                        ' row as it is; the row calculation uses it later.
                        percentRic = SQL_ricavaPercRic(intIDArt, Mlistino)

                        ' ClassUltimoPrezzo is given the document type, article type, parties,
                        ' VAT, price list and description; the same anagrafica ID from
                        ' txtIDAnagrafica is used for both the customer and the supplier field.
                        Dim UltimoPrz As New ClassUltimoPrezzo
                        UltimoPrz.IntTipoDocumento = Me.intTipoDocumento
                        UltimoPrz.intIDTipologiaArticolo = MIDTipologiaArt
                        UltimoPrz.IntIDCliente = Convert.ToInt32(Me.txtIDAnagrafica.Text)
                        UltimoPrz.IntIDFornitore = Convert.ToInt32(Me.txtIDAnagrafica.Text)
                        UltimoPrz.IntIDArticolo = intIDArt

                        UltimoPrz.BitIVAPredefinita = bitUsaIVAPredefinClie

                        UltimoPrz.IntIDCIva = MIDCodIva

                        UltimoPrz.IntIDListino = Mlistino


                        UltimoPrz.StrDescrizione = MDescriz
                        UltimoPrz.strColore = strColore
                        UltimoPrz.strTaglia = strTaglia


                        ' ValorizzaPrezzi takes the open reader on its current row, so it must run
                        ' inside the loop before the next Read. Its net and gross prices, five
                        ' discounts, description and VAT are copied out just after.
                        UltimoPrz.ValorizzaPrezzi(myReader)
                        prz_vndita_uni_IVA_escl_Lis = UltimoPrz.ValprzUnit
                        prz_vndita_uni_IVA_incl_Lis = UltimoPrz.ValprzUnitIvato
                        Msc1_A = UltimoPrz.Valsconto1
                        Msc2_A = UltimoPrz.Valsconto2
                        Msc3_A = UltimoPrz.Valsconto3
                        Msc4_A = UltimoPrz.Valsconto4
                        Msc5_A = UltimoPrz.Valsconto5
                        ' The description is replaced a third time, after the ARTICOLI value and
                        ' the format selection, by the one from ValorizzaPrezzi, which starts from
                        ' the format description.
                        MDescriz = UltimoPrz.StrDescrizione
                        ' Only without a customer default VAT does the VAT from the price logic
                        ' replace the price-list VAT.
                        If bitUsaIVAPredefinClie = False Then
                            MIDCodIva = UltimoPrz.IntIDCIva
                        End If


                        ' With manual prices each field is handled on its own. For example,
                        ' txtPrezzo with text and a stored manual net price of 10 gives a net
                        ' price of 10, while an empty txtPrezzoIvato gives a gross price of 0. The
                        ' stored decimal fields are used, not the text box contents.
                        If insPrzManuale = True Then

                            If VerificaLunghezzaNulla.Len2(txtPrezzo.Text) = 0 Then
                                prz_vndita_uni_IVA_escl_Lis = 0
                            Else
                                prz_vndita_uni_IVA_escl_Lis = CDec(valPrz4decManuale_textBox)
                            End If

                            If VerificaLunghezzaNulla.Len2(txtPrezzoIvato.Text) = 0 Then
                                prz_vndita_uni_IVA_incl_Lis = 0
                            Else
                                prz_vndita_uni_IVA_incl_Lis = CDec(valPrzManualeIvato)
                            End If

                        End If


                        ' non devo aggiungere la riga ma la modifico nel datagridview!!
                        If bitmodificaInRiga = True Then
                            ' In edit mode the existing row is overwritten in place. Otherwise the
                            ' new row index is the row count before Add, so a grid with 3 rows
                            ' writes to index 3.
                            NumRigaInseritaNellaGriglia = Me.numRIgaDaMdificare
                        Else
                            NumRigaInseritaNellaGriglia = Me.dgDettagli.RowCount
                            Me.dgDettagli.Rows.Add()
                        End If

                        Me.dgDettagli.Item(nCol_IDDocumento, NumRigaInseritaNellaGriglia).Value = intIDDocumento
                        Me.dgDettagli.Item(nCol_NumDoc, NumRigaInseritaNellaGriglia).Value = ValNumDoc
                        Me.dgDettagli.Item(nCol_CodArticolo, NumRigaInseritaNellaGriglia).Value = MCodArticolo
                        Me.dgDettagli.Item(nCol_Descrizione, NumRigaInseritaNellaGriglia).Value = MDescriz
                        Me.dgDettagli.Item(nCol_categoria, NumRigaInseritaNellaGriglia).Value = MCategoria_str
                        ' The subcategory and brand cells are addressed by column name, unlike the
                        ' cells around them.
                        Me.dgDettagli.Item("col_SottoCategoria", NumRigaInseritaNellaGriglia).Value = MSottoCategoria_str
                        '======================================================================================================================================
                        Me.dgDettagli.Item("col_Marca", NumRigaInseritaNellaGriglia).Value = MMarca_str
                        Me.dgDettagli.Item(nCol_UnitàM, NumRigaInseritaNellaGriglia).Value = MUm_str

                        ' The edit icon is enabled for any real article and for an article with ID
                        ' 0 and type 5; an ID of 0 with any other type gets the disabled icon.
                        If intIDArt = 0 AndAlso MIDTipologiaArt = 5 Then
                            Me.dgDettagli.Item("col_ModArticolo", NumRigaInseritaNellaGriglia).Value = My.Resources.edita_InRiga
                        Else
                            If intIDArt = 0 Then
                                Me.dgDettagli.Item("col_ModArticolo", NumRigaInseritaNellaGriglia).Value = My.Resources.edita_InRigaDIsabled
                            Else
                                Me.dgDettagli.Item("col_ModArticolo", NumRigaInseritaNellaGriglia).Value = My.Resources.edita_InRiga
                            End If
                        End If

                        ' quando una riga viene inserita come testo non faccio apparire i dati dell'iva e degli altri pulsanti di operazioni sulla riga
                        If MIDTipologiaArt <> 99 Then

                            ' When neither source gave a VAT code, the article's own IDCodiceIva
                            ' is tried. If that is also 0, the cell asks the user to pick a rate
                            ' instead of showing a description.
                            If MIDCodIva = 0 Then
                                MIDCodIva = VariabiliGlobali.cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)
                            End If

                            If MIDCodIva = 0 Then
                                Me.dgDettagli.Item(nCol_AliquotaIVA, NumRigaInseritaNellaGriglia).Value = "Selezionare Aliquota"
                            Else
                                Me.dgDettagli.Item(nCol_AliquotaIVA, NumRigaInseritaNellaGriglia).Value = SQL_RicavaDescrIva(MIDCodIva).ToString & "  (Apri...)"
                            End If
                            ' Each label cell holds a description followed by "  (Apri...)", or a
                            ' generic label when the ID is 0; the numeric IDs are written to
                            ' separate columns below.
                            If MiDCentroACosto = 0 Then
                                dgDettagli.Item(ncol_CentroDiCosto, NumRigaInseritaNellaGriglia).Value = "Centri di Costo  (Apri...)"
                            Else
                                strTmp = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID = " & MiDCentroACosto))
                                Me.dgDettagli.Item(ncol_CentroDiCosto, NumRigaInseritaNellaGriglia).Value = strTmp & "  (Apri...)"
                            End If
                            If MidTipoconto = 0 Then
                                dgDettagli.Item(ncol_TipoConto, NumRigaInseritaNellaGriglia).Value = "Tipo di Conto  (Apri...)"
                            Else
                                strTmp = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & MidTipoconto))
                                Me.dgDettagli.Item(ncol_TipoConto, NumRigaInseritaNellaGriglia).Value = strTmp & "  (Apri...)"
                            End If
                        Else
                            ' For type 99 rows the VAT, cost-centre and account labels are
                            ' blanked, although their numeric ID cells are still filled below.
                            Me.dgDettagli.Item(nCol_AliquotaIVA, NumRigaInseritaNellaGriglia).Value = ""
                            Me.dgDettagli.Item(ncol_CentroDiCosto, NumRigaInseritaNellaGriglia).Value = ""
                            dgDettagli.Item(ncol_TipoConto, NumRigaInseritaNellaGriglia).Value = ""
                        End If


                        '==========================================================================================================

                        ' *******************************
                        ' uso l'id del magazzino associato all'articolo se c'è 
                        ' ********************************

                        ' deve prevalere sul resto....

                        If intIDArt <> 0 Then
                            ' The warehouse is chosen in this order: the article's associated
                            ' warehouse, then the one passed in, then IDMagazzinoPredef from
                            ' TAB_PARAMETRI, then 1. For example, passing 0 with no associated
                            ' warehouse and a parameter of 0 gives warehouse 1. Articles with ID 0
                            ' skip this and keep the value passed in.
                            If MIDMagazzinoAssociato <> 0 Then
                                intIDMagazzino = MIDMagazzinoAssociato
                            End If

                            If intIDMagazzino = 0 Then
                                Dim MintIDMagazzinoPred As Integer = VariabiliGlobali.cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                                If MintIDMagazzinoPred <> 0 Then
                                    intIDMagazzino = MintIDMagazzinoPred
                                Else
                                    intIDMagazzino = 1
                                End If
                            End If

                            Dim strNomeMagazzinoIntero As String
                            ' The warehouse name is looked up by the resolved ID and shown with
                            ' the "  (Apri...)" suffix.
                            strNomeMagazzinoIntero = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino))

                            Me.dgDettagli.Item(nCol_Magazzino, NumRigaInseritaNellaGriglia).Value = strNomeMagazzinoIntero & "  (Apri...)"

                            ' A price list of 0 shows "Nessun Listino" with no suffix; any other
                            ' list shows its name followed by "  (Apri...)".
                            Me.dgDettagli.Item(ncol_ModListino, NumRigaInseritaNellaGriglia).Value = (If(Mlistino = 0, "Nessun Listino", ModSQL_TabListiniDescrizione.RicavaNomeListino(Mlistino) & "  (Apri...)"))
                            Me.dgDettagli.Item(nCol_StoricoPrz, NumRigaInseritaNellaGriglia).Value = "Storico Prezzi"
                        Else
                            ' Articles with ID 0 get blank price-list, price-history and warehouse
                            ' cells, while colIDMagazzino still receives the value passed in.
                            Me.dgDettagli.Item(ncol_ModListino, NumRigaInseritaNellaGriglia).Value = ""
                            Me.dgDettagli.Item(nCol_StoricoPrz, NumRigaInseritaNellaGriglia).Value = ""
                            Me.dgDettagli.Item(nCol_Magazzino, NumRigaInseritaNellaGriglia).Value = ""
                        End If


                        ' The numeric IDs for price list, cost centre, warehouse and account go
                        ' into their own columns next to the display labels.
                        Me.dgDettagli.Item(nCol_Listino, NumRigaInseritaNellaGriglia).Value = Mlistino


                        Me.dgDettagli.Item(ncol_IDCentroDiCosto, NumRigaInseritaNellaGriglia).Value = MiDCentroACosto

                        Me.dgDettagli.Item("colIDMagazzino", NumRigaInseritaNellaGriglia).Value = intIDMagazzino
                        Me.dgDettagli.Item(nCol_IDTipoConto, NumRigaInseritaNellaGriglia).Value = MidTipoconto


                        ' *******  ESEGUO LA VERIFICA DELLE CELLE *****************
                        ' *******************************************************

                        If Mod_CreaFileConfig._VisStatoCheckBox("chkInsValoriInCella", "selezionaArt") Then
                            ' With the chkInsValoriInCella option on, each non-zero value in the
                            ' configurable ARTICOLI columns overrides the quantity, prices or
                            ' first three discounts. This runs after the manual prices, so it wins
                            ' over them; for example, a discount-1 column holding 5 replaces an
                            ' earlier 10. Zero or null keeps the earlier value.
                            Dim ValQtaDaCella As Decimal = If(myReader(Col_InsQtà) Is DBNull.Value, 0, CDec(myReader(Col_InsQtà)))
                            If ValQtaDaCella <> 0 Then
                                QtaInsArticolo = CSng(ValQtaDaCella)
                            End If
                            ' DETTAGLI PREZZO
                            Dim ValPrz4DecDaCella As Decimal = If(myReader(Col_InsPrzImp) Is DBNull.Value, 0, CDec(myReader(Col_InsPrzImp)))
                            If ValPrz4DecDaCella <> 0 Then
                                prz_vndita_uni_IVA_escl_Lis = ValPrz4DecDaCella
                            End If
                            Dim ValPrzIvaInclDaCella As Decimal = If(myReader(Col_InsPrzIvato) Is DBNull.Value, 0, CDec(myReader(Col_InsPrzIvato)))
                            If ValPrzIvaInclDaCella <> 0 Then
                                prz_vndita_uni_IVA_incl_Lis = ValPrzIvaInclDaCella
                            End If
                            Dim ValSc1DaCella As Decimal = If(myReader(Col_InsSc1) Is DBNull.Value, 0, CDec(myReader(Col_InsSc1)))
                            If ValSc1DaCella <> 0 Then
                                Msc1_A = ValSc1DaCella
                            End If
                            Dim ValSc2DaCella As Decimal = If(myReader(Col_InsSc2) Is DBNull.Value, 0, CDec(myReader(Col_InsSc2)))
                            If ValSc2DaCella <> 0 Then
                                Msc2_A = ValSc2DaCella
                            End If
                            Dim ValSc3DaCella As Decimal = If(myReader(Col_InsSc3) Is DBNull.Value, 0, CDec(myReader(Col_InsSc3)))
                            If ValSc3DaCella <> 0 Then
                                Msc3_A = ValSc3DaCella
                            End If
                        End If

                        ' The final quantity is the one passed in, possibly replaced by
                        ' QtàRiordino for type 4 and then by the per-article column.
                        Me.dgDettagli.Item(nCol_Quantità, NumRigaInseritaNellaGriglia).Value = QtaInsArticolo

                        Me.dgDettagli.Item(nCol_PrzUnit4dec, NumRigaInseritaNellaGriglia).Value = prz_vndita_uni_IVA_escl_Lis
                        ' The net price is written to both the four-decimal column and the
                        ' VAT-excluded column.
                        Me.dgDettagli.Item(nCol_PrzIvaEscl, NumRigaInseritaNellaGriglia).Value = prz_vndita_uni_IVA_escl_Lis ' con iva non sono abilitato la valorizzazione viene effettuata quando scrivo in una riga....
                        Me.dgDettagli.Item(ncol_PrzIvaIncl, NumRigaInseritaNellaGriglia).Value = prz_vndita_uni_IVA_incl_Lis
                        Me.dgDettagli.Item(nCol_Sconto1, NumRigaInseritaNellaGriglia).Value = Msc1_A
                        Me.dgDettagli.Item(nCol_Sconto2, NumRigaInseritaNellaGriglia).Value = Msc2_A
                        Me.dgDettagli.Item(nCol_Sconto3, NumRigaInseritaNellaGriglia).Value = Msc3_A
                        Me.dgDettagli.Item(nCol_Sconto4, NumRigaInseritaNellaGriglia).Value = Msc4_A
                        Me.dgDettagli.Item(nCol_Sconto5, NumRigaInseritaNellaGriglia).Value = Msc5_A
                        Me.dgDettagli.Item(nCol_IDarticolo, NumRigaInseritaNellaGriglia).Value = intIDArt
                        Me.dgDettagli.Item(nCol_IDCodIva, NumRigaInseritaNellaGriglia).Value = MIDCodIva

                        Me.dgDettagli.Item(nCol_Anno, NumRigaInseritaNellaGriglia).Value = intAnnoDocumento

                        Me.dgDettagli.Item(nCol_IDCategorie, NumRigaInseritaNellaGriglia).Value = Mcategoria
                        ' Always 0 here; the existing comment ties the actual commission to
                        ' CalcoliInDettagli.
                        Me.dgDettagli.Item(nCol_Provv, NumRigaInseritaNellaGriglia).Value = Mpercentage ' calcolo nella funzione "CalcoliInDettagli" se _PROVV_IMPOST_IN_TABELLA = TRUE
                        Me.dgDettagli.Item(ncol_ProvvigioneFissa, NumRigaInseritaNellaGriglia).Value = ValprovvigioneFissa
                        Me.dgDettagli.Item(nCol_percentRic, NumRigaInseritaNellaGriglia).Value = percentRic
                        Me.dgDettagli.Item(nCol_prezzoAcquisto, NumRigaInseritaNellaGriglia).Value = prezzoAcquisto_deciNoIva
                        Me.dgDettagli.Item(ncol_przAcquistoIvato, NumRigaInseritaNellaGriglia).Value = prezzoAcquisto_InclIva


                        ' The withholding flag copies the checkbox state at insert time; later
                        ' changes to the checkbox do not touch rows already filled.
                        Me.dgDettagli.Item(nCol_CalcRitAcconto, NumRigaInseritaNellaGriglia).Value = opzRitenutaAcconto.Checked
                        ' Stock movement is False when the option is off or the type is 5, and
                        ' True for other types. For type 3 it is True only when
                        ' ContaNumLottiSeriali finds at least one matching serial or lot for this
                        ' document.
                        If opzMovimentaMagazzino.Checked Then
                            If MIDTipologiaArt = 5 Then
                                ' no servizi
                                Me.dgDettagli.Item(nCol_ScaricaMagazzino, NumRigaInseritaNellaGriglia).Value = False
                            ElseIf MIDTipologiaArt = 3 Then 'abbigliamento....
                                ' se selezionato vooglio contare solo gli articoli selezionati, anche quelli invenduti!!
                                Dim NumeroLotti_in_cella_alfanumerico As Integer = ContaNumLottiSeriali(strSerialeLotto, 3, 0, Mod_SqlDataHelper.DataPerDescrizione(dataScadLotto), intIDDocumento)
                                Me.dgDettagli.Item(nCol_ScaricaMagazzino, NumRigaInseritaNellaGriglia).Value = (NumeroLotti_in_cella_alfanumerico > 0)

                            Else
                                Me.dgDettagli.Item(nCol_ScaricaMagazzino, NumRigaInseritaNellaGriglia).Value = True
                            End If
                        Else
                            Me.dgDettagli.Item(nCol_ScaricaMagazzino, NumRigaInseritaNellaGriglia).Value = False
                        End If
                        ' Stock on hand uses the resolved warehouse together with the size,
                        ' colour, lot, dates and reference supplier passed in.
                        Me.dgDettagli.Item(ncol_Giacenza, NumRigaInseritaNellaGriglia).Value = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArt, intIDMagazzino, MIDTipologiaArt, strTaglia, strColore, strSerialeLotto, dataScadLotto, dataProdLotto, ValintIDFornRif, 0)

                        ' Both formatting calls run before the lot, size and colour values are
                        ' written into the cells.
                        Call FormattaCellaLottiEScadenze(NumRigaInseritaNellaGriglia, MIDTipologiaArt)
                        Call FormattaCellaPrezziEImporti(NumRigaInseritaNellaGriglia)

                        dgDettagli.Item(ncol_SerialeLotto, NumRigaInseritaNellaGriglia).Value = Mod_SqlDataHelper.SafeText(strSerialeLotto)
                        ' The nullable lot dates are turned into cell values through DbDateValue,
                        ' so a missing date is handled there rather than here.
                        dgDettagli.Item(ncol_DataScadLotto, NumRigaInseritaNellaGriglia).Value = Mod_SqlDataHelper.DbDateValue(dataScadLotto)
                        dgDettagli.Item(nCol_DataProdLotto, NumRigaInseritaNellaGriglia).Value = Mod_SqlDataHelper.DbDateValue(dataProdLotto)
                        dgDettagli.Item(ncol_IDTipologiaArt, NumRigaInseritaNellaGriglia).Value = MIDTipologiaArt
                        dgDettagli.Item(ncol_IDTaglia, NumRigaInseritaNellaGriglia).Value = intIDTaglia
                        dgDettagli.Item(ncol_IDColore, NumRigaInseritaNellaGriglia).Value = intIDColore

                        dgDettagli.Item(ncol_Colore, NumRigaInseritaNellaGriglia).Value = Mod_SqlDataHelper.SafeText(strColore)
                        dgDettagli.Item(ncol_Taglia, NumRigaInseritaNellaGriglia).Value = Mod_SqlDataHelper.SafeText(strTaglia)
                        dgDettagli.Item(ncol_IdFornRif, NumRigaInseritaNellaGriglia).Value = ValintIDFornRif
                        dgDettagli.Item(ncol_NomeFornRif, NumRigaInseritaNellaGriglia).Value = Mod_SqlDataHelper.SafeText(ValstrFornRif)

                        dgDettagli.Item("colCodProduzione", NumRigaInseritaNellaGriglia).Value = intCodProduzione
                        dgDettagli.Item("colIDFormato", NumRigaInseritaNellaGriglia).Value = MidFormato

                        ' For articles priced by minimum measure, insMisureArt opens modally with
                        ' this row index, article, VAT, description, minimum measure and list
                        ' prices. ShowDialog blocks, so the recalculation below runs only after
                        ' the dialog closes. For document type 2 its option to copy the dimensions
                        ' into the description starts unticked.
                        If calcPrzFinaleXMisuraMinFatt Then
                            Dim mlist = ModSQL_TabListiniDescrizione.RicavaNomeListino(Mlistino)
                            Using fm As New insMisureArt
                            fm.Owner = Me
                            fm.numRiga = NumRigaInseritaNellaGriglia
                            fm.intIDArt = intIDArt
                            fm.intIDCodIva = MIDCodIva
                            fm.strDescriz = MDescriz
                            fm.valMInFatt = miniMisura
                            fm.valPrzListinoUnit = prz_vndita_uni_IVA_escl_Lis
                            fm.valPrzListinoIvato = prz_vndita_uni_IVA_incl_Lis
                            fm.grpPrzListino.Text = "Prezzo listino: " & mlist

                            If intTipoDocumento = eTipoDoc.Fatture Then
                                fm.chkRiportaDimensInDescrArt.Checked = False
                            End If

                            fm.ShowDialog()
                            End Using
                        End If

                        ' *********
                        ' ***************
                        ' faccio i calcoli!!!!!!!! CalcoliinDettagli 
                        ' ********************************************************++
                        _PROVV_IMPOST_IN_TABELLA = True
                        ' The row is recalculated only after every cell, including any change from
                        ' the dialog, is in place, and then it is selected.
                        Call CalcoliInDettagli(NumRigaInseritaNellaGriglia)

                        Call SelezionaRigaInserita(NumRigaInseritaNellaGriglia)

                        ' VERIFICA SE VOGLIO SCORRERE IL CURSORE SULLA NUOVA RIGA
                        If VariabiliGlobali.CollectionArtInDoc.Count > 0 Then
                            NumRigaInseritaNellaGriglia = NumRigaInseritaNellaGriglia + 1
                        End If
                    Loop
                End Using
            End Using


        Catch ex As Exception
            ' The message includes the main article query. A row already added before the failure
            ' stays in the grid partly filled.
            MessageBox.Show("Errore in InserisciArticoloInRiga:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & strSql, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub



    ''' <summary>
    ''' Updates the existing row intRiga with a serial or lot choice. It sets the quantity,
    ''' warehouse, lot dates, reference supplier, production code and stock, then recalculates and
    ''' selects the row. Prices, VAT and descriptions are not touched, and intRiga must be an
    ''' existing row index.
    ''' </summary>
    Public Sub InserisciArticoloSerialeInRiga(ByVal QtaInsArticolo As Single,
                                              ByVal intIDMagazzino As Integer,
                                              ByVal intIDArt As Integer,
                                              ByVal strSerialeLotto As String,
                                              ByVal dataScadLotto As DateTime?,
                                              ByVal ValintIDFornRif As Integer,
                                              ByVal ValstrFornRif As String,
                                              ByVal dataProdLotto As DateTime?,
                                              ByVal intRiga As Integer,
                                              ByVal intCodProduzione As Integer)


        Try

            Dim MIDTipologiaArt As Integer = 0

            ' The article type is read again here because it drives the lot formatting, the stock
            ' query and the type cell.
            MIDTipologiaArt = VariabiliGlobali.cl._sqlScalar_int("SELECT IDTipologiaArticolo FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing) 'IDTipologiaArticolo

            ' The quantity passed in overwrites the row quantity directly, without the reorder or
            ' per-article overrides the full insert applies.
            dgDettagli.Item(nCol_Quantità, intRiga).Value = QtaInsArticolo


            Dim strNomeMagazzinoIntero As String

            ' Same fallback as the full insert (passed value, then the TAB_PARAMETRI default, then
            ' 1), except that the article's associated warehouse is not checked here.
            If intIDMagazzino = 0 Then
                Dim MintIDMagazzinoPred As Integer = VariabiliGlobali.cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                If MintIDMagazzinoPred <> 0 Then
                    intIDMagazzino = MintIDMagazzinoPred
                Else
                    intIDMagazzino = 1
                End If
            End If

            strNomeMagazzinoIntero = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino))

            Me.dgDettagli.Item(nCol_Magazzino, intRiga).Value = strNomeMagazzinoIntero & "  (Apri...)"
            Me.dgDettagli.Item("colIDMagazzino", intRiga).Value = intIDMagazzino

            Call FormattaCellaLottiEScadenze(intRiga, MIDTipologiaArt)
            Call FormattaCellaPrezziEImporti(intRiga)


            dgDettagli.Item(ncol_SerialeLotto, intRiga).Value = Mod_SqlDataHelper.SafeText(strSerialeLotto)
            dgDettagli.Item(ncol_DataScadLotto, intRiga).Value = Mod_SqlDataHelper.DbDateValue(dataScadLotto)
            dgDettagli.Item(nCol_DataProdLotto, intRiga).Value = Mod_SqlDataHelper.DbDateValue(dataProdLotto)
            dgDettagli.Item(ncol_IDTipologiaArt, intRiga).Value = MIDTipologiaArt 'IDTipologiaArticolo

            ' The reference supplier cells are addressed here by column name, while the full
            ' insert uses ncol_IdFornRif and ncol_NomeFornRif; both must refer to the same
            ' columns.
            dgDettagli.Item("IdFornRiferimento", intRiga).Value = ValintIDFornRif
            dgDettagli.Item("NomeFornitoreRif", intRiga).Value = Mod_SqlDataHelper.SafeText(ValstrFornRif)

            dgDettagli.Item("colCodProduzione", intRiga).Value = intCodProduzione

            ' Stock is computed with an empty size and colour, so only warehouse, lot, dates and
            ' supplier narrow it.
            dgDettagli.Item(ncol_Giacenza, intRiga).Value = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArt, intIDMagazzino, MIDTipologiaArt, "", "", strSerialeLotto, dataScadLotto, dataProdLotto, ValintIDFornRif, 0)

            ' The flag is set to True again before the recalculation, as in the full insert, so
            ' the row's commission is computed there.
            _PROVV_IMPOST_IN_TABELLA = True
            Call CalcoliInDettagli(intRiga)

            ' seleziono la riga appena inserita
            Call SelezionaRigaInserita(intRiga)

            ' VERIFICA SE VOGLIO SCORRERE IL CURSORE SULLA NUOVA RIGA
            If VariabiliGlobali.CollectionArtInDoc.Count > 0 Then
                intRiga = intRiga + 1
            End If

        Catch ex As Exception
            ' Unlike the full insert, this message has no SQL text, since there is no main query
            ' to report.
            MessageBox.Show("Errore in InserisciArticoloSerialeInRiga:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

End Class
