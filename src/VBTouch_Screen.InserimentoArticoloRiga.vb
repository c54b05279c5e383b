Imports System.Data.SqlClient

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    Private intIDCliente As Integer
    Private Col_InsQtà As String
    Private Col_InsPrzImp As String
    Private Col_InsPrzIvato As String
    Private Col_InsSc1 As String
    Private Col_InsSc2 As String
    Private Col_InsSc3 As String
    Public bitArticoloReso As Boolean
    Private nCol_IDDocumento As Integer
    Private nCol_NumDoc As Integer
    Private nCol_CodArticolo As Integer
    Private nCol_categoria As Integer
    Private nCol_Descrizione As Integer
    Private nCol_UnitàM As Integer
    Private nCol_AliquotaIVA As Integer
    Private nCol_Listino As Integer
    Private nCol_PrzUnit4dec As Integer
    Private nCol_PrzIvaEscl As Integer
    Private nCol_Sconto1 As Integer
    Private nCol_Sconto2 As Integer
    Private nCol_Sconto3 As Integer
    Private nCol_Sconto4 As Integer
    Private nCol_Sconto5 As Integer
    Private nCol_IDarticolo As Integer
    Private nCol_IDCodIva As Integer
    Private nCol_Anno As Integer
    Private nCol_IDCategorie As Integer
    Private nCol_Provv As Integer
    Private nCol_percentRic As Integer
    Private nCol_prezzoAcquisto As Integer
    Private ncol_przAcquistoIvato As Integer
    Private nCol_CalcRitAcconto As Integer
    Private nCol_IDTipoConto As Integer
    Private ncol_TipoConto As Integer
    Private nCol_ScaricaMagazzino As Integer
    Private ncol_NumReparto As Integer
    Private ncol_Taglia As Integer
    Private ncol_Colore As Integer
    Private ncol_IDTaglia As Integer
    Private ncol_IDColore As Integer
    Private ncol_ModListino As Integer
    Private nCol_DataProdLotto As Integer
    Private ncol_IdFornRif As Integer
    Private ncol_NomeFornRif As Integer
    Private ncol_reso As Integer
    Public bitmodificaInRiga As Boolean
    Public numRIgaDaMdificare As Integer

    Public valSc2Vend As Single
    Public valSc3Vend As Single

    Friend WithEvents IDTipoConto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SottoCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Marca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIDFormato As System.Windows.Forms.DataGridViewTextBoxColumn

    Public Sub InserisciArticoloInRiga(ByVal QtaInsArticolo As Decimal, ByVal intIDMagazzino As Integer, ByVal intIDArt As Integer, ByVal bitPrzManualePulsanti As Boolean, ByVal ValprzImponManPulsanti As Decimal, ByVal strSerialeLotto As String, ByVal DataScadenzaLotto As Date?, ByVal intIDTaglia As Integer, ByVal intIDColore As Integer, ByVal strColore As String, ByVal strTaglia As String, ByVal ValintIDFornRif As Integer, ByVal ValstrFornRif As String, ByVal DataProduzioneLotto As Date?, ByVal intCodProduzione As Integer)
        Try

            If intIDArt <= 0 Then Exit Sub

            Dim nRow As Integer = 0
            Dim valPercRic As Decimal = 0
            Dim valProvvigione As Decimal = 0
            Dim valSc1 As Decimal = 0
            Dim valSc2 As Decimal = 0
            Dim valSc3 As Decimal = 0
            Dim valSc4 As Decimal = 0
            Dim valSc5 As Decimal = 0
            Dim intIdListino As Integer = 0
            Dim intCodIva As Integer = 0
            Dim intNumReparto As Integer = 0
            Dim intNumDoc As String = ""
            Dim intCodArt As String = ""
            Dim strdescrizione As String = ""
            Dim strUM As String = ""
            Dim valDescriz_Iva As String = ""
            Dim intIDCatergorie As Integer = 0
            Dim intIDTipoConto As Integer = 0
            Dim intIDAnagraficaFornitore As Integer = 0
            Dim strNomeUltimoFornitore As String = ""
            Dim intIDSottoCategorie As Integer = 0
            Dim strSottoCategoria As String = ""
            Dim strMarca As String = ""
            Dim valPrezzoOriginale As Decimal = 0
            Dim valPrezzoIvato As Decimal = 0
            Dim PrezzoFornitore As Decimal = 0
            Dim PrezzoFornitoreIvato As Decimal = 0
            Dim intIDMagazzinoDaArticolo As Integer = 0
            Dim intIDFormato As Integer = 0

            Dim intTipologiaArt As Integer = 0

            If strSerialeLotto Is Nothing Then strSerialeLotto = ""
            If strColore Is Nothing Then strColore = ""
            If strTaglia Is Nothing Then strTaglia = ""

            If ValstrFornRif Is Nothing Then ValstrFornRif = ""

            Dim toInt As Func(Of Object, Integer) = Function(valore As Object) As Integer
                                                        If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                            Return 0
                                                        End If
                                                        Try
                                                            Return Convert.ToInt32(valore)
                                                        Catch
                                                            Return 0
                                                        End Try
                                                    End Function

            Dim toDec As Func(Of Object, Decimal) = Function(valore As Object) As Decimal
                                                        If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                            Return 0
                                                        End If
                                                        Try
                                                            Return Convert.ToDecimal(valore, Globalization.CultureInfo.CurrentCulture)
                                                        Catch
                                                            Return 0
                                                        End Try
                                                    End Function

            Dim toStr As Func(Of Object, String) = Function(valore As Object) As String
                                                       If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                           Return ""
                                                       End If
                                                       Return Convert.ToString(valore).Trim()
                                                   End Function

            'Toglie l'ora dalla data; le date assenti o precedenti al 1753 diventano Nothing
            Dim NormalizzaData As Func(Of Date?, Date?) = Function(dataValore As Date?) As Date?
                                                              If Not dataValore.HasValue Then
                                                                  Return Nothing
                                                              ElseIf dataValore.Value.Year < 1753 Then
                                                                  Return Nothing
                                                              Else
                                                                  Return dataValore.Value.Date
                                                              End If
                                                          End Function

            'Converte la Data Scadenza Lotto e la Data di Produzione Lotto Togliendo l'ora
            DataScadenzaLotto = NormalizzaData(DataScadenzaLotto)
            DataProduzioneLotto = NormalizzaData(DataProduzioneLotto)

            intIdListino = toInt(cmbListino.SelectedValue)
            intNumDoc = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)
            If VerificaLunghezzaNulla.Len2(txtIDCliente.Text) = 0 Then
                intIDCliente = 0
            Else
                intIDCliente = toInt(txtIDCliente.Text)
            End If
            DataDocumento = DataDoc.Value.Date
            intAnnoDocumento = CInt(DataDocumento.Year)
            If Not SQL_verEsistRecordInARTICOLI_REPARTI(Nothing) Then
                MessageBoxAutoClose.Show("Associare i reparti alle aliquote Iva ", "Nessun Codice iva associato ai reparti")
                GestIvaRepartiCassa.ShowDialog()
                Exit Sub
            End If
            Dim comm As String = "SELECT IDTipologiaArticolo, IDMagazzinoAssociato, CodiceArticolo, Descrizione, UM, IDcategorie, Marca, IDSottocategoria, Provvigione, IDContoAcquisti, IDContoVendita, IDAnagraficaFornitore, UltimoFornitore, PrezzoFornitore, PrezzoFornitoreIvato, Sc1Art, Sc2Art, Sc3Art, " & Col_InsQtà & ", " & Col_InsPrzImp & ", " & Col_InsPrzIvato & ", " & Col_InsSc1 & ", " & Col_InsSc2 & ", " & Col_InsSc3 & " FROM ARTICOLI WHERE IDArticolo = " & intIDArt
            Using cmd2 As SqlCommand = cl._command_for_SqlDataReader(comm, Nothing, Nothing, 0)
                Using myReader As SqlDataReader = cmd2.ExecuteReader(CommandBehavior.CloseConnection)
                    Do While myReader.Read
                        intTipologiaArt = toInt(myReader("IDTipologiaArticolo"))
                        intCodArt = toStr(myReader("CodiceArticolo"))
                        strdescrizione = toStr(myReader("Descrizione"))
                        Dim objControlloVariante As New ClassFormati
                        objControlloVariante.IDArticolo = intIDArt
                        objControlloVariante.Descrizione = strdescrizione
                        objControlloVariante.SelezionaFormato(Me)
                        strdescrizione = objControlloVariante.Descrizione
                        intIDFormato = objControlloVariante.IDFormato
                        strUM = toStr(myReader("UM"))
                        intIDCatergorie = toInt(myReader("IDcategorie"))
                        valProvvigione = toDec(myReader("Provvigione"))
                        valDescriz_Iva = SQL_RicavacategoriaXID(intIDCatergorie)
                        intIDSottoCategorie = toInt(myReader("IDSottocategoria"))
                        intIDMagazzinoDaArticolo = toInt(myReader("IDMagazzinoAssociato"))
                        If intIDSottoCategorie <> 0 Then
                            strSottoCategoria = toStr(cl.sqlScalar_str("SELECT SottoCategoria FROM SOTTOCATEGORIE WHERE IDSottoCategoria = " & intIDSottoCategorie))
                        Else
                            strSottoCategoria = ""
                        End If
                        strMarca = toStr(myReader("Marca"))
                        If toInt(myReader("IDContoVendita")) = 0 Then
                            intIDTipoConto = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
                        Else
                            intIDTipoConto = toInt(myReader("IDContoVendita"))
                        End If
                        intIDAnagraficaFornitore = toInt(myReader("IDAnagraficaFornitore"))
                        strNomeUltimoFornitore = toStr(myReader("UltimoFornitore"))
                        PrezzoFornitore = toDec(myReader("PrezzoFornitore"))
                        PrezzoFornitoreIvato = toDec(myReader("PrezzoFornitoreIvato"))

                        If intIDCliente Then
                            If cl.sqlScalar_bit("SELECT SelezionataIVA FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDCliente) Then
                                intCodIva = SQL_IvaPredefinitaCliente(intIDCliente)
                            Else
                                intCodIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDArticolo = " & intIDArt & " AND IDListino = " & intIdListino, Nothing)
                            End If
                            If _VisStatoCheckBox("opzUltimoPrezzoCliente", "") = False Then
                                valSc1 = cl._sqlScalar_int("SELECT Sconto1 FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDCliente, Nothing)
                                valSc2 = cl._sqlScalar_int("SELECT Sconto2 FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDCliente, Nothing)
                                valSc3 = cl._sqlScalar_int("SELECT Sconto3 FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDCliente, Nothing)
                            End If
                        Else
                            intCodIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDArticolo = " & intIDArt & " AND IDListino = " & intIdListino, Nothing)
                        End If

                        SQL_RicavaAliqIva(intCodIva)

                        valPercRic = SQL_ricavaPercRic(intIDArt, intIdListino)

                        If intTipologiaArt = 4 Then
                            Console.WriteLine("Articolo con varianti Taglie e colori")
                            'PREZZO BARCODE VARIANTI******************************
                            Dim prezzoSenzaIvaVariante As Decimal = cl._sqlScalar_dec("SELECT PrzVendita FROM BARCODE_VARIANTI WHERE IDArticolo = " & intIDArt & " AND Colore = '" & Apici(strColore) & "' AND Taglia = '" & Apici(strTaglia) & "'")
                            Dim PrezzoIvatoVariante As Decimal = cl._sqlScalar_dec("SELECT PrzVenditaIvato FROM BARCODE_VARIANTI WHERE IDArticolo = " & intIDArt & " AND Colore = '" & Apici(strColore) & "' AND Taglia = '" & Apici(strTaglia) & "'")
                            If prezzoSenzaIvaVariante <> 0 Then
                                valPrezzoOriginale = prezzoSenzaIvaVariante
                                valPrezzoIvato = PrezzoIvatoVariante
                            Else
                                Dim ds As DataSet = SQL_TabListiniPrezzi(intIDArt, intIdListino)
                                If ds IsNot Nothing Then
                                    If ds.Tables.Count() > 0 Then
                                        For k As Integer = 0 To ds.Tables(0).Rows.Count() - 1
                                            valPrezzoOriginale = toDec(ds.Tables(0).Rows(k)("Prezzo"))
                                            valPrezzoIvato = toDec(ds.Tables(0).Rows(k)("PrezzoIvato"))
                                        Next
                                    End If
                                End If
                            End If
                        Else
                            'PREZZO DAL LISTINO********************************************************************************
                            Dim ds As DataSet = SQL_TabListiniPrezzi(intIDArt, intIdListino)
                            If ds IsNot Nothing Then
                                If ds.Tables.Count() > 0 Then
                                    For k As Integer = 0 To ds.Tables(0).Rows.Count() - 1
                                        valPrezzoOriginale = toDec(ds.Tables(0).Rows(k)("Prezzo"))
                                        valPrezzoIvato = toDec(ds.Tables(0).Rows(k)("PrezzoIvato"))
                                    Next
                                End If
                            End If
                        End If

                        If bitPrzManualePulsanti Then
                            valPrezzoOriginale = ValprzImponManPulsanti  'Prezzo Manuale
                        End If

                        If bitmodificaInRiga = False Then
                            nRow = dgDettagli.RowCount
                            dgDettagli.Rows.Add()
                        Else
                            nRow = numRIgaDaMdificare
                            valSc1 = valSc1Vend
                            valSc2 = valSc2Vend
                            valSc3 = valSc3Vend
                        End If
                        dgDettagli(nCol_IDDocumento, nRow).Value = intIDFattura
                        dgDettagli(nCol_NumDoc, nRow).Value = intNumDoc
                        dgDettagli(nCol_CodArticolo, nRow).Value = intCodArt
                        dgDettagli(nCol_Descrizione, nRow).Value = strdescrizione
                        dgDettagli(nCol_categoria, nRow).Value = valDescriz_Iva
                        dgDettagli("col_SottoCategoria", nRow).Value = strSottoCategoria
                        dgDettagli("col_Marca", nRow).Value = strMarca

                        dgDettagli(nCol_UnitàM, nRow).Value = strUM
                        dgDettagli(nCol_IDCodIva, nRow).Value = intCodIva
                        dgDettagli(nCol_Listino, nRow).Value = intIdListino
                        If Not intTipologiaArt = 99 Then
                            If intCodIva = 0 Then
                                intCodIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)
                            End If
                            If intCodIva = 0 Then
                                dgDettagli(nCol_AliquotaIVA, nRow).Value = "Selezionare Aliquota"
                            Else
                                dgDettagli(nCol_AliquotaIVA, nRow).Value = SQL_RicavaDescrIva(intCodIva).ToString & "  (Apri...)"
                            End If
                            If intIDTipoConto = 0 Then
                                dgDettagli(ncol_TipoConto, nRow).Value = "Tipo di Conto  (Apri...)"
                            Else
                                Dim valNomeApariConto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & intIDTipoConto))
                                dgDettagli(ncol_TipoConto, nRow).Value = valNomeApariConto & "  (Apri...)"
                            End If
                        Else
                            dgDettagli(nCol_AliquotaIVA, nRow).Value = ""
                            dgDettagli(ncol_TipoConto, nRow).Value = ""
                        End If
                        If intIDArt Then
                            If intIdListino = 0 Then
                                dgDettagli(ncol_ModListino, nRow).Value = "Nessun Listino"
                            Else
                                Dim strmodListino As String = RicavaNomeListino(intIdListino)
                                dgDettagli(ncol_ModListino, nRow).Value = strmodListino & "  (Apri...)"
                            End If

                            If intIDMagazzinoDaArticolo <> 0 Then intIDMagazzino = intIDMagazzinoDaArticolo

                            If intIDMagazzino = 0 Then
                                Dim valMagPredefinit As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                                If valMagPredefinit <> 0 Then
                                    intIDMagazzino = valMagPredefinit
                                Else
                                    intIDMagazzino = 1
                                End If
                            End If
                            Dim valNomeMagazzino As String = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino))
                            dgDettagli(nCol_Magazzino, nRow).Value = valNomeMagazzino & "  (Apri...)"
                        Else
                            dgDettagli(ncol_ModListino, nRow).Value = ""
                            dgDettagli(nCol_Magazzino, nRow).Value = ""
                        End If

                        dgDettagli("colIDMagazzino", nRow).Value = intIDMagazzino

                        dgDettagli(nCol_IDTipoConto, nRow).Value = CInt(intIDTipoConto)

                        'Inserisco Prezzo Qta sconti da Pulsanti************************************************
                        If _VisStatoCheckBox("chkInsValoriInCella", "selezionaArt") Then

                            Dim valQta As Decimal = toDec(myReader(Col_InsQtà))
                            Dim ValPrzSenzaIva As Decimal = toDec(myReader(Col_InsPrzImp))
                            Dim ValPrzIvato As Decimal = toDec(myReader(Col_InsPrzIvato))
                            Dim ValSconto1Art As Decimal = toDec(myReader(Col_InsSc1))
                            Dim ValSconto2Art As Decimal = toDec(myReader(Col_InsSc2))
                            Dim ValSconto3Art As Decimal = toDec(myReader(Col_InsSc3))

                            If valQta <> 0 Then QtaInsArticolo = valQta

                            If ValPrzSenzaIva <> 0 Then valPrezzoOriginale = ValPrzSenzaIva
                            If ValPrzIvato <> 0 Then valPrezzoIvato = ValPrzIvato

                            If ValSconto1Art <> 0 Then valSc1 = ValSconto1Art
                            If ValSconto2Art <> 0 Then valSc2 = ValSconto2Art
                            If ValSconto3Art <> 0 Then valSc3 = ValSconto3Art
                        End If
                        dgDettagli(nCol_Quantità, nRow).Value = QtaInsArticolo
                        If opzInsPrzIvato.Checked Then
                            Dim PrezzoImponibileIvato As Decimal = scorporoIVA(valPrezzoIvato, intCodIva)
                            dgDettagli(ncol_PrzIvaIncl, nRow).Value = valPrezzoIvato
                            dgDettagli(nCol_PrzUnit4dec, nRow).Value = PrezzoImponibileIvato
                            dgDettagli(nCol_PrzIvaEscl, nRow).Value = PrezzoImponibileIvato
                        Else
                            dgDettagli(nCol_PrzUnit4dec, nRow).Value = valPrezzoOriginale
                            dgDettagli(nCol_PrzIvaEscl, nRow).Value = valPrezzoOriginale
                            dgDettagli(ncol_PrzIvaIncl, nRow).Value = valPrezzoIvato
                        End If

                        dgDettagli(nCol_Sconto1, nRow).Value = valSc1
                        dgDettagli(nCol_Sconto2, nRow).Value = valSc2
                        dgDettagli(nCol_Sconto3, nRow).Value = valSc3
                        dgDettagli(nCol_Sconto4, nRow).Value = valSc4
                        dgDettagli(nCol_Sconto5, nRow).Value = valSc5
                        dgDettagli(nCol_IDarticolo, nRow).Value = intIDArt
                        dgDettagli(nCol_IDCodIva, nRow).Value = intCodIva
                        dgDettagli(nCol_Anno, nRow).Value = intAnnoDocumento
                        dgDettagli(nCol_IDCategorie, nRow).Value = intIDCatergorie
                        dgDettagli(nCol_Provv, nRow).Value = valProvvigione
                        dgDettagli(nCol_percentRic, nRow).Value = valPercRic
                        dgDettagli(nCol_prezzoAcquisto, nRow).Value = PrezzoFornitore
                        dgDettagli(ncol_przAcquistoIvato, nRow).Value = PrezzoFornitoreIvato
                        dgDettagli(nCol_CalcRitAcconto, nRow).Value = True
                        If intTipologiaArt = 5 Then
                            dgDettagli(nCol_ScaricaMagazzino, nRow).Value = False
                        Else
                            dgDettagli(nCol_ScaricaMagazzino, nRow).Value = True
                        End If

                        intNumReparto = SQL_RicavaNumReparto(intCodIva)
                        dgDettagli(ncol_NumReparto, nRow).Value = intNumReparto

                        FormattaCellaLottiEScadenze(nRow, intTipologiaArt)

                        FormattaCellaPrezziEImporti(nRow)

                        dgDettagli(ncol_SerialeLotto, nRow).Value = strSerialeLotto
                        If DataScadenzaLotto.HasValue Then
                            dgDettagli(ncol_DataScadLotto, nRow).Value = DataScadenzaLotto.Value.Date
                        Else
                            dgDettagli(ncol_DataScadLotto, nRow).Value = Nothing
                        End If
                        dgDettagli(ncol_IDTipologiaArt, nRow).Value = intTipologiaArt
                        dgDettagli(ncol_IDTaglia, nRow).Value = intIDTaglia
                        dgDettagli(ncol_IDColore, nRow).Value = intIDColore
                        dgDettagli(ncol_Colore, nRow).Value = strColore
                        dgDettagli(ncol_Taglia, nRow).Value = strTaglia


                        Dim IDFornRifFinale As Integer = ValintIDFornRif
                        Dim FornitoreIDRifFinale As String = ValstrFornRif

                        'Se il fornitore riferimento non arriva ed è vuoto tengo come default quello predefinito indicato nell'articolo
                        If IDFornRifFinale = 0 Then IDFornRifFinale = intIDAnagraficaFornitore
                        If String.IsNullOrWhiteSpace(FornitoreIDRifFinale) Then FornitoreIDRifFinale = strNomeUltimoFornitore

                        dgDettagli(ncol_IdFornRif, nRow).Value = IDFornRifFinale
                        dgDettagli(ncol_NomeFornRif, nRow).Value = FornitoreIDRifFinale
                        dgDettagli("IdFornRiferimento", nRow).Value = IDFornRifFinale
                        dgDettagli("NomeFornitoreRif", nRow).Value = FornitoreIDRifFinale

                        If DataProduzioneLotto.HasValue Then
                            dgDettagli(nCol_DataProdLotto, nRow).Value = DataProduzioneLotto.Value.Date
                        Else
                            dgDettagli(nCol_DataProdLotto, nRow).Value = Nothing
                        End If
                        If bitArticoloReso Then
                            dgDettagli(ncol_reso, nRow).Value = True
                            dgDettagli(nCol_Quantità, nRow).Value = -QtaInsArticolo
                        End If

                        dgDettagli("colCodProduzione", nRow).Value = intCodProduzione

                        dgDettagli(ncol_Giacenza, nRow).Value = SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArt, intIDMagazzino, intTipologiaArt, strTaglia, strColore, strSerialeLotto, DataScadenzaLotto, DataProduzioneLotto, IDFornRifFinale, intCodProduzione)

                        dgDettagli("colIDFormato", nRow).Value = intIDFormato
                        SelezionaRigaInserita(nRow)
                        CalcoliInDettagli(nRow)
                        ScriviDescrizioneDisplay(nRow)
                        If CollectionArtInDoc.Count > 0 Then nRow += 1
                    Loop

                End Using
            End Using
            selezionaDisplay()
        Catch ex As Exception
            MessageBox.Show("Errore durante l'inserimento dell'articolo in riga." & vbCrLf & ex.Message, "Inserimento articolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


End Class
