Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.Win32.SafeHandles
Imports Zen.Barcode

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    ' TabDocumenti_Dettaglio

    ''' Inserisce direttamente in una riga di dettaglio un articolo non di magazzino, ovvero da seriale o transito
    Public Sub InserisciArticoloSerialeInRiga(ByVal QtaInsArticolo As Single, ByVal intIDMagazzino As Integer, ByVal intIDArt As Integer,
                                          ByVal strSerialeLotto As String, ByVal DataScadenzaLotto As Date?, ByVal ValintIDFornRif As Integer,
                                          ByVal ValstrFornRif As String, ByVal DataProduzioneLotto As Date?, ByVal intRiga As Integer)
        ' Fills an existing detail row in place. Any failure inside is reported in a message box
        ' and nothing is rethrown, so the row may be left partly filled.
        Try
            ' Rejects a non-positive article ID, an index outside the grid and the placeholder new
            ' row; in these cases the call returns without touching any cell.
            If intIDArt <= 0 Then Exit Sub
            If intRiga < 0 OrElse intRiga >= dgDettagli.Rows.Count Then Exit Sub
            If dgDettagli.Rows(intRiga).IsNewRow Then Exit Sub
            ' Qui non verificare alcuna giacenza
            Dim intIDTipologiaArt As Integer = 0
            ' The article's typology drives three later steps: the lot and expiry formatting, the
            ' stock query and the value stored in the row.
            intIDTipologiaArt = cl._sqlScalar_int("SELECT IDTipologiaArticolo FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)
            dgDettagli.Item(nCol_Quantità, intRiga).Value = QtaInsArticolo
            Dim strMagazzino As String
            ' Warehouse fallback chain. Zero means no warehouse was given, so the default from
            ' TAB_PARAMETRI is used, and 1 is used if that is also zero. For example, a call with
            ' 0 and a default of 3 puts warehouse 3 in the row.
            If intIDMagazzino = 0 Then
                Dim id As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                If id <> 0 Then
                    intIDMagazzino = id
                Else
                    intIDMagazzino = 1
                End If
            End If
            strMagazzino = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino))
            ' The visible link cell shows the warehouse name followed by "  (Apri...)", so its
            ' text is not the bare name. The numeric ID is kept separately in colIDMagazzino for
            ' later lookups.
            dgDettagli.Item(nCol_Magazzino, intRiga).Value = strMagazzino & "  (Apri...)"
            dgDettagli.Item("colIDMagazzino", intRiga).Value = intIDMagazzino
            ' Formatting runs before the lot, expiry and production values are written, and those
            ' values are then placed into the cells it prepared.
            FormattaCellaLottiEScadenze(intRiga, intIDTipologiaArt)
            FormattaCellaPrezziEImporti(intRiga)
            ' A Nothing serial or lot is stored as an empty string. Missing dates become empty
            ' cells, and a present date is stored without its time part.
            dgDettagli.Item(nCol_SerialeLotto, intRiga).Value = If(strSerialeLotto, "")
            If DataScadenzaLotto.HasValue Then
                dgDettagli.Item(ncol_DataScadLotto, intRiga).Value = DataScadenzaLotto.Value.Date
            Else
                dgDettagli.Item(ncol_DataScadLotto, intRiga).Value = Nothing
            End If
            dgDettagli.Item(nCol_IDTipologiaArt, intRiga).Value = intIDTipologiaArt
            dgDettagli.Item("IdFornRiferimento", intRiga).Value = ValintIDFornRif
            dgDettagli.Item("NomeFornitoreRif", intRiga).Value = If(ValstrFornRif, "")
            If DataProduzioneLotto.HasValue Then
                dgDettagli.Item("DataProdLotto", intRiga).Value = DataProduzioneLotto.Value.Date
            Else
                dgDettagli.Item("DataProdLotto", intRiga).Value = Nothing
            End If
            ' Stock is computed for this exact combination of article, warehouse, typology, lot,
            ' expiry, production date and supplier, so two rows of the same article with different
            ' lots show different stock.
            dgDettagli.Item(ncol_Giacenza, intRiga).Value = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArt, intIDMagazzino, intIDTipologiaArt,
                                                                                                                             Nothing, Nothing, If(strSerialeLotto, ""),
                                                                                                                             DataScadenzaLotto, DataProduzioneLotto, ValintIDFornRif, 0)
            ' Totals are recalculated only after every cell has been filled, so CalcoliInDettagli
            ' sees the final quantity and the final warehouse.
            CalcoliInDettagli(intRiga)
            SelezionaRigaInserita(intRiga)
            If VariabiliGlobali.CollectionArtInDoc.Count > 0 Then
                intRiga += 1
            End If
        Catch ex As Exception
            ' Error text shown to the user; the exception message is appended after a line break.
            MessageBox.Show("Errore durante l'inserimento del seriale/lotto in riga." & vbCrLf & ex.Message,
                            "Inserimento seriale/lotto", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub FiltraDocInclusi(intIDDoc As Integer, intTipoDoc As Integer)
        ' The grid is rebuilt from scratch on each call, so repeated calls do not accumulate rows.
        dgDocInclusi.Rows.Clear()
        Dim dsDocINcl As DataSet = Mod_FunzioniSQL.DSTabDocGenerati(intIDDoc, intTipoDoc)

        For i As Integer = 0 To dsDocINcl.Tables(0).Rows.Count - 1
            Dim intArt As Integer = 0
            Dim intDocIncl, intTipoDocIncl, intIDAnagr As Integer
            Dim strNomeAnagr, strTipoDocIncl, strNumeroDocIncl, strDataDoc As String
            Dim decImporto As Decimal

            ' Grid column layout: 0 is always 0; 1 and 2 are the included document's ID and type;
            ' 3 is the counterpart name; 4 is the type description; 5 is the number; 6 is the date
            ' as text; 7 is the counterpart ID; 8 and 9 are the document passed in; 10 is the net
            ' amount. ScriviRifDocIncluso reads columns 1 and 2 back.
            strTipoDocIncl = dsDocINcl.Tables(0).Rows(i)("DescrizioneDoc")
            strNumeroDocIncl = dsDocINcl.Tables(0).Rows(i)("Numerazione")
            strDataDoc = dsDocINcl.Tables(0).Rows(i)("DataDocumento")
            intDocIncl = dsDocINcl.Tables(0).Rows(i)("IDDocIncluso")
            intTipoDocIncl = dsDocINcl.Tables(0).Rows(i)("IDTipoDocIncluso")
            strNomeAnagr = dsDocINcl.Tables(0).Rows(i)("RagSociale_Nominativo")
            intIDAnagr = dsDocINcl.Tables(0).Rows(i)("IDAnagrafica")
            decImporto = dsDocINcl.Tables(0).Rows(i)("NettoAPagare")
            Dim nr As Integer = 0
            ' nr is taken from RowCount before Add and is then used as the index of the row being
            ' written.
            nr = dgDocInclusi.RowCount
            dgDocInclusi.Rows.Add()
            dgDocInclusi.Item(0, nr).Value = intArt
            dgDocInclusi.Item(1, nr).Value = intDocIncl
            dgDocInclusi.Item(2, nr).Value = intTipoDocIncl
            dgDocInclusi.Item(3, nr).Value = strNomeAnagr
            dgDocInclusi.Item(4, nr).Value = strTipoDocIncl
            dgDocInclusi.Item(5, nr).Value = strNumeroDocIncl
            dgDocInclusi.Item(6, nr).Value = strDataDoc
            dgDocInclusi.Item(7, nr).Value = intIDAnagr
            ' Every row carries the ID and type of the document passed in, which is the document
            ' that includes it, not the included document.
            dgDocInclusi.Item(8, nr).Value = intIDDoc
            dgDocInclusi.Item(9, nr).Value = intTipoDoc
            dgDocInclusi.Item(10, nr).Value = decImporto
            nr = nr + 1

        Next

    End Sub

    ' Scrive i riferimenti in TabDocumenti_Dettaglio
    Public Sub ScriviRifDocIncluso(intIDDoc As Integer, intIDTipoDoc As Integer)

        Try
            ' A non-positive document ID or type ends the method before any database work.
            If intIDDoc <= 0 Then Exit Sub
            If intIDTipoDoc <= 0 Then Exit Sub
            Dim intIDDocEfftettivo As Integer = intIDDoc  ' ID del documento corrente in salvataggio
            Dim intTipoDocEffettivo As Integer = intIDTipoDoc
            Dim intIDDocIncl As Integer = 0
            Dim intTipoDocIncl As Integer = 0


            ' Se non ci sono documenti inclusi, inutile continuare
            If dgDocInclusi Is Nothing OrElse dgDocInclusi.RowCount = 0 Then Exit Sub
            ' convFunc1 and convFunc3 turn Nothing, DBNull or an unconvertible value into 0
            ' instead of throwing. A row with no value therefore falls into the "<> 0" skip tests
            ' further down.
            Dim convFunc1 As Func(Of Object, Integer) = Function(valore)
                                                            ' Se nullo o DBNull => 0
                                                            If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                                Return 0
                                                            End If
                                                            Try
                                                                Return Convert.ToInt32(valore)
                                                            Catch
                                                                Return 0
                                                            End Try
                                                        End Function
            ' Quantity converter. It parses with the current culture, so text such as "2,5" reads
            ' as 2.5 under a comma-decimal culture. Missing or unparsable values become 0.
            Dim convFunc2 As Func(Of Object, Single) = Function(valore)
                                                           ' Se nulla o DBNull => 0.0
                                                           If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                               Return 0.0F
                                                           End If
                                                           Try
                                                               ' Converte, ad es. in Single
                                                               Return Convert.ToSingle(valore, Globalization.CultureInfo.CurrentCulture)
                                                           Catch
                                                               Return 0.0F
                                                           End Try
                                                       End Function
            Dim convFunc3 As Func(Of Object, Integer) = Function(valore)
                                                           ' Se nulla o DBNull => 0
                                                           If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                               Return 0
                                                           End If
                                                           Try
                                                               ' Converte in Integer
                                                               Return Convert.ToInt32(valore)
                                                           Catch
                                                               Return 0
                                                           End Try
                                                       End Function
            ' First pass: the saved detail rows of this document that carry both an article and an
            ' included document. Each row of included type 4 adds its quantity to the delivered
            ' quantity on the included document's line for the same article.
            Dim ds As DataSet = SQL_DSTabDocumentoDettaglio(" WHERE IDDocumento = " & intIDDoc & " AND IDArticolo <> 0  AND IDDocIncluso <> 0", Nothing)
            If ds IsNot Nothing AndAlso ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                Dim intIDArt As Integer = 0
                Dim decQtaInFattura As Single = 0

                For i = 0 To ds.Tables(0).Rows.Count - 1
                    intIDDocIncl = convFunc1(ds.Tables(0).Rows(i)("IDDocIncluso")) '  ID del documento incluso nell'ordine del fornitore
                    intIDArt = convFunc1(ds.Tables(0).Rows(i)("IDArticolo"))
                    decQtaInFattura = convFunc2(ds.Tables(0).Rows(i)("Quantità"))
                    intTipoDocIncl = convFunc1(ds.Tables(0).Rows(i)("IDTipoDocIncluso"))
                    ' Only included documents of type code 4 get their delivered quantities
                    ' updated. The same code is passed as the type of document to include in
                    ' MnuOrdineAlFornitore_Click.
                    If intTipoDocIncl = 4 Then
                        AggiornaDettagliQtaInDocInclusi(intIDDocIncl, intIDArt, decQtaInFattura)
                    End If
                Next

            End If
            ' Scorro tutte le righe del dettaglio documento (dgDocInclusi)
            For i = 0 To dgDocInclusi.RowCount - 1
                ' Salto eventuale riga "nuova" vuota
                If dgDocInclusi.Rows(i).IsNewRow Then Continue For

                ' Ricavo IDDocumento e IDTipoDocumento, se presente qualcosa in cella
                intIDDocIncl = convFunc3(dgDocInclusi.Item(1, i).Value)
                ' Second pass, over the included-documents grid. Column 1 holds the included ID
                ' and column 2 its type, as written by FiltraDocInclusi. Rows whose ID is missing
                ' or not numeric read as 0 and are skipped.
                intTipoDocIncl = convFunc3(dgDocInclusi.Item(2, i).Value)

                If intIDDocIncl <> 0 Then
                    ' The status is either "più Documenti" or this form's document description, as
                    ' chosen by ScriviStatoDocINcluso. It is then stored on the included document
                    ' together with the ID and type of the document being saved.
                    Dim strStatoIncluso As String = ScriviStatoDocINcluso(intIDDocIncl, intTipoDocIncl)

                    ' Imposto lo stato di emissione del documento incluso
                    ' Aggiorna lo stato di emissione della fattura riferita

                    SQL_ReimpostaStatoEmissioneFattura(intIDDocIncl, intTipoDocIncl, strStatoIncluso, intIDDocEfftettivo, intTipoDocEffettivo)

                    ' Imposto evaso per documento incluso, se previsto
                    If intTipoDocIncl = 4 AndAlso SQL_SommaQtaDaConsegnare(intIDDocIncl) <= 0.0F Then
                        ' The quantity updates of the first pass have already run at this point,
                        ' so the remaining-quantity check is made on the updated lines. Only then
                        ' is Evaso set to True on the included document; it is never set back to
                        ' False here.
                        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                            conn.Open()
                            Dim strSql As String = "UPDATE TabDocumenti SET [Evaso] = @Evaso " &
                                       "WHERE IDDocumento = @IDDocumento"
                            Using cmd As New SqlClient.SqlCommand(strSql, conn)
                                cmd.Parameters.Add("@Evaso", SqlDbType.Bit).Value = True
                                cmd.Parameters.Add("@IDDocumento", SqlDbType.Int).Value = intIDDocIncl
                                cmd.ExecuteNonQuery()
                            End Using
                        End Using
                    End If


                End If

            Next
        Catch ex As Exception
            ' Error text shown to the user; the exception message is appended after a line break.
            MessageBox.Show("Errore durante la scrittura dei riferimenti dei documenti inclusi." & vbCrLf & ex.Message,
                            "Documenti inclusi", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Counts how many distinct documents reference the given included document and returns the
    ''' status text for it.
    ''' </summary>
    Public Function ScriviStatoDocINcluso(ByVal intIDDocIncluso As Integer, intIDTipoDocIncluso As Integer) As String
        Dim strNewDocIncluso As String
        Dim strSQL As String
        Dim cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)

        ' GROUP BY over the four ID columns keeps one row per referencing document and type, so
        ' several detail lines of the same document count once.
        strSQL = "SELECT IDDocumento, IDTipoDocumento, IDDocIncluso, IDTipoDocIncluso" _
               & " FROM  TabDocumenti_Dettaglio" _
               & " GROUP BY IDDocumento, IDTipoDocumento, IDDocIncluso, IDTipoDocIncluso" _
               & " HAVING (IDDocIncluso = '" & intIDDocIncluso & "') AND (IDTipoDocIncluso = '" & intIDTipoDocIncluso & "')"

        Dim cm As New SqlClient.SqlDataAdapter(strSQL, cn)
        Dim dsDoc As New DataSet()

        cn.Open()
        Try
            cm.Fill(dsDoc, "TabDocumenti_Dettaglio")
        Finally
            cn.Close()
        End Try

        ' Two or more referencing documents give "più Documenti". One, or none, gives
        ' strDescrizioneDocumento. For example, an order taken into two delivery notes yields two
        ' groups and therefore "più Documenti".
        If dsDoc.Tables("TabDocumenti_Dettaglio").Rows.Count > 1 Then
            strNewDocIncluso = "più Documenti"
        Else
            strNewDocIncluso = strDescrizioneDocumento
        End If

        Return strNewDocIncluso
    End Function
    ''' <summary>
    ''' Adds a delivered quantity to each line of an included document with the article and
    ''' recomputes what is still to deliver, from that line's total Quantità.
    ''' </summary>
    Public Sub AggiornaDettagliQtaInDocInclusi(ByVal intIDDocIncluso As Integer, ByVal inIDArt As Integer, ByVal valQtaInFattura As Single)
        Dim sWhere As String
        Dim decQtaConsegnata As Single
        Dim Quantità As Single
        ' The same filter, narrowed to each line's IDRiga, selects the lines to read and the line
        ' to update, so the values written belong to the row that was read.
        sWhere = " WHERE IDDocumento = '" & intIDDocIncluso & "' AND IDArticolo = '" & inIDArt & "'"

        Dim dsDocDett_1 As DataSet = SQL_DSTabDocumentoDettaglio(sWhere, Nothing)
        For i = 0 To dsDocDett_1.Tables(0).Rows.Count - 1
            decQtaConsegnata = dsDocDett_1.Tables(0).Rows(i)("QtaConsegnata")
            Quantità = dsDocDett_1.Tables(0).Rows(i)("Quantità")
            ' Worked example: a line with Quantità 10 and QtaConsegnata 4 that receives 3 becomes
            ' QtaConsegnata 7 and QtaDaConsegnare 3. If no row matches, nothing is updated.
            Dim decQtaConsegnataAggiornata As Single = decQtaConsegnata + valQtaInFattura
            Dim decQtaDaCOnsegnareAggiornata As Single = Quantità - decQtaConsegnataAggiornata
            ' The new quantities and the line go in as parameters, while the row filter reuses the
            ' text built in sWhere.
            Dim StrSql As String = "UPDATE TabDocumenti_Dettaglio " _
                        & "SET [QtaConsegnata] = @QtaConsegnata ," _
                        & "[QtaDaConsegnare] = @QtaDaConsegnare " & sWhere & " AND IDRiga = @IDRiga"

            ' Using closes the connection even if ExecuteNonQuery throws; the exception itself still
            ' goes to the caller.
            Using cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                Dim cm As New SqlClient.SqlCommand(StrSql, cn)
                cm.Parameters.AddWithValue("@QtaConsegnata", decQtaConsegnataAggiornata)
                cm.Parameters.AddWithValue("@QtaDaConsegnare", decQtaDaCOnsegnareAggiornata)
                cm.Parameters.AddWithValue("@IDRiga", dsDocDett_1.Tables(0).Rows(i)("IDRiga"))
                cn.Open()
                cm.ExecuteNonQuery()
                cn.Close()
            End Using
        Next

    End Sub


    ''' <summary>
    ''' These focus handlers pass the sender to YellowColor on entry and to WhiteColor on exit,
    ''' which marks the box being edited. All the destination address boxes follow this pattern.
    ''' </summary>
    Private Sub txtRagSoc_D_GotFocus(sender As Object, e As System.EventArgs) Handles txtRagSoc_D.GotFocus
        YellowColor(CType(sender, TextBox))
    End Sub

    Private Sub txtRagSoc_D_LostFocus(sender As Object, e As System.EventArgs) Handles txtRagSoc_D.LostFocus
        WhiteColor(CType(sender, TextBox))
    End Sub

    Private Sub txtIndirizzo_D_GotFocus(sender As Object, e As System.EventArgs) Handles txtIndirizzo_D.GotFocus
        YellowColor(CType(sender, TextBox))
    End Sub

    Private Sub txtIndirizzo_D_LostFocus(sender As Object, e As System.EventArgs) Handles txtIndirizzo_D.LostFocus
        WhiteColor(CType(sender, TextBox))
    End Sub

    Private Sub txtCittà_D_GotFocus(sender As Object, e As System.EventArgs) Handles txtCittà_D.GotFocus
        YellowColor(CType(sender, TextBox))
    End Sub

    Private Sub txtCittà_D_LostFocus(sender As Object, e As System.EventArgs) Handles txtCittà_D.LostFocus
        WhiteColor(CType(sender, TextBox))
    End Sub

    Private Sub txtProvincia_D_GotFocus(sender As Object, e As System.EventArgs) Handles txtProvincia_D.GotFocus
        YellowColor(CType(sender, TextBox))
    End Sub

    Private Sub txtProvincia_D_LostFocus(sender As Object, e As System.EventArgs) Handles txtProvincia_D.LostFocus
        WhiteColor(CType(sender, TextBox))
    End Sub

    Private Sub txtCap_D_GotFocus(sender As Object, e As System.EventArgs) Handles txtCap_D.GotFocus
        YellowColor(CType(sender, TextBox))
    End Sub

    Private Sub txtCap_D_LostFocus(sender As Object, e As System.EventArgs) Handles txtCap_D.LostFocus
        WhiteColor(CType(sender, TextBox))
    End Sub

    Private Sub txtPIVA_D_GotFocus(sender As Object, e As System.EventArgs) Handles txtPIVA_D.GotFocus
        YellowColor(CType(sender, TextBox))
    End Sub

    Private Sub txtPIVA_D_LostFocus(sender As Object, e As System.EventArgs) Handles txtPIVA_D.LostFocus
        WhiteColor(CType(sender, TextBox))
    End Sub

    Private Sub txtCF_D_GotFocus(sender As Object, e As System.EventArgs) Handles txtCF_D.GotFocus
        YellowColor(CType(sender, TextBox))
    End Sub

    Private Sub txtCF_D_LostFocus(sender As Object, e As System.EventArgs) Handles txtCF_D.LostFocus
        WhiteColor(CType(sender, TextBox))
    End Sub

    Private Sub btnComuneD1_Click(sender As System.Object, e As System.EventArgs) Handles btnComuneD1.Click

        Try
            ' intElementoSel is reset before the dialog opens, so a value still 0 afterwards means
            ' nothing was picked, as opposed to a value left over from an earlier lookup.
            intElementoSel = 0
            Dim OldCom As String = Trim(txtCittà_D.Text)
            My.Forms.Elenco_ComuniRegistrati.ShowDialog()
            ' With no selection the city text is put back as it was, and the CAP and province are
            ' left untouched.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                txtCittà_D.Text = OldCom
            Else
                ' A selected municipality fills city, CAP and province from the lookup row.
                Dim dsCom As DataSet = DSFiltraDatiComune("", intElementoSel)
                For i As Integer = 0 To dsCom.Tables(0).Rows.Count - 1
                    txtCittà_D.Text = dsCom.Tables(0).Rows(i)("Comune")
                    txtCap_D.Text = dsCom.Tables(0).Rows(i)("CAP")
                    txtProvincia_D.Text = dsCom.Tables(0).Rows(i)("Sigla")
                Next
                'Nazione " IT "
                Dim sNazione As String
                ' Choosing a municipality from this list always sets the country to the
                ' description stored for ISO code IT.
                sNazione = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = 'IT'"))
                Me.cmbNazione_D.Text = sNazione
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same reset-open-check pattern as the municipality button. The country picked in the list is
    ''' looked up by IDStato and its description is written to cmbNazione_D.
    ''' </summary>
    Private Sub btnNazioneD_Click(sender As System.Object, e As System.EventArgs) Handles btnNazioneD.Click

        Try

            intElementoSel = 0
            Dim Old As String = Trim(cmbNazione_D.Text)
            AperturaForm.visStati()
            ' A zero selection restores the text that was in the box before the list opened.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                cmbNazione_D.Text = Old
            Else
                Dim sNazione As String
                sNazione = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE IDStato = '" & intElementoSel & "'"))
                Me.cmbNazione_D.Text = sNazione
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LinkRicavaCF_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkRicavaCF.LinkClicked

        ' The tax code generator leaves its result in Risposta, which is read just below.
        AperturaForm.GeneraCodFiscale(Me, Nothing, Nothing, Nothing, Nothing)
        ' An empty box receives the generated code directly. An existing code is replaced only
        ' after the user answers Yes.
        If Risposta <> Nothing Then
            If VerificaLunghezzaNulla.Len2(txtCF_D.Text) = 0 Then
                txtCF_D.Text = Risposta
            Else
                If MessageBox.Show("Aggiornare il codice fiscale presente?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                    txtCF_D.Text = Risposta
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Returns True when the document may proceed. A missing ID, or "0", fails in every case; for
    ''' type codes other than 16 the supplier's note number is also required.
    ''' </summary>
    Public Function VerificaInserimentoFornitore() As Boolean
        ' Type code 16 asks for a customer instead of a supplier and does not require a note
        ' number.
        If intTipoDocumento = TDocumento.DDT_VENDITA Then
            If VerificaLunghezzaNulla.Len2(txtIDFornitore.Text) = 0 Or txtIDFornitore.Text = "0" Then
                MessageBoxAutoClose.Show("Selezionare un Cliente dall'Archivio!", "Attenzione")
                Return False
            Else
                Return True
            End If
        Else
            If VerificaLunghezzaNulla.Len2(txtIDFornitore.Text) = 0 Or txtIDFornitore.Text = "0" Then
                MessageBoxAutoClose.Show("Selezionare un Fornitore dall'Archivio!", "Attenzione")
                Return False
            Else
                ' On a missing note number the focus moves to that box, so the user can type it
                ' straight away.
                If VerificaLunghezzaNulla.Len2(txtNumDDT.Text) = 0 Or txtNumDDT.Text = Nothing Then
                    MessageBoxAutoClose.Show("Inserire numero DDT fornitore!", "Attenzione")
                    txtNumDDT.Focus()
                    Return False
                Else
                    Return True
                End If
            End If
        End If
    End Function

    Private Sub MnuOrdineAlFornitore_Click(sender As Object, e As System.EventArgs) Handles MnuOrdineAlFornitore.Click
        If VerificaInserimentoFornitore() = True Then
            ' The validation runs first, so the list opens only when the ID box holds a non-empty
            ' value other than "0". It receives this supplier, the current document type and 4 as
            ' the type of document to include.
            AperturaForm.ApriElencoDocDaIncludere(Me, CInt(txtIDFornitore.Text), intTipoDocumento, 4)
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a secondary numbering series and, when one is chosen, generates the next
    ''' document number for it.
    ''' </summary>
    Private Sub btnNumerazione_Click(sender As System.Object, e As System.EventArgs) Handles btnNumerazione.Click
        Try
            intElementoSel = 0
            Dim sVecchioRif As String
            sVecchioRif = cmbNr2.Text

            AperturaForm.visNumSec()
            ' The combo is reloaded after the dialog and before SelectedValue is set, so a series
            ' chosen in the dialog can be matched.
            Me.PopolaNumSecondaria()
            ' With no choice, the previous series text is restored, and an originally empty series
            ' stays empty.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If VerificaLunghezzaNulla.Len2(sVecchioRif) = 0 Then
                    cmbNr2.Text = Nothing
                Else
                    cmbNr2.Text = sVecchioRif
                End If
            Else
                cmbNr2.SelectedValue = intElementoSel
                intAnnoDocumento = Convert.ToInt32(dteDataRegDoc.Value.Year)
                Dim stringNr2 As String
                If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
                    stringNr2 = ""
                Else
                    stringNr2 = Trim(cmbNr2.Text)
                End If
                ' Here the number carries a year suffix. For example, a result of 15 becomes "15/"
                ' followed by the four-digit registration year. The Validated handlers below write
                ' the number without that suffix.
                txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, stringNr2, intTipoDocumento) & "/" & Convert.ToString(intAnnoDocumento)


            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante il calcolo del numero documento." & vbCrLf & ex.Message,
                            "Numerazione documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the series combo recomputes the number for the current year and series, and does so
    ''' only while Registra is True.
    ''' </summary>
    Private Sub cmbNr2_Validated(sender As Object, e As System.EventArgs) Handles cmbNr2.Validated
        intAnnoDocumento = Convert.ToInt32(dteDataRegDoc.Value.Year)
        If Registra = True Then
            Dim stringNr2 As String
            If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
                stringNr2 = ""
            Else
                stringNr2 = Trim(cmbNr2.Text)
            End If

            ' A blank series is passed as an empty string, so the number is drawn from the
            ' sequence with no secondary series.
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, stringNr2, intTipoDocumento)
        End If


    End Sub

    ''' <summary>
    ''' Changing the registration date can move the document into another year, so the number is
    ''' recomputed from the new year whenever Registra is True.
    ''' </summary>
    Private Sub dteDataRegDoc_Validated(sender As Object, e As System.EventArgs) Handles dteDataRegDoc.Validated
        intAnnoDocumento = Convert.ToInt32(dteDataRegDoc.Value.Year)
        If Registra = True Then
            Dim stringNr2 As String
            If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
                stringNr2 = ""
            Else
                stringNr2 = Trim(cmbNr2.Text)
            End If

            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, stringNr2, intTipoDocumento)
        End If

    End Sub

    ''' <summary>
    ''' Keystroke filter for the expense amount. It keeps digits, backspace, code 24, ".", "," and
    ''' "-". Any other key is replaced with the null character.
    ''' </summary>
    Private Sub txtImportoSpese_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtImportoSpese.KeyPress

        Dim KeyAscii As Short = Microsoft.VisualBasic.Asc(e.KeyChar)
        ' Codes 48 to 57 are the ASCII digits. Anything below them is rejected unless it is one of
        ' the listed exceptions, and anything above them is always rejected.
        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And Not e.KeyChar = "." And Not e.KeyChar = "," And Not e.KeyChar = "-" Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        ' A typed "." is turned into a comma, so either key enters the decimal separator. For
        ' example, typing "." after "12" gives "12,".
        If e.KeyChar = "." Then KeyAscii = 44
        ' A separator is refused as the first character, which also prevents the text from
        ' starting with a comma.
        If txtImportoSpese.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        ' A second comma is refused once one exists after the first position. For example, "12,5"
        ' rejects another ","; a comma can never be at position 0, because of the previous rule.
        If KeyAscii = 44 And txtImportoSpese.Text.IndexOf(",") > 0 Then KeyAscii = 0
        e.KeyChar = Microsoft.VisualBasic.Chr(KeyAscii)

    End Sub

    ''' <summary>
    ''' Same keystroke rules as txtImportoSpese, applied to the VAT rate box.
    ''' </summary>
    Private Sub txtAliqIvaSpesa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtAliqIvaSpesa.KeyPress

        Dim KeyAscii As Short = Microsoft.VisualBasic.Asc(e.KeyChar)
        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And Not e.KeyChar = "." And Not e.KeyChar = "," And Not e.KeyChar = "-" Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        If e.KeyChar = "." Then KeyAscii = 44
        If txtAliqIvaSpesa.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        If KeyAscii = 44 And txtAliqIvaSpesa.Text.IndexOf(",") > 0 Then KeyAscii = 0
        e.KeyChar = Microsoft.VisualBasic.Chr(KeyAscii)

    End Sub

    Private Sub txtImportoSpese_GotFocus(sender As Object, e As System.EventArgs) Handles txtImportoSpese.GotFocus
        YellowColor(CType(sender, TextBox))
    End Sub

    ''' <summary>
    ''' On leaving, the amount is rewritten with the document-total decimal count from the
    ''' parameters table. For example, "12,5" with 2 decimals becomes "12,50" under a comma-decimal
    ''' culture.
    ''' </summary>
    Private Sub txtImportoSpese_LostFocus(sender As Object, e As System.EventArgs) Handles txtImportoSpese.LostFocus
        WhiteColor(CType(sender, TextBox))

        Dim decImportoSpese As Decimal
        ' The text is parsed with the current culture. An empty box, or text that does not
        ' parse, is treated as 0 and formatted as zero.
        Decimal.TryParse(txtImportoSpese.Text, decImportoSpese)
        txtImportoSpese.Text = FormatNumber(decImportoSpese, ModSQL_TabParametri.SQL_intNumDecTotDoc)

    End Sub

    Private Sub txtAliqIvaSpesa_GotFocus(sender As Object, e As System.EventArgs) Handles txtAliqIvaSpesa.GotFocus
        YellowColor(CType(sender, TextBox))
    End Sub

    ''' <summary>
    ''' The VAT rate is normalised the same way as the amount, using the same decimal count from the
    ''' parameters table. It is reformatted before the normal colour is restored.
    ''' </summary>
    Private Sub txtAliqIvaSpesa_LostFocus(sender As Object, e As System.EventArgs) Handles txtAliqIvaSpesa.LostFocus
        Dim decAliqIvaSpesa As Decimal
        Decimal.TryParse(txtAliqIvaSpesa.Text, decAliqIvaSpesa)
        txtAliqIvaSpesa.Text = FormatNumber(decAliqIvaSpesa, ModSQL_TabParametri.SQL_intNumDecTotDoc)

        WhiteColor(CType(sender, TextBox))
    End Sub

End Class
