Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Text
Imports System.Xml
Imports Microsoft.ReportingServices.Diagnostics.Utilities
Imports System.Data.OleDb

Partial Public Class frmRegistraArt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalculates the ten sales price lists of one article, one pass per list ID. For each list
    ''' it reads that row's fixed amount, markup, first discount, VAT code and automatic-update
    ''' flag. It rewrites Prezzo and PrezzoIvato only when the flag is set, then optionally rounds
    ''' the gross price according to TAB_PARAMETRI.
    ''' </summary>
    Public Sub AggiornaListini(ByVal intIDArticolo As Integer, ByVal intIDCodIvaArt As Integer, ByVal valPrzAcq As Decimal, ByVal valListino1 As Decimal, _
                            ByVal valListino2 As Decimal, ByVal valListino3 As Decimal, ByVal valListino4 As Decimal, ByVal valListino5 As Decimal, _
                            ByVal valListino6 As Decimal, ByVal valListino7 As Decimal, ByVal valListino8 As Decimal, ByVal valListino9 As Decimal, ByVal valListino10 As Decimal)
        Dim cmdInsert As SqlCommand
        Dim valPrzBase As Decimal
        Dim strSelPrezzo As String
        Dim intIDCodiceIva As Integer
        Dim intIDIvaDaUsare As Integer
        Dim strSelAliquotaIva As String
        Dim intAgg As Integer
        Dim bitAggAutomDaPrzBase As Boolean

        'Questa funzione determina all'interno di ogni carica prezzo da inserire in listino a seconda del listino in questione
        intAgg = 1
        ' Each pass handles list intAgg independently, and the counter is only incremented at the
        ' very end of the body, so every branch inside must fall through to it.
        Do While intAgg <= 10
            'Prezzo acquisto
            strSelPrezzo = Convert.ToString(VariabiliGlobali.cl._sqlScalar_dec("SELECT ImportoFisso FROM TabListiniPrezzi WHERE IDListino = '" & intAgg & "' AND IDArticolo ='" & intIDArticolo & "'"))
            strSelPrezzo = strSelPrezzo.ToString.Replace(",", ".")
            'Percentuale di ricarico
            Dim strSelPercRicarico As String = Convert.ToString(VariabiliGlobali.cl._sqlScalar_dec("SELECT percRicarico FROM TabListiniPrezzi WHERE IDListino = '" & intAgg & "' AND IDArticolo ='" & intIDArticolo & "'"))
            strSelPercRicarico = strSelPercRicarico.ToString.Replace(",", ".")
            'Sconto1
            Dim strScontoSel As String = Convert.ToString(VariabiliGlobali.cl._sqlScalar_dec("SELECT Sconto1 FROM TabListiniPrezzi WHERE IDListino = '" & intAgg & "' AND IDArticolo ='" & intIDArticolo & "'"))
            strScontoSel = strScontoSel.ToString.Replace(",", ".")

            'Fine parametri per prezzi senza iva scontati
            'ID codice iva
            intIDCodiceIva = VariabiliGlobali.cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDListino = '" & intAgg & "' AND IDArticolo ='" & intIDArticolo & "'", Nothing)
            If intIDCodiceIva = 0 Then
                intIDIvaDaUsare = intIDCodIvaArt
            Else
                intIDIvaDaUsare = intIDCodiceIva
            End If
            'Recupero Iva
            strSelAliquotaIva = "(SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = '" & intIDIvaDaUsare & "')"



            ' AggAutomDaPrzBase decides whether the computed prices are written for this list;
            ' when it is false the stored prices are left as they are, although the rounding step
            ' below can still change them.
            bitAggAutomDaPrzBase = VariabiliGlobali.cl.sqlScalar_bit("SELECT AggAutomDaPrzBase FROM TabListiniPrezzi WHERE IDListino = '" & intAgg & "' AND IDArticolo ='" & intIDArticolo & "'")

            ' Picks the explicit price given for this list; zero means none was given and the
            ' purchase price becomes the base. For example, valListino3 = 0 with valPrzAcq = 80
            ' gives a base of 80 for list 3.
            Select Case intAgg
                Case 1
                    If valListino1 <> 0 Then
                        valPrzBase = valListino1
                    Else
                        valPrzBase = valPrzAcq
                    End If
                Case 2
                    If valListino2 <> 0 Then
                        valPrzBase = valListino2
                    Else
                        valPrzBase = valPrzAcq
                    End If
                Case 3
                    If valListino3 <> 0 Then
                        valPrzBase = valListino3
                    Else
                        valPrzBase = valPrzAcq
                    End If
                Case 4
                    If valListino4 <> 0 Then
                        valPrzBase = valListino4
                    Else
                        valPrzBase = valPrzAcq
                    End If
                Case 5
                    If valListino5 <> 0 Then
                        valPrzBase = valListino5
                    Else
                        valPrzBase = valPrzAcq
                    End If
                Case 6
                    If valListino6 <> 0 Then
                        valPrzBase = valListino6
                    Else
                        valPrzBase = valPrzAcq
                    End If
                Case 7
                    If valListino7 <> 0 Then
                        valPrzBase = valListino7
                    Else
                        valPrzBase = valPrzAcq
                    End If
                Case 8
                    If valListino8 <> 0 Then
                        valPrzBase = valListino8
                    Else
                        valPrzBase = valPrzAcq
                    End If
                Case 9
                    If valListino9 <> 0 Then
                        valPrzBase = valListino9
                    Else
                        valPrzBase = valPrzAcq
                    End If
                Case 10
                    If valListino10 <> 0 Then
                        valPrzBase = valListino10
                    Else
                        valPrzBase = valPrzAcq
                    End If
            End Select
            ' The base price also goes into SQL text, so its comma is replaced by a dot as for the
            ' values read above.
            Dim strValrPrzBase As String = Convert.ToString(valPrzBase)
            strValrPrzBase = strValrPrzBase.ToString.Replace(",", ".")
            ' Net price = (B + B×R/100 + F) − (B + B×R/100 + F)×S/100. With base 100, markup 30,
            ' fixed amount 5 and discount 10: 100 + 30 + 5 = 135, and 135 − 13.5 = 121.5.
            Dim strCalcola As String = "((" & strValrPrzBase & " + (" & strValrPrzBase & " * " & strSelPercRicarico & ") / 100) + " & strSelPrezzo & ") - ((((" & strValrPrzBase & " + (" & strValrPrzBase & " * " & strSelPercRicarico & ") / 100) + " & strSelPrezzo & ") * " & strScontoSel & ") / 100)"
            strSelAliquotaIva = strSelAliquotaIva.ToString.Replace(",", ".")
            ' Gross price wraps the whole net expression and adds net × rate / 100; with a 22 rate
            ' the example gives 121.5 + 26.73 = 148.23.
            Dim strCalcolaIvato As String = "((" & strCalcola & ") + (((" & strCalcola & ") * (" & strSelAliquotaIva & ")) / 100))"
            ' The dot replacement is applied again to the composed texts, so it covers every
            ' number inside them.
            strCalcola = strCalcola.ToString.Replace(",", ".")
            strCalcolaIvato = strCalcolaIvato.ToString.Replace(",", ".")
            If bitAggAutomDaPrzBase = True Then
                Dim sqlStr As String = _
                " UPDATE TabListiniPrezzi " & _
                " SET [Prezzo] = " & strCalcola & ",[PrezzoIvato] = " & strCalcolaIvato & " WHERE IDListino = '" & CInt(intAgg) & "' AND IDArticolo = '" & CInt(intIDArticolo) & "'"
                ' The expression is evaluated by SQL Server inside the UPDATE; no computed value
                ' comes back to this method.
                cl._sql_comando(sqlStr, "")
            End If

            ' __________________ Arrotonda listini di vendita __________________
            ' Verifico il flag di arrotondamento dei listini di vendita nei parametri
            Dim bitArrotondaListiniVendita As Boolean = cl.sqlScalar_bit("SELECT bitArrotondaListiniVendita FROM TAB_PARAMETRI ")
            ' Se il flag = True
            If bitArrotondaListiniVendita = True Then
                ' Selezione prezzo Ivato del listino in oggetto (che è stato sul database inserito come non arrotondato)
                Dim decPrzIvatoDaArrotondare As Decimal = cl._sqlScalar_dec("select PrezzoIvato from TabListiniPrezzi WHERE IDListino = '" & intAgg & "' AND IDArticolo = '" & intIDArticolo & "'")

                ' Arrotondamento
                decPrzIvatoDaArrotondare = Decimal.Round(decPrzIvatoDaArrotondare, 1, MidpointRounding.AwayFromZero)

                ' Calcolo prezzo imponibile dal prezzo ivato che sto per inserire nel database
                ' 1 - Uso l'idcodiceiva del listino (o dell'articolo se il listino non lo ha) con cui è stato calcolato il prezzo ivato
                ' 2 - non posso fare lo scorporo del valore prezzoivato nel database che al momento sara ancora vecchio, quindi lo ottengo in funzione del prezzo ivato appena arrotondato
                '     Applico quindi la funzione che mi restituisce il prezzo da inserire nel database come prezzo netto a seconda dell'aliquota contenuta in idcodiceiva
                Dim decPrezzoNonIvato As Decimal
                ' Runs whenever the parameter flag is set: the stored PrezzoIvato was read back
                ' and rounded to one decimal away from zero (148.23 becomes 148.2, 148.25 becomes
                ' 148.3). The net price is then re-derived using the same VAT code that was used
                ' above to build the gross price.

                ' The net price comes from the rounded gross price rather than from the stored
                ' net, so the two saved prices stay consistent with each other.
                decPrezzoNonIvato = Modulo_IvaPredefinita.scorporoIVA(decPrzIvatoDaArrotondare, intIDIvaDaUsare)
                ' Ora salvo entrambi sul database
#Region "parametrizzo la queri in SQLX per i campi DECIMAL con il . "
                ' Here the prices are passed as typed decimal parameters, so no comma-to-dot
                ' conversion is needed, unlike the text-built UPDATE above.
                Dim sqlUpdate As String = "UPDATE TabListiniPrezzi SET [Prezzo] = @Prezzo ,[PrezzoIvato] = @PrezzoIvato  WHERE IDListino = '" & CInt(intAgg) & "' AND IDArticolo = '" & CInt(intIDArticolo) & "'"
                Dim cmd As SqlCommand = cl._command_for_SqlCommand(sqlUpdate)
                cmd.Parameters.AddWithValue("@Prezzo", decPrezzoNonIvato)
                cmd.Parameters.AddWithValue("@PrezzoIvato", decPrzIvatoDaArrotondare)

                Try
                    ' The command's connection is opened and closed around this single statement.
                    cmd.Connection.Open()
                    cmd.ExecuteNonQuery()
                    cmd.Connection.Close()
                Catch ex As Exception
                    ' A failure shows the message and the loop carries on with the next list.
                    MessageBox.Show(ex.Message)
                Finally
                    cmd.Connection.Close()
                End Try
#End Region

            End If
            ' __________________ FINE Arrotonda listini di vendita __________________
            intAgg = intAgg + 1
        Loop
    End Sub
    ''' <summary>
    ''' Updates the purchase price of a matched article. It first writes the net and gross price
    ''' plus five discounts to the supplier price record, then the price and descriptive data to the
    ''' article record. The gross price is computed from the article's VAT code.
    ''' </summary>
    Public Sub AggiornaPrzAcquisto(ByVal intIDArt As Integer, ByVal przAcqForn As Decimal, ByVal strCodArticolo As String, ByVal strDescrizioneProd As String, _
                    ByVal intIDCategoriaProd As Integer, ByVal intIDTipologia As Integer, ByVal intIDForn As Integer, _
                    ByVal Sc1Forn As Decimal, ByVal Sc2Forn As Decimal, ByVal Sc3Forn As Decimal, ByVal Sc4Forn As Decimal, ByVal Sc5Forn As Decimal)




        Dim intIDCodIva As Integer
        ' An article ID of zero means the line has no matching article, and nothing is written.
        If intIDArt <> 0 Then
            If opzAggPrzForn.Checked = True Then 'Aggiorno il prezzo di acquisto in anagrafica e sulla tabella forn fornitori
                intIDCodIva = SQL_IDCodIvaArt(intIDArt, 0)
                ' The gross price is derived from przAcqForn with the article's VAT code; the
                ' discounts go only to the supplier price record.
                SQL_AggPrezzoFornitore(intIDArt, _
                                       intIDForn, _
                                       przAcqForn, _
                                       Modulo_IvaPredefinita.CalcoloIVA(przAcqForn, intIDCodIva), _
                                       Sc1Forn, Sc2Forn, Sc3Forn, Sc4Forn, Sc5Forn)

                ' Runs after the supplier update with the same VAT code; the discounts are not
                ' passed to the article record.
                SQL_AggiornaPrezzoInARTICOLI_PROD(intIDArt, przAcqForn, intIDCodIva, strCodArticolo, strDescrizioneProd, intIDCategoriaProd, intIDTipologia)
            End If

        End If
    End Sub


    ''' <summary>
    ''' Scans the grid for a row whose line number equals NumRIga and whose seleziona box is
    ''' checked, returning True on the first match. When no row matches, the loop ends without a
    ''' Return and the Boolean function yields its default, False.
    ''' </summary>
    Public Function VerificaSelectInDg(ByVal NumRIga As String) As Boolean
        For Each row As DataGridViewRow In dgArticoli.Rows
            If row.Cells("colNumLinea").Value = NumRIga And row.Cells("seleziona").Value = True Then

                Return True
            End If
        Next
    End Function
    ''' <summary>
    ''' Copies the document's detail lines into MovimentazioneArticoli with a single INSERT …
    ''' SELECT. The document type chooses the bit column that filters the lines, and the movement
    ''' type decides whether each quantity counts as loaded or unloaded. Values of the document
    ''' header are written as literals into every copied row.
    ''' </summary>
    Public Sub procedAggMovimenti(ByVal intIDDOc As Integer, ByVal strTipoMovimento As String, ByVal intIDAnagrafica As Integer, _
                           ByVal strRagSocCL As String, ByVal strDescrizioneDoc As String, ByVal intIDUtenteCorrente As Integer, ByVal intIDTipoContatto As Integer, ByVal dteDataOperazione As Date, ByVal intTipoDocumento As Integer, _
                           ByVal strNumFattFornitore As String, ByVal strDataFattFornitore As String)
        'Qta scaricata = SI
        Dim bitRiservato As Boolean = True


        ' Opens its own connection for this one statement and closes it after execution.
        Dim connessione As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString)
        connessione.Open()
        Try
        Dim strCampoCaricoScarico As New StringBuilder
        Dim strCampoTabella As String ' Memorizza il nome della colonna BIT che serve per selezionare solo gli articoli caricati/scaricati
        ' Types 10 and 15 copy only lines flagged Carica, while types 14 and 21 copy only lines
        ' flagged Scarica; no other type sets the column suffix.
        If intTipoDocumento = 10 Then                                           'ENTRATA MERCE DA FORNITORE DDT - FATTURA
            strCampoTabella = ".Carica"
        ElseIf intTipoDocumento = 15 Then                                       'ENTRATA MERCE DA FORNITORE
            strCampoTabella = ".Carica"
        ElseIf intTipoDocumento = 14 Or intTipoDocumento = 21 Then   'USCITA MERCE PER RESO AL FORNITORE
            strCampoTabella = ".Scarica"
        End If
        ' "SCARICO" puts 0 in Caricato and the line quantity in Scaricato. Any other value,
        ' Nothing included, does the reverse: a line of 6 pieces gives Caricato 6 and Scaricato 0.
        If strTipoMovimento = "SCARICO" Then
            strCampoCaricoScarico.Append(",'0' ,[Quantità] ")
        Else
            strCampoCaricoScarico.Append(", [Quantità] ,'0' ")
        End If

        ' Per-line fields are copied from TabDocumenti_Dettaglio. PrzUnitarioIvato is
        ' PrezzoAcquisto plus its VAT (10 at 22 gives 12.2), ImportoTotIvato is taxable plus tax,
        ' and warehouse and account type names come from correlated subqueries. Lines with
        ' IDArticolo 0 or IDTipologiaArticolo 5 are excluded.
        Dim strsqlString As String = "INSERT INTO MovimentazioneArticoli ([DataOperazione],[IDcategorie],[categoria],[IDArticolo],[CodiceArticolo],[Descrizione],[IDAnagrafica]," & _
                                                                             "[RagSociale_DescNominativo],[Caricato] ,[Scaricato],[PrezzoUnitario],[IDRegistro],[Causale]," & _
                                                                             "[AnnoDocumento],[percRicarico],[IDListino],[IDDocumento],[IDTipoDoc],[IDMagazzino] ,[IDArtAssemblato]," & _
                                                                             "[IDUtente],[IDAliqIva],[AliqIva],[IDAzienda],[TipoContatto],[QtaInArrivo],[PrzUnitarioIvato],[ImportoTotale] ," & _
                                                                             "[ImportoTotIvato],[EcoContributo],[Sconto1],[Sconto2],[Sconto3],[Sconto4], [Sconto5],[IDDettDoc],[Magazzino]," & _
                                                                             "[IDTipoConto],[TipologiaConto],[TipoMovimento] ,[SerialeLotto],[Scadenza],[IDTipologiaArticolo],[DataFattFornitore],[NumFattFornitore],[IDTaglia],[Taglia],[IDColore],[Colore],[IdFornitoreRiferimento],[NomeFornitoreRiferimento],[DataProduzioneLotto],[Reso], " & _
                                                                             "[InVisione],[OperazioneArtInVisione]) " & _
                                                                            " SELECT  '" & FormattaDataISO(dteDataOperazione) & "'," & _
                                                                                     "[IDcategorie] ,[categoria] ,[IDArticolo] ," & _
                                                                                     "[CodiceArticolo] ,[Descrizione] ,'" & intIDAnagrafica & "','" & Apici(strRagSocCL) & "'" & strCampoCaricoScarico.ToString.Substring(0) &
                                                                                     ",[PrezzoAcquisto] ,'0' ,'" & Apici(strDescrizioneDoc) & "'," & _
                                                                                     "[AnnoDocumento]  ,[percRicarico]  ,[Listino] ,[IDDocumento] ,[IDTipoDocumento] ,[IDMagazzino] ,'0' ,'" & intIDUtenteCorrente & "'," &
                                                                                     "[IDCodiceIva] ,[AliquotaIVA] ,'" & intIDAziendaCorrente & "','" & intIDTipoContatto & "','0' ," & _
                                                                                     "[PrezzoAcquisto] + (([PrezzoAcquisto] * [AliquotaIva]) /100) ,[TotaleImponibile] ," & _
                                                                                     "[TotaleImponibile] + [TotaleImposta] ,[EcoContributo] ,[Sconto1] ,[Sconto2] ,[Sconto3] ,[Sconto4] ,[Sconto5] ,'0' ," & _
                                                                                     "(SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = TabDocumenti_Dettaglio.IDMagazzino) ,[IDTipoConto] ," & _
                                                                                     "(SELECT Tipologia FROM Tab_TipoConto WHERE IDTipoConto = TabDocumenti_Dettaglio.IDTipoConto) ,@TipoMovimento" & _
                                                                                     ",[SerialeLotto] ,[Scadenza] ,[IDTipologiaArticolo] ,@DataFattFornitore,@NumFattFornitore,[IDTaglia] ,[Taglia] ,[IDColore] ,[Colore],[IdFornitoreRiferimento],[NomeFornitoreRiferimento],[DataProduzioneLotto],[Reso],[InVisione],[OperazioneArtInVisione] " & _
                                                                                     "FROM  TabDocumenti_Dettaglio" & " WHERE TabDocumenti_Dettaglio.IDDocumento = '" & intIDDOc & "'" & " AND " & "TabDocumenti_Dettaglio" & strCampoTabella & " = '" & bitRiservato & "'" & _
                                                                                     " AND TabDocumenti_Dettaglio.IDArticolo <> 0" & _
                                                                                     "AND TabDocumenti_Dettaglio.IDTipologiaArticolo <> 5"
        Dim cmdInsert As New SqlCommand(strsqlString, connessione)
        ' If() turns a Nothing argument into an empty string, so the parameter always carries a
        ' value instead of being sent as a parameter without one.
        cmdInsert.Parameters.AddWithValue("@TipoMovimento", If(strTipoMovimento, String.Empty))
        cmdInsert.Parameters.AddWithValue("@DataFattFornitore", If(strDataFattFornitore, String.Empty))
        cmdInsert.Parameters.AddWithValue("@NumFattFornitore", If(strNumFattFornitore, String.Empty))
        ' The INSERT runs when the command executes; no rows are read back.
        cmdInsert.ExecuteNonQuery()
        Finally
            connessione.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Applies the five discounts in cascade, each on the price already discounted, then multiplies
    ''' by the quantity. Price 100 with discounts 10 and 5 gives 90, then 85.5, and a quantity of 2
    ''' gives 171, not the 170 of a flat 15 percent.
    ''' </summary>
    Public Function CalcImportXQtaESconti(ByVal przUnitario As Decimal, ByVal qta As Decimal, ByVal valSc1 As Decimal, ByVal valsc2 As Decimal, ByVal valsc3 As Decimal, ByVal valsc4 As Decimal, ByVal valsc5 As Decimal) As Decimal
        Dim ValConSc1, valConSc2, valConsc3, valConScc4, ValConSc5 As Decimal

        ValConSc1 = przUnitario - ((przUnitario * valSc1) / 100)
        valConSc2 = ValConSc1 - ((ValConSc1 * valsc2) / 100)
        valConsc3 = valConSc2 - ((valConSc2 * valsc3) / 100)
        valConScc4 = valConsc3 - ((valConsc3 * valsc4) / 100)
        ValConSc5 = valConScc4 - ((valConScc4 * valsc5) / 100)
        przUnitario = qta * ValConSc5
        Return przUnitario
    End Function 'CalcImportXQtaESconti
    ''' <summary>
    ''' Tax = taxable amount × rate / 100, with the rate looked up from the VAT code; 200 at a 22
    ''' rate gives 44.
    ''' </summary>
    Public Function CalcImpostaRiga(ByVal IntIDCodIva As Integer, ByVal valImponibileRiga As Decimal) As Decimal
        valImponibileRiga = valImponibileRiga
        'Calcolo Iva
        Dim strAliquotaIva As Decimal = Mod_TabCodiciIva.SQL_RicavaAliqIva(IntIDCodIva)
        Return CDec((valImponibileRiga * strAliquotaIva) / 100)
    End Function
    ''' <summary>
    ''' Line total including tax, the second input usually coming from CalcImpostaRiga.
    ''' </summary>
    Public Function CalcImportoTotaleRiga(ByVal valImponibileRiga As Decimal, ByVal valImpostaRiga As Decimal) As Decimal
        Return valImponibileRiga + valImpostaRiga
    End Function
    ''' <summary>
    ''' Reloads the file on every call and selects the nodes at strPathNode under the root element.
    ''' It returns the text of child strTAG from the first node only, "" when that node lacks the
    ''' tag, and Nothing when no node matches or the file cannot be loaded or queried.
    ''' </summary>
    Public Function _RicavaValoreTag_(ByVal pathNOmeFIle As String, ByVal strTAG As String, ByVal strPathNode As String) As String
        Try

            'carico il documento XML in buffer
            Dim xd As XmlDocument = New XmlDocument()
            Dim xnlist As XmlNodeList
            Dim xi As XmlNode
            Dim strValoreTag As String

            '*** carico il contenuto dell'XML
            xd.Load(pathNOmeFIle)

            '*** scorro la struttura dati e prendo tutto l'albero
            xnlist = xd.DocumentElement.SelectNodes(strPathNode)


            ' The Return inside the loop means only the first matching node is ever examined.
            For Each xi In xnlist

                If VerificaEsistenzaNodo(xi, strTAG) = True Then
                    strValoreTag = xi.SelectSingleNode(strTAG).InnerText
                Else
                    strValoreTag = ""
                End If

                Return strValoreTag
            Next

        Catch ex As Exception
            ' Any load or query failure becomes Nothing, which callers concatenating the result
            ' treat as an empty string.
            Return Nothing
        End Try
    End Function
    Private Sub btnImporta_AutoSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImporta.AutoSizeChanged

    End Sub

    ''' <summary>
    ''' Refuses the import when article codes are already associated, before anything is written.
    ''' Otherwise it registers the document from the XML file, refreshes the owner's file list and
    ''' opens the registered document.
    ''' </summary>
    Private Sub btnImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporta.Click

        If VerificaCodArtExistInDg() = True Then
            MessageBoxAutoClose.Show("Sono stati inseriti dei codici articoli già associati.", "attenzione")
            Exit Sub
        End If


        Try


            Attendere.Show()
            Me.Cursor = Cursors.WaitCursor
            RegistraDoc(_sNOmeFIle)
            ' The owner must be an ImportaXML form; any other owner throws an exception, which is
            ' caught below after registration has already run.
            DirectCast(Me.Owner, ImportaXML).VisFileXML()

            ' Reads the ID from txtIDDocReg, so it runs after registration; an empty box makes it
            ' do nothing.
            VisualizzaDocRegistrato()
            Attendere.Close()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' On failure the wait form is closed and the cursor restored before the message
            ' appears, so the form is not left blocked.
            Attendere.Close()
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Opens the form that matches the document type. The invoice kind is looked up for every type
    ''' but used only by type 2. Types 4, 11, 14 and 15 open nothing, and any exception is swallowed
    ''' silently.
    ''' </summary>
    Private Sub VisualizzaDoc(ByVal intIDTipoDoc As Integer, ByVal intIDDoc As Integer)
        Try

            Dim strTipoFatt As String = SQL_RicavaTipoFatt(intIDDoc)
            Select Case intIDTipoDoc

                Case 2
                    ApriDocumentoDiVendita(Me, intIDDoc, 2, strTipoFatt)
                Case 12
                    ApriDocumentoDiVendita(Me, intIDDoc, 12, Nothing)
                ' Types 10 and 3 also remind the user to update the payment schedule after the
                ' form opens.
                Case 10 'ENTRATA MERCE DA FORNITORE DDT/FATTURA
                    ApriRegFattCarico(Me, intIDDoc, intIDTipoDoc)
                    MessageBoxAutoClose.Show("Aggiornare la scheda Scadenze Pagamenti", "attenzione")
                Case 16
                    ApriResoDaCliente(Me, intIDDoc, intIDTipoDoc)
                Case 13
                    ApriRegNotaAccFornitore(Me, intIDDoc) 'Nota Accredito da fornitore
                Case 3
                    ApriFatturaFornitore(Me, intIDDoc)
                    MessageBoxAutoClose.Show("Aggiornare la scheda Scadenze Pagamenti", "attenzione")
                Case 4
                Case 11
                Case 14 'USCITA MERCE PER RESO AL FORNITORE -> NOTA DI CREDITO
                Case 15 'ENTRATA MERCE DA FORNITORE
            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the goods-in registration form for an existing document, provided the user has the
    ''' privilege for that type. The form is configured in order: type, type selection, field
    ''' clearing, document load, installments, then Show. Afterwards a payment description
    ''' referencing the supplier invoice is written.
    ''' </summary>
    Public Sub ApriRegFattCarico(ByVal frm As Form, ByVal intIDFattura As Integer, ByVal intIDTipoDoc As Integer)
        Dim fCarico As New Form_FattCaricoMagazzino
        ' Without the privilege the form is created but never shown, and no description is
        ' written.
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = True Then
            fCarico.Owner = frm
            fCarico.Registra = False
            fCarico.intTipoDocumento = intIDTipoDoc
            fCarico.SelezionaTipoDoc()
            fCarico.PulisciCampi()
            fCarico.SQLVIsualizzaDocumento(intIDFattura)
            fCarico.InserisciRateInCollectionDaPulsante(True)
            fCarico.Show()

            ' __________ Inserimento descrizione in fattura per riferimento nota di credito ______________ 20/04/2020
            Try
                ' Ricavo dati da inserire nella descrizione
                Dim pathNOmeFIle As String = _sNOmeFIle
                Dim strNumFatt, strNOme, strCognome, strRagSoc, strNumDOcReg As String
                Dim dteDocosDataFatt, dteDataDocReg As Date
                Dim strDataStrFatt, strDataStrDOcReg As String

                Dim strDescrTipoDoc As String = DSFiltraDescrDocumento(intIDTipoDoc)

                ' Each tag is read from the file in _sNOmeFIle, so this works only while that path
                ' still points to the imported XML.
                strNumFatt = _RicavaValoreTag_(pathNOmeFIle, "Numero", "FatturaElettronicaBody/DatiGenerali/DatiGeneraliDocumento")
                strNOme = _RicavaValoreTag_(pathNOmeFIle, "Nome", "FatturaElettronicaHeader/CedentePrestatore/DatiAnagrafici/Anagrafica")
                strCognome = _RicavaValoreTag_(pathNOmeFIle, "Cognome", "FatturaElettronicaHeader/CedentePrestatore/DatiAnagrafici/Anagrafica")
                ' Surname then name; when the supplier has neither tag both parts are empty, and
                ' the Trim below reduces the result to an empty string.
                strRagSoc = strCognome & " " & strNOme

                ' The tag text is converted implicitly to Date; if it cannot be converted, the
                ' empty Catch skips the payment description while the form stays open.
                dteDocosDataFatt = _RicavaValoreTag_(pathNOmeFIle, "Data", "FatturaElettronicaBody/DatiGenerali/DatiGeneraliDocumento")
                strDataStrFatt = dteDocosDataFatt.ToShortDateString
                strNumDOcReg = cl.sqlScalar_str("SELECT NumeroDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDFattura & "'")
                dteDataDocReg = cl.sqlScalar_date("SELECT DataDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDFattura & "'")
                strDataStrDOcReg = dteDataDocReg.ToShortDateString

                ' Produces text of the form "<type> N° 123 (Surname Name)  del <invoice date> -
                ' Reg. Doc. N. 45 effettuato il <registration date>", mixing XML values with the
                ' stored number and date.
                Dim strDescrFinale As String = strDescrTipoDoc & " N° " & strNumFatt & " (" & Trim(strRagSoc) & ")  del " & strDataStrFatt & " - Reg. Doc. N. " & strNumDOcReg & " effettuato il " & strDataStrDOcReg

                fCarico.ScriviNeiPagamenti(intIDFattura, strDescrFinale)
            Catch
            End Try

            ' __________ FINE Inserimento descrizione in fattura per riferimento nota di credito ______________

        End If




    End Sub
    Private Sub lnkVisDocRegistrato_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVisDocRegistrato.LinkClicked

        VisualizzaDocRegistrato()

    End Sub
    ''' <summary>
    ''' Converts and opens only when txtIDDocReg has text, using the type stored in _intTipoDoc.
    ''' </summary>
    Public Sub VisualizzaDocRegistrato()
        Dim intIDDoc As Integer
        If VerificaLunghezzaNulla.Len2(txtIDDocReg.Text) <> 0 Then
            intIDDoc = CInt(txtIDDocReg.Text)
            VisualizzaDoc(_intTipoDoc, intIDDoc)
        End If
    End Sub
    Private Sub chkSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSeleziona.Click
        SelezionaArticoliDaImportare()
    End Sub
    ''' <summary>
    ''' Copies the master checkbox state to every grid row, except rows whose line number is -1,
    ''' which are always left unchecked whatever the toggle says.
    ''' </summary>
    Public Sub SelezionaArticoliDaImportare()
        Dim row As Integer = 0
        Dim bitSeleziona As Boolean
        If chkSeleziona.Checked = False Then
            bitSeleziona = False
        Else
            bitSeleziona = True
        End If
        ' Row index runs from 0 up to RowCount − 1; the loop stops exactly when it reaches
        ' RowCount.
        Do Until row = dgArticoli.RowCount

            If dgArticoli.Rows(row).Cells("colNumLinea").Value = -1 Then
                dgArticoli.Rows(row).Cells("seleziona").Value = False
            Else
                dgArticoli.Rows(row).Cells("seleziona").Value = bitSeleziona
            End If

            row += 1
        Loop
    End Sub
    ''' <summary>
    ''' Colours the notes column by its text. "NON PRESENTE" is tested first because it also
    ''' contains "PRESENTE": a note "ARTICOLO NON PRESENTE" turns orange, while a note containing
    ''' only "PRESENTE" turns light green.
    ''' </summary>
    Private Sub dgArticoli_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgArticoli.CellFormatting
        'assume I have some prior knowledge about the data types of my columns
        If dgArticoli.Columns(e.ColumnIndex).Name = "colNote" Then
            If e.Value IsNot Nothing Then
                Dim cellvalue As String = e.Value
                If cellvalue.IndexOf("NON PRESENTE") > -1 Then
                    e.CellStyle.BackColor = Color.Orange
                ElseIf cellvalue.IndexOf("PRESENTE") > -1 Then
                    e.CellStyle.BackColor = Color.LightGreen
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rewrites a cell value as month/day/two-digit year without zero padding, the year cut with
    ''' Substring(2).
    ''' </summary>
    Private Shared Sub ShortFormDateFormat(ByVal formatting As DataGridViewCellFormattingEventArgs)
        If formatting.Value IsNot Nothing Then
            Try
                Dim dateBuilder As New StringBuilder()
                ' Parsing uses the current culture; text that is not a date raises FormatException
                ' and leaves the cell value unchanged.
                Dim theDate As DateTime = DateTime.Parse(formatting.Value.ToString())
                dateBuilder.Append(theDate.Month)
                dateBuilder.Append("/")
                dateBuilder.Append(theDate.Day)
                dateBuilder.Append("/")
                dateBuilder.Append(theDate.Year.ToString().Substring(2))
                formatting.Value = dateBuilder.ToString()
                formatting.FormattingApplied = True
            Catch ex As FormatException
                ' Set to False in case another CellFormatting event handler
                ' provides a valid formatted value
                formatting.FormattingApplied = False
            End Try
        End If
    End Sub

End Class
