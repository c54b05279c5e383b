Imports System.Data.SqlClient
Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills dgRatePagamenti with the instalments of one document, chosen by both its ID and its
    ''' type, so the same ID under another type is not picked up. The grid is emptied first, so
    ''' calling this again replaces the rows instead of adding to them. Every instalment row becomes
    ''' one grid row, with cells addressed by column name. A document with no instalments leaves the
    ''' grid empty without error.
    ''' </summary>
    Public Sub FiltraPagamentiAlFornitore(intIDDoc As Integer, intTipoDoc As Integer)

        'ripulisco la datagrid
        dgRatePagamenti.Rows.Clear()

        ' The filter is passed as a text fragment that starts with AND and holds both conditions.
        ' The two integers are written into it as quoted literals, so the query compares them as
        ' text that the server must convert.
        Dim DS_TabPagamenti As DataSet = SQL_DSTabPagamenti("AND IDDocumento = '" & intIDDoc & "' AND TipoDocumento = '" & intTipoDoc & "'", Nothing)
        ' Walks every returned row in order, so the grid keeps the order in which
        ' SQL_DSTabPagamenti returns the instalments.
        For i As Integer = 0 To DS_TabPagamenti.Tables(0).Rows.Count - 1

            ' The columns read from here to ImportoResiduo are cast with no DBNull check, so they
            ' must hold a value. A null in any of them raises an InvalidCastException, and nothing
            ' in this method catches it.
            Dim IDpagamento As Integer = DS_TabPagamenti.Tables(0).Rows(i).Item("IDPagamento")
            Dim intIDModPagamento As Integer = DS_TabPagamenti.Tables(0).Rows(i).Item("IDModPagamento")
            ' The scheduled date goes into a String through VB's implicit conversion, so the grid
            ' cell holds formatted text rather than a Date value.
            Dim strDataScadenzaRata As String = DS_TabPagamenti.Tables(0).Rows(i).Item("DataScadenzaRata")
            Dim decImportoRata As Decimal = DS_TabPagamenti.Tables(0).Rows(i).Item("ImportoRata")
            Dim strDescrizionePagamento As String = DS_TabPagamenti.Tables(0).Rows(i).Item("DescrizionePagamento")
            Dim bolSaldato As Boolean = DS_TabPagamenti.Tables(0).Rows(i).Item("Saldato")
            Dim bolEntrata As Boolean = DS_TabPagamenti.Tables(0).Rows(i).Item("Entrata")
            Dim bolUscita As Boolean = DS_TabPagamenti.Tables(0).Rows(i).Item("Uscita")
            ' Acconto is nullable, so a missing value is treated as not being a down payment
            ' instead of failing the cast.
            Dim bolAcconto As Boolean
            If DS_TabPagamenti.Tables(0).Rows(i).Item("Acconto") Is DBNull.Value Then
                bolAcconto = False
            Else
                bolAcconto = DS_TabPagamenti.Tables(0).Rows(i).Item("Acconto")
            End If
            Dim strDescrizioneDoc As String = DS_TabPagamenti.Tables(0).Rows(i).Item("DescrizioneDoc")
            Dim strNumeroDocumento As String = DS_TabPagamenti.Tables(0).Rows(i).Item("NumeroDocumento")
            Dim decImportoDocumento As Decimal = DS_TabPagamenti.Tables(0).Rows(i).Item("ImportoDocumento")
            Dim intIDAnagrafica As Integer = DS_TabPagamenti.Tables(0).Rows(i).Item("IDAnagrafica")
            ' This stays 0 and is never read from the row, so the dgIDFornitore cell always gets 0
            ' in this method.
            Dim intIDFornitore As Integer = 0
            Dim strRagSociale As String = DS_TabPagamenti.Tables(0).Rows(i).Item("RagSociale_Nominativo")
            Dim strDataFattura As String = DS_TabPagamenti.Tables(0).Rows(i).Item("DataFattura")
            Dim strAccreditoInConto As String = DS_TabPagamenti.Tables(0).Rows(i).Item("AccreditoIn")
            Dim intIDTipoConto As Integer = DS_TabPagamenti.Tables(0).Rows(i).Item("IDTipoConto")
            Dim bolBloccato As Boolean = DS_TabPagamenti.Tables(0).Rows(i).Item("Bloccato")
            Dim decImportoSaldato As Decimal = DS_TabPagamenti.Tables(0).Rows(i).Item("ImportoSaldato")
            Dim decImportoResiduo As Decimal = DS_TabPagamenti.Tables(0).Rows(i).Item("ImportoResiduo")

            'ottiene il valore della data di pagamento e verifica se è NULL
            Dim strDataPagamento As String
            ' A missing payment date becomes an empty string, so code that reads the
            ' dgDataPagamento cell sees "" rather than Nothing or DBNull.
            If DS_TabPagamenti.Tables(0).Rows(i).Item("DataPagamento") Is DBNull.Value Then
                strDataPagamento = ""
            Else
                strDataPagamento = DS_TabPagamenti.Tables(0).Rows(i).Item("DataPagamento")
            End If
            'ottiene il valore di IDBancaNominativo e verifica se è NULL
            Dim intIDBancaNominativo As Integer
            ' 0 stands in for a null bank on the registry side, so the grid cell always holds an
            ' Integer.
            If DS_TabPagamenti.Tables(0).Rows(i).Item("IDBancaNominativo") Is DBNull.Value Then
                intIDBancaNominativo = 0
            Else
                intIDBancaNominativo = DS_TabPagamenti.Tables(0).Rows(i).Item("IDBancaNominativo")
            End If
            'ottiene il valore di IDBancaAzienda e verifica se è NULL
            Dim intIDBancaAzienda As Integer
            ' Same pattern as above: a null company bank ID becomes 0 rather than DBNull.
            If DS_TabPagamenti.Tables(0).Rows(i).Item("IDBancaAzienda") Is DBNull.Value Then
                intIDBancaAzienda = 0
            Else
                intIDBancaAzienda = DS_TabPagamenti.Tables(0).Rows(i).Item("IDBancaAzienda")
            End If
            'ottiene il valore della DescrBancaAzienda e verifica se è NULL
            Dim strDescrBancaAzienda As String
            ' Null bank descriptions become empty strings, so the text cells never hold DBNull.
            If DS_TabPagamenti.Tables(0).Rows(i).Item("DescrBancaAzienda") Is DBNull.Value Then
                strDescrBancaAzienda = ""
            Else
                strDescrBancaAzienda = DS_TabPagamenti.Tables(0).Rows(i).Item("DescrBancaAzienda")
            End If
            'ottiene il valore della DescrbancaNominativo e verifica se è NULL
            Dim strDescrbancaNominativo As String
            If DS_TabPagamenti.Tables(0).Rows(i).Item("DescrbancaNominativo") Is DBNull.Value Then
                strDescrbancaNominativo = ""
            Else
                strDescrbancaNominativo = DS_TabPagamenti.Tables(0).Rows(i).Item("DescrbancaNominativo")
            End If
            'ottiene il valore della Note e verifica se è NULL
            Dim strNote As String
            ' A null note becomes an empty string, like the other optional text columns.
            If DS_TabPagamenti.Tables(0).Rows(i).Item("Note") Is DBNull.Value Then
                strNote = ""
            Else
                strNote = DS_TabPagamenti.Tables(0).Rows(i).Item("Note")
            End If
            'ottiene il valore della TipoPagamento e verifica se è NULL
            Dim strTipoPagamento As String
            If DS_TabPagamenti.Tables(0).Rows(i).Item("TipoPagamento") Is DBNull.Value Then
                strTipoPagamento = ""
            Else
                strTipoPagamento = DS_TabPagamenti.Tables(0).Rows(i).Item("TipoPagamento")
            End If
            'ottiene il valore della AssegnoIncassato e verifica se è NULL
            Dim bolAssegnoIncassato As Boolean
            ' A null cheque-cashed flag means not cashed. RibaEmessa below follows the same rule.
            If DS_TabPagamenti.Tables(0).Rows(i).Item("AssegnoIncassato") Is DBNull.Value Then
                bolAssegnoIncassato = False
            Else
                bolAssegnoIncassato = DS_TabPagamenti.Tables(0).Rows(i).Item("AssegnoIncassato")
            End If
            'ottiene il valore della DataVersamentoAssegno e verifica se è NULL
            Dim strDataVersamentoAssegno As String
            ' A null deposit date becomes "", which matches the handling of DataPagamento.
            If DS_TabPagamenti.Tables(0).Rows(i).Item("DataVersamentoAssegno") Is DBNull.Value Then
                strDataVersamentoAssegno = ""
            Else
                strDataVersamentoAssegno = DS_TabPagamenti.Tables(0).Rows(i).Item("DataVersamentoAssegno")
            End If
            'ottiene il valore della RibaEmessa e verifica se è NULL
            Dim bolRibaEmessa As Boolean
            If DS_TabPagamenti.Tables(0).Rows(i).Item("RibaEmessa") Is DBNull.Value Then
                bolRibaEmessa = False
            Else
                bolRibaEmessa = DS_TabPagamenti.Tables(0).Rows(i).Item("RibaEmessa")
            End If

            'contatore di riga... devo contare le righe presenti
            Dim intContaRigadg As Integer = 0
            ' The index is taken before Rows.Add, so it points at the row about to be added. Every
            ' cell write below uses it.
            intContaRigadg = dgRatePagamenti.RowCount

            'aggiunge una riga in dgRatePagamenti
            dgRatePagamenti.Rows.Add()

            'ora inserisce il dettaglio del pagamento

            dgRatePagamenti("dgIDPagamento", intContaRigadg).Value = IDpagamento
            ' The document ID comes from the parameter rather than the row, so every row in the
            ' grid carries the ID that was asked for.
            dgRatePagamenti("dgIDDocumento", intContaRigadg).Value = intIDDoc
            dgRatePagamenti("dgIDModPagamento", intContaRigadg).Value = intIDModPagamento
            dgRatePagamenti("dgDataRata", intContaRigadg).Value = strDataScadenzaRata
            dgRatePagamenti("dgImportoRata", intContaRigadg).Value = decImportoRata
            dgRatePagamenti("dgDescrizionePagamento", intContaRigadg).Value = strDescrizionePagamento
            dgRatePagamenti("dgSaldato", intContaRigadg).Value = bolSaldato
            dgRatePagamenti("dgEntrata", intContaRigadg).Value = bolEntrata
            dgRatePagamenti("dgUscita", intContaRigadg).Value = bolUscita
            dgRatePagamenti("dgAcconto", intContaRigadg).Value = bolAcconto
            dgRatePagamenti("dgTipoDocumento", intContaRigadg).Value = intTipoDocumento
            dgRatePagamenti("dgDescrizioneDoc", intContaRigadg).Value = strDescrizioneDoc
            dgRatePagamenti("dgNumeroDocumento", intContaRigadg).Value = strNumeroDocumento
            dgRatePagamenti("dgImportoDocumento", intContaRigadg).Value = decImportoDocumento
            dgRatePagamenti("dgIDAnagrafica", intContaRigadg).Value = intIDAnagrafica
            ' Always 0 here, because intIDFornitore is never filled from the data.
            dgRatePagamenti("dgIDFornitore", intContaRigadg).Value = intIDFornitore
            dgRatePagamenti("dgRagSociale", intContaRigadg).Value = strRagSociale
            dgRatePagamenti("dgDataFattura", intContaRigadg).Value = strDataFattura
            dgRatePagamenti("dgAccreditoInConto", intContaRigadg).Value = strAccreditoInConto
            dgRatePagamenti("dgDataPagamento", intContaRigadg).Value = strDataPagamento
            dgRatePagamenti("dgTipoConto", intContaRigadg).Value = intIDTipoConto
            dgRatePagamenti("dgBloccato", intContaRigadg).Value = bolBloccato
            dgRatePagamenti("dgImportoSaldato", intContaRigadg).Value = decImportoSaldato
            dgRatePagamenti("dgImportoResiduo", intContaRigadg).Value = decImportoResiduo
            dgRatePagamenti("dgIDBancaNominativo", intContaRigadg).Value = intIDBancaNominativo
            dgRatePagamenti("dgIDBancaAzienda", intContaRigadg).Value = intIDBancaAzienda
            dgRatePagamenti("dgDescrBancaAzienda", intContaRigadg).Value = strDescrBancaAzienda
            dgRatePagamenti("dgDescrbancaNominativo", intContaRigadg).Value = strDescrbancaNominativo
            dgRatePagamenti("dgNote", intContaRigadg).Value = strNote
            dgRatePagamenti("dgTipoPagamento", intContaRigadg).Value = strTipoPagamento
            ' The last three cells go to columns whose names use the Col/col prefix instead of dg.
            ' Any renaming in the grid designer must match these strings.
            dgRatePagamenti("ColAssegnoIncassato", intContaRigadg).Value = bolAssegnoIncassato
            dgRatePagamenti("ColDataVersAssegni", intContaRigadg).Value = strDataVersamentoAssegno
            dgRatePagamenti("colRibaEmessa", intContaRigadg).Value = bolRibaEmessa

            ' incremento contatore di riga
            intContaRigadg += 1

        Next

    End Sub

    ''' <summary>
    ''' Adds one dgDettagli row for each line of the document, in the order the reader returns them.
    ''' Each row is filled with its IDs, descriptions, prices, discounts, totals, lot data and
    ''' current stock. dgDettagli is not cleared here, so a second call for the same document adds
    ''' the lines again. After the loop it sets the quantity total label and calls
    ''' RicalcolaSaldoPagamenti. Any exception, including one from a per-row lookup, is shown in a
    ''' message box, and the label and balance are then left as they were.
    ''' </summary>
    Public Sub SQLvisDettDocCaricato(intIDDoc As Integer)

        ' Declared outside the Try so that the Catch block can show the query text in its error
        ' message.
        Dim strSQL As String = ""
        Try
            Dim intConta As Integer = 0
            Dim decQta As Decimal
            ' Running total of quantities. Only article types other than 5 and 99 add to it, in
            ' the Select near the end of the loop.
            decQta = 0

            ' The document ID is an Integer written straight into the text, unquoted.
            strSQL = "SELECT * FROM TabDocumenti_Dettaglio WHERE IDDocumento = " & intIDDoc & " ORDER BY IDDocumento"
            Using sqlCmd As SqlCommand = cl._command_for_SqlDataReader(strSQL, Nothing, Nothing, 0)
                ' CloseConnection makes disposing the reader at End Using also close its
                ' connection, so no separate connection cleanup is needed here.
                Using sqlDtR As SqlDataReader = sqlCmd.ExecuteReader(System.Data.CommandBehavior.CloseConnection)

                    ' Each Read moves to the next detail line. The loop ends when Read returns
                    ' False, so a document with no lines adds no rows and leaves the total at 0.
                    Do While sqlDtR.Read = True

                        'ottiene il valore di IDFormato e verifica se è NULL
                        Dim intIDFormato As Integer = If(sqlDtR("IDFormato") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDFormato")))

                        'ottiene il valore di IDriga e verifica se è NULL
                        Dim intIDRiga As Integer = If(sqlDtR("IDRiga") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDRiga")))

                        ' The null checks in this loop turn a missing number into 0 and a missing
                        ' decimal into 0D. Convert.ToInt32 and Convert.ToDecimal accept whatever
                        ' numeric type the column has.
                        Dim intIDDocumento As Integer = If(sqlDtR("IDDocumento") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDDocumento")))
                        Dim strNumDoc As String = SafeText(sqlDtR("NumeroDocumento"))

                        Dim strCodArtFatt As String = SafeText(sqlDtR("CodiceArticolo"))
                        Dim strDescrizioneFatt As String = SafeText(sqlDtR("Descrizione"))
                        Dim strCategoria As String = SafeText(sqlDtR("Categoria"))
                        Dim strMarca As String = SafeText(sqlDtR("Marca"))
                        Dim strSottoCategoria As String = SafeText(sqlDtR("SottoCategoria"))
                        Dim intIDarticolo As Integer = If(sqlDtR("IDarticolo") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDarticolo")))
                        Dim strUnitàMisura As String = SafeText(sqlDtR("UnitàMisura"))
                        Dim intIDCodiceIva As Integer = If(sqlDtR("IDCodiceIva") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDCodiceIva")))

                        Dim sinAliquotaIva As Decimal = If(sqlDtR("AliquotaIVA") Is DBNull.Value, 0D, Convert.ToDecimal(sqlDtR("AliquotaIVA")))


                        ' Quantity read here feeds both the Quantità cell and the running total.
                        Dim decQtaFatt As Decimal = If(sqlDtR("Quantità") Is DBNull.Value, 0D, Convert.ToDecimal(sqlDtR("Quantità")))
                        Dim decPrzUnit4Dec As Decimal = If(sqlDtR("PrezzoUnitario") Is DBNull.Value, 0D, Convert.ToDecimal(sqlDtR("PrezzoUnitario")))

                        ' The five discount columns are copied to the grid as they are. This
                        ' method only uses them for display and does not apply them to any price.
                        Dim decSconto1 As Decimal = If(sqlDtR("Sconto1") Is DBNull.Value, 0D, Convert.ToDecimal(sqlDtR("Sconto1")))
                        Dim decSconto2 As Decimal = If(sqlDtR("Sconto2") Is DBNull.Value, 0D, Convert.ToDecimal(sqlDtR("Sconto2")))
                        Dim decSconto3 As Decimal = If(sqlDtR("Sconto3") Is DBNull.Value, 0D, Convert.ToDecimal(sqlDtR("Sconto3")))
                        Dim decSconto4 As Decimal = If(sqlDtR("Sconto4") Is DBNull.Value, 0D, Convert.ToDecimal(sqlDtR("Sconto4")))
                        Dim decSconto5 As Decimal = If(sqlDtR("Sconto5") Is DBNull.Value, 0D, Convert.ToDecimal(sqlDtR("Sconto5")))
                        ' The stored taxable and tax totals are shown as read and not recomputed.
                        ' The button handler below runs CalcoloTotali for that.
                        Dim decTotImponibile As Decimal = If(sqlDtR("TotaleImponibile") Is DBNull.Value, 0D, Convert.ToDecimal(sqlDtR("TotaleImponibile")))
                        Dim decTotImposta As Decimal = If(sqlDtR("TotaleImposta") Is DBNull.Value, 0D, Convert.ToDecimal(sqlDtR("TotaleImposta")))

                        Dim intIDMagazzino As Integer = If(sqlDtR("IDMagazzino") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDMagazzino")))
                        Dim intIDTipoArticolo As Integer = If(sqlDtR("IDTipologiaArticolo") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDTipologiaArticolo")))

                        Dim strSerialeLotto As String = SafeText(sqlDtR("SerialeLotto"))
                        ' Lot dates stay as Date? so that missing dates pass through both to
                        ' DbDateValue for the cells and to the stock lookup.
                        Dim datScadenzaLotto As Date? = ToNullableDate(sqlDtR("Scadenza"))
                        Dim datProduzioneLotto As Date? = ToNullableDate(sqlDtR("DataProduzioneLotto"))

                        Dim intIDForRif As Integer = If(sqlDtR("IdFornitoreRiferimento") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IdFornitoreRiferimento")))
                        Dim strNomeForRif As String = SafeText(sqlDtR("NomeFornitoreRiferimento"))

                        Dim intCategorie As Integer = If(sqlDtR("IDCategorie") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDCategorie")))
                        Dim intIDTipoConto As Integer = If(sqlDtR("IDTipoConto") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDTipoConto")))
                        Dim intIDDocIncluso As Integer = If(sqlDtR("IDDocIncluso") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDDocIncluso")))
                        Dim intIDTipoDocIncluso As Integer = If(sqlDtR("IDTipoDocIncluso") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDTipoDocIncluso")))

                        Dim intIDTaglia As Integer = If(sqlDtR("IDTaglia") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDTaglia")))
                        Dim intIDColore As Integer = If(sqlDtR("IDColore") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDColore")))
                        Dim strTaglia As String = SafeText(sqlDtR("Taglia"))
                        Dim stColore As String = SafeText(sqlDtR("Colore"))

                        Dim intIDCentroDiCosto As Integer = If(sqlDtR("IDCentroDicosto") Is DBNull.Value, 0, Convert.ToInt32(sqlDtR("IDCentroDicosto")))

                        Dim bolEseguiCaricoArticolo As Boolean
                        ' intTipoDocumento here is the form's value, not a parameter. For type 21
                        ' the stock flag comes from the Scarica column, and for any other type
                        ' from Carica. AndAlso skips the conversion when the column is null, so a
                        ' null flag gives False.
                        If intTipoDocumento = Enumeratore.DDT_Carico Then
                            bolEseguiCaricoArticolo = sqlDtR("Scarica") IsNot DBNull.Value AndAlso Convert.ToBoolean(sqlDtR("Scarica"))
                        Else
                            bolEseguiCaricoArticolo = sqlDtR("Carica") IsNot DBNull.Value AndAlso Convert.ToBoolean(sqlDtR("Carica"))
                        End If

                        ' The row index is read from RowCount just before Add, so intConta is
                        ' reset on every pass. That makes the increment at the end of the loop
                        ' have no effect on the next row.
                        intConta = dgDettagli.RowCount
                        dgDettagli.Rows.Add()
                        dgDettagli("colIDFormato", intConta).Value = intIDFormato
                        dgDettagli("IDRiga", intConta).Value = intIDRiga
                        dgDettagli("IDFattura", intConta).Value = intIDDocumento
                        dgDettagli(nCol_NumDoc, intConta).Value = strNumDoc

                        dgDettagli(nCol_CodArticolo, intConta).Value = strCodArtFatt
                        dgDettagli(nCol_categoria, intConta).Value = strCategoria

                        dgDettagli("col_SottoCategoria", intConta).Value = strSottoCategoria
                        dgDettagli("col_Marca", intConta).Value = strMarca

                        dgDettagli(nCol_Descrizione, intConta).Value = strDescrizioneFatt
                        dgDettagli(nCol_UnitàM, intConta).Value = strUnitàMisura
                        dgDettagli(nCol_IDTipoConto, intConta).Value = intIDTipoConto

                        ' Picks the edit icon for the line. Type 5 always gets the enabled icon
                        ' and type 99 always the disabled one. Any other type is enabled only when
                        ' it has an article. For example, type 3 with IDarticolo 0 gets
                        ' edita_InRigaDIsabled.
                        Select Case intIDTipoArticolo
                            Case 5
                                dgDettagli("col_ModArticolo", intConta).Value = My.Resources.edita_InRiga
                            Case 99
                                dgDettagli("col_ModArticolo", intConta).Value = My.Resources.edita_InRigaDIsabled
                            Case Else
                                If intIDarticolo = 0 Then
                                    dgDettagli("col_ModArticolo", intConta).Value = My.Resources.edita_InRigaDIsabled
                                Else
                                    dgDettagli("col_ModArticolo", intConta).Value = My.Resources.edita_InRiga
                                End If
                        End Select
                        ' Type 99 lines get empty text in the VAT, cost centre, account and price
                        ' history columns. All other lines get either a description with "
                        ' (Apri...)" appended or a placeholder prompt when the ID is 0.
                        If intIDTipoArticolo <> 99 Then

                            If intIDCodiceIva = 0 Then
                                dgDettagli(nCol_AliquotaIVA, intConta).Value = "Selezionare Aliquota"
                            Else
                                ' Looks up the VAT description separately for every line that has
                                ' a VAT code. A document with N such lines makes N extra calls.
                                dgDettagli(nCol_AliquotaIVA, intConta).Value = SQL_RicavaDescrIva(intIDCodiceIva).ToString & "  (Apri...)"
                            End If

                            If intIDCentroDiCosto = 0 Then
                                dgDettagli(ncol_CentroDiCosto, intConta).Value = "Centri di Costo  (Apri...)"
                            Else
                                ' The description is trimmed before the suffix is added, so
                                ' trailing spaces in the stored text do not widen the gap before
                                ' "(Apri...)".
                                Dim strDescrCdicosto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID = " & intIDCentroDiCosto))
                                dgDettagli(ncol_CentroDiCosto, intConta).Value = strDescrCdicosto & "  (Apri...)"
                            End If

                            If intIDTipoConto = 0 Then
                                dgDettagli(ncol_TipoConto, intConta).Value = "Tipo di Conto  (Apri...)"
                            Else
                                ' The same lookup-and-suffix pattern for the account type, one
                                ' scalar query per line whose IDTipoConto is not 0.
                                Dim strNomeTipoConto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & intIDTipoConto)) & "  (Apri...)"
                                dgDettagli(ncol_TipoConto, intConta).Value = strNomeTipoConto
                            End If

                            dgDettagli(nCol_StoricoPrz, intConta).Value = "Storico Prezzi"
                        Else
                            dgDettagli(nCol_StoricoPrz, intConta).Value = ""
                            dgDettagli(nCol_AliquotaIVA, intConta).Value = ""
                            dgDettagli(ncol_CentroDiCosto, intConta).Value = ""
                            dgDettagli(ncol_TipoConto, intConta).Value = ""
                        End If

                        ' Only lines tied to an article show a warehouse cell. Free lines with
                        ' IDarticolo 0 get an empty one. The hidden colIDMagazzino cell below is
                        ' filled in both cases.
                        If intIDarticolo <> 0 Then
                            If intIDMagazzino = 0 Then
                                dgDettagli(nCol_Magazzino, intConta).Value = "Magazzino  (Apri...)"
                            Else
                                Dim strNomeMagazzino As String = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino)) & "  (Apri...)"
                                dgDettagli(nCol_Magazzino, intConta).Value = strNomeMagazzino
                            End If
                        Else
                            dgDettagli(nCol_Magazzino, intConta).Value = ""
                        End If
                        dgDettagli("colIDMagazzino", intConta).Value = intIDMagazzino

                        dgDettagli(nCol_Quantità, intConta).Value = decQtaFatt
                        dgDettagli(nCol_PrzUnit4dec, intConta).Value = decPrzUnit4Dec

                        ' The excluding-VAT price is the stored unit price unchanged. The
                        ' including-VAT price is worked out from that price and the VAT code ID by
                        ' CalcoloIVA.
                        dgDettagli(ncol_PrzIvaEscl, intConta).Value = decPrzUnit4Dec
                        dgDettagli(ncol_PrzIvaIncl, intConta).Value = CalcoloIVA(decPrzUnit4Dec, intIDCodiceIva)
                        dgDettagli(nCol_Sconto1, intConta).Value = decSconto1
                        dgDettagli(nCol_Sconto2, intConta).Value = decSconto2
                        dgDettagli(nCol_Sconto3, intConta).Value = decSconto3
                        dgDettagli(nCol_Sconto4, intConta).Value = decSconto4
                        dgDettagli(nCol_Sconto5, intConta).Value = decSconto5

                        dgDettagli(nCol_TotImponibile, intConta).Value = decTotImponibile
                        dgDettagli(nCol_TotImposta, intConta).Value = decTotImposta

                        dgDettagli(nCol_IDarticolo, intConta).Value = intIDarticolo
                        dgDettagli(nCol_IDCodIva, intConta).Value = intIDCodiceIva
                        ' The year comes from the form's intAnnoDocumento, not from the row, so
                        ' every line loaded here shows the same year.
                        dgDettagli(nCol_Anno, intConta).Value = intAnnoDocumento
                        dgDettagli(nCol_IDCategorie, intConta).Value = intCategorie

                        dgDettagli(nCol_IDDocIncluso, intConta).Value = intIDDocIncluso
                        dgDettagli(nCol_IDTipoDocIncluso, intConta).Value = intIDTipoDocIncluso

                        ' Holds the flag chosen above, from Scarica for type 21 and from Carica
                        ' otherwise.
                        dgDettagli(nCol_CaricaMagazzino, intConta).Value = bolEseguiCaricoArticolo
                        dgDettagli(nCol_SerialeLotto, intConta).Value = strSerialeLotto
                        ' The lot dates go through DbDateValue, so each cell gets whatever that
                        ' helper returns for a missing date.
                        dgDettagli(ncol_DataScadLotto, intConta).Value = DbDateValue(datScadenzaLotto)
                        dgDettagli(nCol_DataProdLotto, intConta).Value = DbDateValue(datProduzioneLotto)
                        dgDettagli(nCol_IDTipologiaArt, intConta).Value = intIDTipoArticolo

                        dgDettagli(ncol_IDTaglia, intConta).Value = intIDTaglia
                        dgDettagli(ncol_IDColore, intConta).Value = intIDColore
                        dgDettagli(ncol_Colore, intConta).Value = stColore
                        dgDettagli(ncol_Taglia, intConta).Value = strTaglia

                        dgDettagli("IdFornRiferimento", intConta).Value = intIDForRif
                        dgDettagli("NomeFornitoreRif", intConta).Value = strNomeForRif
                        ' Current stock is looked up per line, with the article, warehouse, type,
                        ' size, colour, lot serial, lot dates and reference supplier as keys, and
                        ' 0 as the last argument. The value shown is the stock when the form loads
                        ' and is not refreshed here.
                        dgDettagli(ncol_Giacenza, intConta).Value = SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDarticolo, intIDMagazzino, intIDTipoArticolo, strTaglia, stColore,
                                                                                                              strSerialeLotto, datScadenzaLotto, datProduzioneLotto, intIDForRif, 0)
                        ' Price cells use the standard numeric format with the decimals set in
                        ' preferences, read again for each line. If it returns 4, the format is
                        ' "N4" and 12.5 shows as 12.5000. The two amount cells that follow are
                        ' given text from FormatNumber rather than decimals, so code that reads
                        ' them back gets a String.
                        dgDettagli(ncol_PrzIvaEscl, intConta).Style.Format = "N" & CStr(SQL_intNumDecPrz())
                        dgDettagli(ncol_PrzIvaIncl, intConta).Style.Format = "N" & CStr(SQL_intNumDecPrz())

                        'formatta i totali secondo preferenze nell'apposito programma
                        dgDettagli(nCol_TotImponibile, intConta).Style.Format = "N" & CStr(SQL_intNumDecTotDoc())

                        'inserisce nella colonna Importo presente nella DataGrid dgDettagli il valore di decTotImponibile
                        dgDettagli(nCol_Importo, intConta).Value = FormatNumber(decTotImponibile, SQL_intNumDecTotDoc())
                        'inserisce nella colonna Importo IVA pres nella DataGrid dgDettagli il valore di calcola il totale del documento ivato
                        dgDettagli(ncol_ImportoIvato, intConta).Value = FormatNumber(CalcImportoTotaleRiga(decTotImponibile, decTotImposta), SQL_intNumDecTotDoc())


                        ' Types 5 and 99 have empty Case branches, so their quantities are left
                        ' out of the total. For example, lines of 3 (type 1), 2 (type 5) and 4
                        ' (type 1) give a total of 7.
                        Select Case intIDTipoArticolo
                            Case 5
                            Case 99
                            Case Else
                                decQta = decQta + decQtaFatt
                        End Select

                        ' Has no lasting effect, because intConta is read again from RowCount at
                        ' the top of the next pass.
                        intConta += 1
                    Loop

                End Using

            End Using

            ' Set only after the reader and connection are disposed. The total uses the quantity
            ' decimal setting, so with 2 decimals a total of 7 shows as "Tot. Qtà: 7.00".
            lblTotQta.Text = "Tot. Qtà: " & FormatNumber(decQta, SQL_intNumDecQta())

            ' Runs only after every line is in dgDettagli and is skipped if any step above throws.
            RicalcolaSaldoPagamenti()
        Catch ex As Exception
            ' The message always shows the main query text, even when the error came from one of
            ' the per-line lookups or from filling the grid.
            MessageBox.Show("Errore in SQLvisDettDocCaricato:" & vbNewLine & ex.Message & vbNewLine & vbNewLine & "SQL:" & vbNewLine & strSQL, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the document totals with CalcoloTotali first, then runs RicalcolaSaldoPagamenti,
    ''' the same call that ends SQLvisDettDocCaricato.
    ''' </summary>
    Private Sub btnRicalcola_Click(sender As Object, e As EventArgs)

        CalcoloTotali()

        RicalcolaSaldoPagamenti()

    End Sub

End Class
