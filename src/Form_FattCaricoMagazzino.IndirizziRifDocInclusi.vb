Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    '-- Corpo doc---------------------
    '---- dgDettagli-------

    '<Summary> inserire solo il campo riguardante l'inserimento/ricerca del lotto/serial number magari la data di scadenza</summary>
    '<Remarks></remarks>
    Public Sub VerificaArticoloSerialeLottoInDatagrid(ByVal intIDArt As Integer, ByVal qtaDaInserire As Decimal, _
                                                      ByVal intIDMag As Integer, ByVal strNumSerialeLotto As String, _
                                                      ByVal dataScadlotto As Nullable(Of Date), ByVal intIDTipologiaArt As Integer, _
                                                      ByVal intIDTipo_Doc As Integer, ByVal ValintIDFornRif As Integer, _
                                                      ByVal ValstrFornRif As String, ByVal DataProdLotto As Nullable(Of Date))
        Dim a As Single
        Dim IDRigaArtIns As Integer = 0
        Dim intIDArtEsist As Integer = 0
        Dim IDMagEsist As Integer = 0
        Dim intPrezzoEseist As Decimal = 0
        Dim strSerialeLottoEsist As String

        ' The lookup returns 0 when nothing matches, so row 0 is read below and the three-way
        ' comparison decides whether a real match exists; dgDettagli therefore needs at least one
        ' row before this runs.
        IDRigaArtIns = RilevaNumRigaArtSerialeLottoIns(intIDArt, intIDMag, strNumSerialeLotto)
        intIDArtEsist = dgDettagli(nCol_IDarticolo, IDRigaArtIns).Value
        IDMagEsist = dgDettagli.Item("colIDMagazzino", IDRigaArtIns).Value
        intPrezzoEseist = dgDettagli.Item(nCol_PrzUnit4dec, IDRigaArtIns).Value
        ' VB's = on strings treats Nothing and an empty string as equal, so an article without
        ' serial or lot matches a row whose serial cell is empty.
        strSerialeLottoEsist = dgDettagli.Item(nCol_SerialeLotto, IDRigaArtIns).Value

        '--Verificato se esiste sia l'articolo che il numero di seriale/lotto
        If intIDArt = intIDArtEsist And intIDMag = IDMagEsist And strNumSerialeLotto = strSerialeLottoEsist Then
            ' Starting quantity of the matched row; it is written back unchanged unless the
            ' typology-3 branch adds to it.
            a = dgDettagli.Item(nCol_Quantità, IDRigaArtIns).Value
            ' Typology 2 adds a separate row through InserisciArticoloInRiga and returns with the
            ' matched row unchanged; any other value except 3 only refreshes the stock flag and
            ' totals of the matched row.
            If intIDTipologiaArt = 2 Then
                '--Inserimento solo quantità corrispondente al seriale 
                InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, strNumSerialeLotto, dataScadlotto, Nothing, Nothing, _
                                        Nothing, Nothing, Nothing, Nothing, DataProdLotto)
                Exit Sub
            ElseIf intIDTipologiaArt = 3 Then
                '--verifica la presenza uguale
                If MessageBox.Show("Seriali caricati più di una volta! " & vbCrLf & "Vuoi procedere comunque?", My.Application.Info.Title, _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    ' Declining the prompt leaves the grid untouched: no quantity change, no flag,
                    ' no recalculation.
                    Exit Sub
                End If
                ' The Decimal quantity is converted to Single to add to a; e.g. an existing 2 plus
                ' 3 to insert gives 5.
                a = a + Convert.ToSingle(qtaDaInserire)
            End If
            '-----------aggiorno la quantità
            dgDettagli.Item(nCol_Quantità, IDRigaArtIns).Value = a
            ' The stock-load flag of the matched row always follows the current state of
            ' opzMovimentaMagazzino, even when the quantity did not change.
            If Me.opzMovimentaMagazzino.Checked = True Then
                dgDettagli.Item(nCol_CaricaMagazzino, IDRigaArtIns).Value = True
            Else
                dgDettagli.Item(nCol_CaricaMagazzino, IDRigaArtIns).Value = False
            End If
            ' Row totals are recalculated after the quantity is written so they use the new value,
            ' and only then is the row selected.
            CalcoliInDettagli(IDRigaArtIns)
            SelezionaRigaInserita(IDRigaArtIns)
        Else
            InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, strNumSerialeLotto, dataScadlotto, Nothing, Nothing, _
                                    Nothing, Nothing, Nothing, Nothing, DataProdLotto)
        End If
    End Sub

    ''' <summary>
    ''' Scans every row and keeps the last index whose article, warehouse and serial/lot all match;
    ''' e.g. matches at rows 1 and 4 return 4. With no match the result is 0, the same as a match at
    ''' row 0, so callers must compare the row's values again.
    ''' </summary>
    Function RilevaNumRigaArtSerialeLottoIns(ByVal intArt As Integer, ByVal intIDMag As Integer, ByVal strnumSerialeLotto As String)
        Dim num As Integer = 0
        Dim intIDArtEsist As Integer
        Dim IDMagEsist As Integer
        Dim strSerialeLottoEsist As String

        For i As Integer = 0 To dgDettagli.RowCount - 1
            ' Convert.ToInt32 turns an empty (Nothing) cell into 0, so a row without article or
            ' warehouse compares as ID 0.
            intIDArtEsist = Convert.ToInt32(dgDettagli(nCol_IDarticolo, i).Value)
            IDMagEsist = Convert.ToInt32(dgDettagli.Item("colIDMagazzino", i).Value)
            strSerialeLottoEsist = dgDettagli.Item(nCol_SerialeLotto, i).Value
            '--Verificato se esiste sia l'articolo che il numero di seriale/lotto
            If intArt = intIDArtEsist And intIDMag = IDMagEsist And strnumSerialeLotto = strSerialeLottoEsist Then
                num = i
            End If
        Next

        Return num
    End Function

    '----
    '-------------------------------Gestione Documenti inclusi---------------------------------------------------------
    '--New
    Private Sub txtRagSoc_D_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRagSoc_D.GotFocus
        YellowColor(txtRagSoc_D)
    End Sub
    Private Sub txtRagSoc_D_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRagSoc_D.LostFocus
        WhiteColor(txtRagSoc_D)
    End Sub
    Private Sub txtIndirizzo_D_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndirizzo_D.GotFocus
        YellowColor(txtIndirizzo_D)
    End Sub
    Private Sub txtIndirizzo_D_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndirizzo_D.LostFocus
        WhiteColor(txtIndirizzo_D)
    End Sub
    Private Sub txtCittà_D_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCittà_D.GotFocus
        YellowColor(txtCittà_D)
    End Sub
    Private Sub txtCittà_D_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCittà_D.LostFocus
        WhiteColor(txtCittà_D)
    End Sub
    Private Sub txtProvincia_D_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProvincia_D.GotFocus
        YellowColor(txtProvincia_D)
    End Sub
    Private Sub txtProvincia_D_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProvincia_D.LostFocus
        WhiteColor(txtProvincia_D)
    End Sub
    Private Sub txtCap_D_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCap_D.GotFocus
        YellowColor(txtCap_D)
    End Sub
    Private Sub txtCap_D_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCap_D.LostFocus
        WhiteColor(txtCap_D)
    End Sub
    Private Sub txtPIVA_D_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPIVA_D.GotFocus
        YellowColor(txtPIVA_D)
    End Sub
    Private Sub txtPIVA_D_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPIVA_D.LostFocus
        WhiteColor(txtPIVA_D)
    End Sub
    Private Sub txtCF_D_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCF_D.GotFocus
        YellowColor(txtCF_D)
    End Sub
    Private Sub txtCF_D_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCF_D.LostFocus
        WhiteColor(txtCF_D)
    End Sub

    Private Sub btnComuneD1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnComuneD1.Click
        Dim strComuneRecente As String
        Dim dtsComuni As DataSet
        Dim strSiglaProvincia As String

        Try
            ' intElementoSel is shared with the selection dialog; it is reset first so that a
            ' dialog closed without choosing leaves it at its default value.
            intElementoSel = Nothing

            strComuneRecente = Trim(txtCittà_D.Text)

            Elenco_ComuniRegistrati.ShowDialog()

            ' With no selection the city typed before opening the dialog is put back and cap,
            ' province and nation stay as they were.
            If intElementoSel = Nothing Or intElementoSel = Nothing Then
                txtCittà_D.Text = strComuneRecente
                Exit Sub
            End If

            dtsComuni = DSFiltraDatiComune("", intElementoSel)

            ' Every returned row overwrites the three fields, so when several rows come back the
            ' last one wins.
            For i As Integer = 0 To dtsComuni.Tables(0).Rows.Count - 1
                txtCittà_D.Text = dtsComuni.Tables(0).Rows(i).Item("Comune")
                txtCap_D.Text = dtsComuni.Tables(0).Rows(i).Item("CAP")
                txtProvincia_D.Text = dtsComuni.Tables(0).Rows(i).Item("Sigla")
            Next

            ' The nation field is always set from the row whose CodISO is IT, whatever city was
            ' chosen; any exception in this handler is shown in a message box.
            strSiglaProvincia = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = '" & "IT" & "'"))
            cmbNazione_D.Text = strSiglaProvincia
        Catch EX As Exception
            MessageBox.Show(EX.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    Private Sub btnNazioneD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNazioneD.Click
        Dim strRecente As String
        Dim strSiglaNazioni As String

        Try
            ' Same reset-then-check pattern as the city button: visStati is expected to store the
            ' chosen IDStato in intElementoSel.
            intElementoSel = Nothing
            strRecente = Trim(cmbNazione_D.Text)
            visStati()
            If intElementoSel = Nothing Or intElementoSel = Nothing Then
                cmbNazione_D.Text = strRecente
                Exit Sub
            End If

            ' The nation description is looked up by the selected IDStato and replaces the
            ' previous text.
            strSiglaNazioni = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE IDStato = '" & intElementoSel & "'"))

            cmbNazione_D.Text = strSiglaNazioni
        Catch EX As Exception

        End Try
    End Sub
    Private Sub LinkRicavaCF_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkRicavaCF.LinkClicked
        ' GeneraCodFiscale leaves its result in Risposta; an empty field is filled silently, an
        ' existing code is replaced only after the user confirms.
        GeneraCodFiscale(Me, Nothing, Nothing, Nothing, Nothing)

        If Risposta <> Nothing Then
            If Len2(txtCF_D.Text) = 0 Then
                txtCF_D.Text = Risposta
            Else
                If MessageBox.Show("Aggiornare il codice fiscale presente?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    txtCF_D.Text = Risposta
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds dgDocInclusi from scratch with one row per record from DSTabDocGenerati for the
    ''' given document and type. Column 0 is always 0, columns 8 and 9 repeat the parent document ID
    ''' and type, and column 10 holds the net amount to pay.
    ''' </summary>
    Public Sub FiltraDocInclusi(ByVal intIDDoc As Integer, ByVal intTipoDoc As Integer)
        Dim dtsDocIncluso As DataSet
        Dim intNrDocumento As Integer
        Dim intIDDocIncluso As Integer
        Dim intIDTipoDocIncluso As Integer
        Dim strRagSocNominativo As String
        Dim strDescrizTipoDoc As String
        Dim strNumeorazione As String
        Dim strDataDoc As String
        Dim intAnagrafica As Integer
        Dim dcNettoApagare As Decimal
        Dim nr As Integer

        dgDocInclusi.Rows.Clear()

        dtsDocIncluso = DSTabDocGenerati(intIDDoc, intTipoDoc)

        For i As Integer = 0 To dtsDocIncluso.Tables(0).Rows.Count - 1
            intNrDocumento = 0
            strDescrizTipoDoc = dtsDocIncluso.Tables(0).Rows(i).Item("DescrizioneDoc")
            strNumeorazione = dtsDocIncluso.Tables(0).Rows(i).Item("Numerazione")
            strDataDoc = dtsDocIncluso.Tables(0).Rows(i).Item("DataDocumento")
            intIDDocIncluso = dtsDocIncluso.Tables(0).Rows(i).Item("IDDocIncluso")
            intIDTipoDocIncluso = dtsDocIncluso.Tables(0).Rows(i).Item("IDTipoDocIncluso")
            strRagSocNominativo = dtsDocIncluso.Tables(0).Rows(i).Item("RagSociale_Nominativo")
            intAnagrafica = dtsDocIncluso.Tables(0).Rows(i).Item("IDAnagrafica")
            dcNettoApagare = dtsDocIncluso.Tables(0).Rows(i).Item("NettoAPagare")

            nr = 0
            ' RowCount taken before Rows.Add is the index of the row being added, and the
            ' following cell writes target that index.
            nr = dgDocInclusi.RowCount
            dgDocInclusi.Rows.Add()
            dgDocInclusi.Item(0, nr).Value = intNrDocumento
            dgDocInclusi.Item(1, nr).Value = intIDDocIncluso
            dgDocInclusi.Item(2, nr).Value = intIDTipoDocIncluso
            dgDocInclusi.Item(3, nr).Value = strRagSocNominativo
            dgDocInclusi.Item(4, nr).Value = strDescrizTipoDoc
            dgDocInclusi.Item(5, nr).Value = strNumeorazione
            dgDocInclusi.Item(6, nr).Value = strDataDoc
            dgDocInclusi.Item(7, nr).Value = intAnagrafica
            dgDocInclusi.Item(8, nr).Value = intIDDoc
            dgDocInclusi.Item(9, nr).Value = intTipoDoc
            dgDocInclusi.Item(10, nr).Value = dcNettoApagare

            nr = nr + 1
        Next
    End Sub
    ''' <summary>
    ''' Exits early on a non-positive ID or type, or on an empty grid. First it updates the
    ''' delivered quantities on type-4 included documents from this document's detail rows. Then,
    ''' for each grid row, it writes the status and back reference and, for type 4, marks the
    ''' included document Evaso once nothing remains to deliver. Quantities must be updated before
    ''' the check so SQL_SommaQtaDaConsegnare sees the new values.
    ''' </summary>
    Public Sub ScriviRifDocIncluso(ByVal intIDDoc As Integer, ByVal intIDTipoDoc As Integer)
        Try
            If intIDDoc <= 0 Then Exit Sub
            If intIDTipoDoc <= 0 Then Exit Sub

            Dim IDDoc As Integer = intIDDoc
            Dim intIDTipoDoc_Doc As Integer = intIDTipoDoc

            Dim IDDocIncluso As Integer = 0
            Dim intIDTipoDocIncluso As Integer = 0

            ' Verifica che dgDocInclusi esista e contenga righe
            If dgDocInclusi Is Nothing OrElse dgDocInclusi.RowCount = 0 Then
                Exit Sub
            End If

            ' Usa conversione sicura invece di CType che può lanciare
            Dim function1 As Func(Of Object, Integer) = Function(valore)
                                                            If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                                Return 0
                                                            Else
                                                                Try
                                                                    Return Convert.ToInt32(valore)
                                                                Catch

                                                                    Return 0
                                                                End Try
                                                            End If
                                                        End Function

            ' Same fallback-to-zero rule for quantities; string values are parsed with the current
            ' culture, so "2,5" reads as 2.5 under a comma-decimal culture.
            Dim function2 As Func(Of Object, Single) = Function(valore)
                                                           If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                               Return 0.0F
                                                           Else
                                                               Try

                                                                   Return Convert.ToSingle(valore, Globalization.CultureInfo.CurrentCulture)
                                                               Catch

                                                                   Return 0.0F
                                                               End Try
                                                           End If
                                                       End Function

            Dim function3 As Func(Of Object, Integer) = Function(valore)
                                                            If valore Is Nothing OrElse valore Is DBNull.Value Then
                                                                Return 0
                                                            Else
                                                                Try
                                                                    Return Convert.ToInt32(valore)
                                                                Catch

                                                                    Return 0
                                                                End Try
                                                            End If
                                                        End Function

            ' Only detail lines of this document that carry both an article and an
            ' included-document reference are read, so free-text lines never change delivered
            ' quantities.
            Dim tabIDDoc_Doc_Det As DataSet = SQL_DSTabDocumentoDettaglio(" WHERE IDDocumento = " & intIDDoc & " AND IDArticolo <> 0  AND IDDocIncluso <> 0", Nothing)

            If tabIDDoc_Doc_Det IsNot Nothing AndAlso tabIDDoc_Doc_Det.Tables.Count > 0 Then

                Dim intIDArt As Integer = 0
                Dim sngQta As Single = 0.0F
                For i As Integer = 0 To tabIDDoc_Doc_Det.Tables(0).Rows.Count - 1

                    IDDocIncluso = function1(tabIDDoc_Doc_Det.Tables(0).Rows(i).Item("IDDocIncluso"))
                    intIDArt = function1(tabIDDoc_Doc_Det.Tables(0).Rows(i).Item("IDArticolo"))
                    sngQta = function2(tabIDDoc_Doc_Det.Tables(0).Rows(i).Item("Quantità"))
                    intIDTipoDocIncluso = function1(tabIDDoc_Doc_Det.Tables(0).Rows(i).Item("IDTipoDocIncluso"))

                    ' Delivered quantities are adjusted only for included documents of type 4;
                    ' other included types are just stamped with a status in the second pass.
                    If intIDTipoDocIncluso = 4 Then
                        AggiornaDettagliQtaInDocInclusi(IDDocIncluso, intIDArt, sngQta)
                    End If
                Next
            End If


            ' PRIMO PASSAGGIO: aggiornamento del flag Evaso per i DDT (tipo documento = 4)
            For intRow As Integer = 0 To dgDocInclusi.RowCount - 1
                ' Verifica che la riga sia valida (non vuota)
                If dgDocInclusi.Rows(intRow).IsNewRow Then Continue For

                ' Grid columns 1 and 2 hold the included document ID and type as filled by
                ' FiltraDocInclusi; rows where the ID resolves to 0 are skipped.
                IDDocIncluso = function3(dgDocInclusi.Item(1, intRow).Value)
                intIDTipoDocIncluso = function3(dgDocInclusi.Item(2, intRow).Value)

                If IDDocIncluso <> 0 Then
                    ' Aggiorna lo stato del documento incluso
                    Dim strStatoDocIncluso As String = ScriviStatoDocINcluso(IDDocIncluso, intIDTipoDocIncluso)
                    ' The status is either the single-document description or "più Documenti",
                    ' computed before it is written, together with this document's ID and type as
                    ' the back reference.
                    SQL_ReimpostaStatoEmissioneFattura(IDDocIncluso, intIDTipoDocIncluso, strStatoDocIncluso, IDDoc, intIDTipoDoc_Doc)

                    ' Se il documento è un DDT (tipo 4), verifica se va evaso completamente
                    If intIDTipoDocIncluso = 4 Then
                        Dim sqtaDaConsegnare As Single = SQL_SommaQtaDaConsegnare(IDDocIncluso)
                        ' Zero or negative counts as fully delivered; e.g. ordered 10 and
                        ' delivered 12 in total gives -2, so Evaso is set. The shown code only
                        ' ever sets Evaso to True.
                        If sqtaDaConsegnare <= 0 Then
                            ' Tutte le quantità sono state consegnate: imposta il flag Evaso
                            Using cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString())
                                cn.Open()
                                Dim sqlUpdate As String = "UPDATE TabDocumenti SET [Evaso] = @Evaso WHERE IDDocumento = @IDDocumento"
                                Using cmdUpdate As New System.Data.SqlClient.SqlCommand(sqlUpdate, cn)
                                    cmdUpdate.Parameters.Add("@Evaso", System.Data.SqlDbType.Bit).Value = True
                                    cmdUpdate.Parameters.Add("@IDDocumento", System.Data.SqlDbType.Int).Value = IDDocIncluso
                                    cmdUpdate.ExecuteNonQuery()
                                End Using
                            End Using
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            ' Any exception stops processing of the remaining rows; updates already executed stay
            ' written, because each runs on its own connection without a shared transaction.
            MessageBox.Show("Errore durante la scrittura dei riferimenti dei documenti inclusi." & vbCrLf & ex.Message,
                        "Documenti inclusi", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Groups the detail lines that reference the given included document by owning document and
    ''' type. More than one group means several documents include it, giving "più Documenti";
    ''' otherwise the current strDescrizioneDocumento is returned. For example, lines from documents
    ''' 10 and 12 both including the same delivery produce two groups. The current document's own
    ''' lines count as one group once saved.
    ''' </summary>
    Public Function ScriviStatoDocINcluso(ByVal intIDDocIncluso As Integer, ByVal intIDTipoDocIncluso As Integer) As String
        '--Verifica se è utilizzato in più fatture

        Dim strStatoDocInFatt As String
        Dim tabIDDoc_Doc_Det As DataSet
        Dim adpIDDoc_Doc_Det As System.Data.SqlClient.SqlDataAdapter
        Dim strSelIDDoc_Doc_Det As String
        Dim cnsIDDoc_Doc_Det As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString())

        strSelIDDoc_Doc_Det = "SELECT IDDocumento, IDTipoDocumento, IDDocIncluso, IDTipoDocIncluso " & _
            "FROM  TabDocumenti_Dettaglio " & _
            "GROUP BY IDDocumento, IDTipoDocumento, IDDocIncluso, IDTipoDocIncluso " & _
            "HAVING (IDDocIncluso = '" & intIDDocIncluso & "') AND (IDTipoDocIncluso = '" & intIDTipoDocIncluso & "')"

        adpIDDoc_Doc_Det = New System.Data.SqlClient.SqlDataAdapter(strSelIDDoc_Doc_Det, cnsIDDoc_Doc_Det)
        tabIDDoc_Doc_Det = New DataSet
        cnsIDDoc_Doc_Det.Open()
        Try
            adpIDDoc_Doc_Det.Fill(tabIDDoc_Doc_Det, "TabDocumenti_Dettaglio")
        Finally
            cnsIDDoc_Doc_Det.Close()
        End Try

        ' One group or none both fall to the single-document description.
        If tabIDDoc_Doc_Det.Tables.Item("TabDocumenti_Dettaglio").Rows.Count > 1 Then
            strStatoDocInFatt = "più Documenti"
        Else
            strStatoDocInFatt = strDescrizioneDocumento
        End If
        Return strStatoDocInFatt
    End Function
    ''' <summary>
    ''' Adds the invoiced quantity to what the included document already shows as delivered and
    ''' recomputes what is left. Example: Quantità 10, QtaConsegnata 3, invoice quantity 4 gives
    ''' QtaConsegnata 7 and QtaDaConsegnare 3.
    ''' </summary>
    Public Sub AggiornaDettagliQtaInDocInclusi(ByVal intIDDocIncluso As Integer, ByVal inIDArt As Integer, ByVal valQtaInFattura As Single)
        Dim sngQtaGiàConsegnata As Single
        Dim sngQtaDocievasa As Single
        Dim strWhereClause = " WHERE IDDocumento = '" & intIDDocIncluso & "' AND IDArticolo = '" & inIDArt & "'"
        Dim dats As DataSet = SQL_DSTabDocumentoDettaglio(strWhereClause, Nothing)
        ' Each line with the article gets the quantity added to its own values, and the update
        ' below is narrowed to that line by its IDRiga.
        For i As Integer = 0 To dats.Tables(0).Rows.Count - 1
            sngQtaGiàConsegnata = dats.Tables(0).Rows(i).Item("QtaConsegnata")
            sngQtaDocievasa = dats.Tables(0).Rows(i).Item("Quantità")
            ' Delivered quantity can exceed the ordered one, which makes QtaDaConsegnare negative;
            ' ScriviRifDocIncluso treats that as fully delivered.
            Dim sngNuovoImpostoAConsegnare As Single = sngQtaGiàConsegnata + valQtaInFattura
            Dim sngNuovaQtaDaConsegnare As Single = sngQtaDocievasa - sngNuovoImpostoAConsegnare
            Dim sqlUpdate As String = "UPDATE TabDocumenti_Dettaglio SET " &
            "[QtaConsegnata] = @QtaConsegnata " &
            ",[QtaDaConsegnare] = @QtaDaConsegnare " &
            strWhereClause & " AND IDRiga = @IDRiga"
            Using cnDet As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString())

                Dim cmdDet As New System.Data.SqlClient.SqlCommand(sqlUpdate, cnDet)
                cmdDet.Parameters.AddWithValue("@QtaConsegnata", sngNuovoImpostoAConsegnare)
                cmdDet.Parameters.AddWithValue("@QtaDaConsegnare", sngNuovaQtaDaConsegnare)
                cmdDet.Parameters.AddWithValue("@IDRiga", dats.Tables(0).Rows(i).Item("IDRiga"))
                cnDet.Open()
                cmdDet.ExecuteNonQuery()
                cnDet.Close()
            End Using
        Next
    End Sub
    ''' <summary>
    ''' Walks every row of dgDocInclusi and always writes strDescrizioneDocumento as the status,
    ''' without the multi-document check or any quantity update.
    ''' </summary>
    Public Sub ScriviRifDocIncluso_old(ByVal intIDDoc As Integer, ByVal intIDTipoDoc As Integer)
        '---------------------------
        Dim IDDoc As Integer = intIDDoc
        Dim intIDTipoDoc_Doc As Integer = intIDTipoDoc
        Dim IDDocIncluso As Integer
        Dim intIDTipoDocIncluso As Integer
        Dim intRowDettaglio As Integer = 0

        ' Comparing the Integer RowCount with Nothing means comparing with 0, so an empty grid
        ' exits before the loop.
        If dgDocInclusi.RowCount = Nothing Then Exit Sub

        While intRowDettaglio <> dgDocInclusi.RowCount
            IDDocIncluso = dgDocInclusi.Item(1, intRowDettaglio).Value
            intIDTipoDocIncluso = dgDocInclusi.Item(2, intRowDettaglio).Value
            Call SQL_ReimpostaStatoEmissioneFattura(IDDocIncluso, intIDTipoDocIncluso, strDescrizioneDocumento, IDDoc, intIDTipoDoc_Doc)
            intRowDettaglio = intRowDettaglio + 1
        End While

    End Sub

    Private Sub txtNumDoc_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumDoc.KeyPress
        ' Only digits and backspace (character code 8) reach the text box; every other key is
        ' discarded.
        If (Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8) Then e.Handled = True
    End Sub
    Private Sub MnuRegDDTDaFornitore_Click(sender As Object, e As EventArgs) Handles MnuRegDDTDaFornitore.Click
        ' Both menu items first require a supplier; they differ only in the last argument, 11 here
        ' and 4 for the order item, with the supplier ID taken from txtIDFornitore's text.
        If VerificaInserimentoFornitore() = True Then Call ApriElencoDocDaIncludere(Me, txtIDFornitore.Text, intTipoDocumento, 11)
    End Sub
    Private Sub MnuOrdineAlFornitore_Click(sender As Object, e As EventArgs) Handles MnuOrdineAlFornitore.Click
        If VerificaInserimentoFornitore() = True Then Call ApriElencoDocDaIncludere(Me, txtIDFornitore.Text, intTipoDocumento, 4)
    End Sub

    Private Sub btnNumerazione_Click(sender As Object, e As EventArgs) Handles btnNumerazione.Click
        Dim strNumRecente As String
        Dim strNumerazione As String

        Try
            ' The series picker stores its choice in the shared intElementoSel, so it is cleared
            ' before opening and checked afterwards.
            VariabiliGlobali.intElementoSel = Nothing
            strNumRecente = cmbNr2.Text
            visNumSec()
            Call PopolaNumSecondaria()
            ' With no selection the previous series text is restored, or the combo is cleared if
            ' it was empty, and the number is not recalculated.
            If VariabiliGlobali.intElementoSel = Nothing Or VariabiliGlobali.intElementoSel = Nothing Then
                If Len2(strNumRecente) = 0 Then
                    cmbNr2.Text = Nothing
                Else
                    cmbNr2.Text = strNumRecente
                End If
                Exit Sub
            End If
            cmbNr2.SelectedValue = VariabiliGlobali.intElementoSel
            intAnnoDocumento = Convert.ToInt32(dteDataRegDoc.Value.Year)

            If Len2(cmbNr2.Text) = 0 Then
                strNumerazione = ""
            Else
                strNumerazione = Trim$(cmbNr2.Text)
            End If

            ' The next number for the year, series and document type gets "/" and the year
            ' appended; e.g. a returned 15 with year Y becomes "15/Y". An empty series is passed
            ' as "".
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumerazione, intTipoDocumento) & "/" & Convert.ToString(intAnnoDocumento)

        Catch EX As Exception
            MessageBox.Show(EX.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub cmbNr2_Validated(sender As Object, e As EventArgs) Handles cmbNr2.Validated
        intAnnoDocumento = Convert.ToInt32(dteDataRegDoc.Value.Year)
        Dim strNumerazione As String
        If Registra = True Then
            If Len2(cmbNr2.Text) = 0 Then
                strNumerazione = ""
            Else
                strNumerazione = Trim$(cmbNr2.Text)
            End If
            ' Unlike the series button, this writes only the number returned, with no year suffix.
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumerazione, intTipoDocumento)
        End If
    End Sub
    Private Sub dteDataRegDoc_Validated(sender As Object, e As EventArgs) Handles dteDataRegDoc.Validated
        ' Changing the date can move the document into another year, so the number is requested
        ' again for the new year and current series.
        intAnnoDocumento = dteDataRegDoc.Value.Date.Year
        Dim strNumerazione As String
        If Registra = True Then
            If Len2(cmbNr2.Text) = 0 Then
                strNumerazione = ""
            Else
                strNumerazione = Trim$(cmbNr2.Text)
            End If
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumerazione, intTipoDocumento)
        End If
    End Sub
    '----
    Private Sub txtImportoSpese_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImportoSpese.KeyPress
        ' Filters keystrokes into an amount: digits, backspace, comma, dot, minus and code 24
        ' pass; anything else, including letters above '9', becomes Chr(0) instead of being marked
        ' Handled.
        Dim codice As Short = Asc(e.KeyChar)

        If (codice < Keys.D0 And codice <> 24 And codice <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "-") Then
            codice = 0
        ElseIf (codice > Keys.D9) Then
            codice = 0
        End If
        ' A dot is turned into a comma so one decimal separator is used; e.g. typing "." after
        ' "12" produces "12,".
        If e.KeyChar = "." Then codice = 44
        ' A separator cannot start the field, and a second one is dropped when a comma already
        ' sits past the first position; e.g. "12,5" rejects another ",".
        If txtImportoSpese.TextLength = 0 And codice = 44 Then codice = 0

        If codice = 44 And txtImportoSpese.Text.IndexOf(",") > 0 Then codice = 0
        e.KeyChar = Chr(codice)
    End Sub
    Private Sub txtAliqIvaSpesa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAliqIvaSpesa.KeyPress
        ' Same filter as the expense amount: digits, sign, backspace and a single comma are kept,
        ' with a dot converted to a comma.
        Dim codice As Short = Asc(e.KeyChar)

        If (codice < Keys.D0 And codice <> 24 And codice <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "-") Then
            codice = 0
        ElseIf (codice > Keys.D9) Then
            codice = 0
        End If
        If e.KeyChar = "." Then codice = 44
        If txtAliqIvaSpesa.TextLength = 0 And codice = 44 Then codice = 0

        If codice = 44 And txtAliqIvaSpesa.Text.IndexOf(",") > 0 Then codice = 0
        e.KeyChar = Chr(codice)
    End Sub
    Private Sub txtImportoSpese_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoSpese.GotFocus
        YellowColor(Me.txtImportoSpese)
    End Sub
    Private Sub txtImportoSpese_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoSpese.LostFocus
        WhiteColor(Me.txtImportoSpese)
        Dim dcTotImpValuta As Decimal
        ' TryParse gives 0 for an empty field and for text that is not a number.
        Decimal.TryParse(txtImportoSpese.Text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, dcTotImpValuta)
        ' The amount is shown again with SQL_intNumDecTotDoc digits after the decimal separator;
        ' e.g. "12,5" with two digits becomes "12,50" under a comma-decimal culture.
        Me.txtImportoSpese.Text = FormatNumber(dcTotImpValuta, SQL_intNumDecTotDoc)

    End Sub
    Private Sub txtAliqIvaSpesa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAliqIvaSpesa.GotFocus
        YellowColor(Me.txtAliqIvaSpesa)
    End Sub
    Private Sub txtAliqIvaSpesa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAliqIvaSpesa.LostFocus
        Dim dcTotImpValuta As Decimal
        Decimal.TryParse(txtAliqIvaSpesa.Text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, dcTotImpValuta)
        ' The VAT rate is formatted with the same number of decimals as the document totals, and
        ' the highlight is reset only after formatting.
        Me.txtAliqIvaSpesa.Text = FormatNumber(dcTotImpValuta, SQL_intNumDecTotDoc)
        WhiteColor(Me.txtAliqIvaSpesa)
    End Sub

End Class
