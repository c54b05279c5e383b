Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Security
Imports System.Security.Cryptography
Imports Bukimedia.PrestaSharp
Imports ClosedXML.Excel
Imports GalsaNor.FormattazioneDocumenti
Imports Microsoft.Reporting.WinForms

Partial Public Class Form_Documenti
    Inherits Form

    ''' <summary>
    ''' Fills the e-invoicing tab from TabElencoFatturePA and then the included-documents grid from
    ''' TabDocInclusiFatturePA for the given document. It runs only for document type 12, or for
    ''' type 2 when strTipoFatt is FIMM, FACC or FNDA. Both guards read form-level fields, so
    ''' intTipoDocumento and strTipoFatt must be set before this is called; any other combination
    ''' returns without touching the form.
    ''' </summary>
    Public Sub LeggiDatiInTabElencoFatturePA(intIDDocumento As Integer)

        If intTipoDocumento <> eTipoDoc.Fatture And intTipoDocumento <> eTipoDoc.notediAccredito Then Exit Sub

        If intTipoDocumento = eTipoDoc.Fatture Then
            If strTipoFatt <> "FIMM" And strTipoFatt <> "FACC" And strTipoFatt <> "FNDA" Then Exit Sub
        End If

        ' Rows come back in ascending ID order and each one overwrites the same controls, so with
        ' several rows the form ends up showing the row with the highest ID. With no rows the tab
        ' keeps whatever it showed before.
        Dim MYSQL As String = "SELECT * FROM TabElencoFatturePA  WHERE 1=1" &
                            " AND IDDocumento = " & intIDDocumento
        MYSQL = MYSQL & " ORDER BY ID"

        Dim ds1 As New DataSet
        ds1 = cl._DataSet(MYSQL, "TabElencoFatturePA")

        Dim _numDoc As String
        Dim strDocDiRif As String = Trim(clFatt.strDenominazione).ToString


        For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1

            'Verifico se è previsto un TipoDocumentoPA nella causale del documento

            Dim TipoDoc As String = ds1.Tables(0).Rows(i)("CodTipoDocumento").ToString
            ' A document-type code stored on the row takes priority; its description is looked up
            ' in TabCodificaFattPA, with single quotes doubled so the code can sit inside the SQL
            ' literal.
            If Len2(TipoDoc) Then
                txtCodificaTipoDoc_FattPA.Text = TipoDoc
                txtDescrizioneDoc_FattPA.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabCodificaFattPA WHERE Codifica ='" & Replace(TipoDoc, "'", "''") & "'").ToString
            Else


                ' With no stored code, the code is derived from the document: type 2 with FIMM or
                ' FACC gives TD01, FNDA gives TD05, and type 12 gives TD04.
                If intTipoDocumento = eTipoDoc.Fatture Then
                    If strTipoFatt = "FIMM" Or strTipoFatt = "FACC" Then
                        txtCodificaTipoDoc_FattPA.Text = "TD01"
                        txtDescrizioneDoc_FattPA.Text = "fattura"
                    ElseIf strTipoFatt = "FNDA" Then
                        txtCodificaTipoDoc_FattPA.Text = "TD05"
                        txtDescrizioneDoc_FattPA.Text = "nota di debito"
                    End If

                ElseIf intTipoDocumento = eTipoDoc.notediAccredito Then
                    txtCodificaTipoDoc_FattPA.Text = "TD04"
                    txtDescrizioneDoc_FattPA.Text = "nota di credito"
                End If
            End If

            txtCausaleDocumento.Text = ds1.Tables(0).Rows(i)("CausaleFatturaPA")

            txtIDFattPA.Text = ds1.Tables(0).Rows(i)("ID")
            txtIDDoc.Text = ds1.Tables(0).Rows(i)("IDDocumento")

            _numDoc = ds1.Tables(0).Rows(i)("NumDoc").ToString


            strDocDiRif = Trim(ds1.Tables(0).Rows(i)("DocDiRiferimento").ToString)


            'imposto condizioni di pagamento in 3 possibili opzioni
            If Trim(ds1.Tables(0).Rows(i)("CondizioniPagamento").ToString) = "TP01" Then
                lblCondizioniPagamento.Text = "TP01"
                txtCondizioniPagamento.Text = "Pagamento a rate"
            ElseIf Trim(ds1.Tables(0).Rows(i)("CondizioniPagamento").ToString) = "TP02" Then
                lblCondizioniPagamento.Text = "TP02"
                txtCondizioniPagamento.Text = "Pagamento completo"
            Else
                ' Any value other than TP01 or TP02, including an empty or null column, falls
                ' through to TP03.
                lblCondizioniPagamento.Text = "TP03"
                txtCondizioniPagamento.Text = "Anticipo"
            End If


            cmbEsigibilitàIVA.Text = ds1.Tables(0).Rows(i)("EsigibilitàIVA").ToString

            cmbCodiceRit.Text = ds1.Tables(0).Rows(i)("CausalePagamRitenuta").ToString
            cmbTipoRItenuta.Text = ds1.Tables(0).Rows(i)("TipoRitenuta").ToString
            cmbFormatoTrasmissione.Text = ds1.Tables(0).Rows(i)("FormatoTrasmissione").ToString


            cmbCodiceValuta.Text = ds1.Tables(0).Rows(i)("CodiceValuta").ToString

            'Visualizzo informazioni relative alla bollata virtuale
            If ds1.Tables(0).Rows(i)("BolloVirtuale").ToString = "SI" Then
                ' Only the exact text SI counts as virtual stamp duty; the amount box is editable
                ' and white then, and read-only and grey in every other case.
                chkBolloVirtuale.Checked = True
                txtBollaVirtuale.Text = "SI"

                txtImportoBollo.ReadOnly = False
                txtImportoBollo.BackColor = Color.White

            Else
                chkBolloVirtuale.Checked = False
                txtBollaVirtuale.Text = ""

                txtImportoBollo.ReadOnly = True
                txtImportoBollo.BackColor = Color.Gainsboro
            End If

            ' A null amount shows 0; otherwise it gets two decimals in the current regional
            ' format, so 2 appears as 2.00 or 2,00.
            If ds1.Tables(0).Rows(i)("ImportoBollo") Is DBNull.Value Then
                txtImportoBollo.Text = 0

            Else
                txtImportoBollo.Text = FormatNumber(ds1.Tables(0).Rows(i)("ImportoBollo"), 2)
            End If

            txtRiferimentoAmministrazione.Text = ds1.Tables(0).Rows(i)("CodRifAmministrativoCedente").ToString
        Next i

        'Carico i dati in TabDocInclusiFatturaPA
        ''------------------------------------------------------------
        Dim cmd21 As SqlCommand
        Dim dbRead2 As SqlDataReader
        Dim intID, intIDDocumento2, intIDDocIncluso, intIDTipoDoc As Integer
        Dim strDescDocIncluso, strNumDoc, strNumItem, strCodCommessa, strCodiceCup, strCodiceCIG As String
        Dim strSQL2 As String
        Dim dtDataDoc As DateTime


        ' Unlike the first query this one has no ORDER BY, so included documents reach the grid in
        ' whatever order SQL Server returns them.
        strSQL2 = "SELECT * FROM TabDocInclusiFatturePA WHERE (IDDocumento = " & intIDDocumento & ") "

        cmd21 = cl._command_for_SqlDataReader(strSQL2, Nothing, Nothing, 0)

        ' CloseConnection ties the connection to the reader, so closing the reader also closes the
        ' connection opened for this command.
        dbRead2 = cmd21.ExecuteReader(CommandBehavior.CloseConnection)

        Do While dbRead2.Read()

            intID = CInt(dbRead2("ID"))
            intIDDocumento2 = CInt(dbRead2("IDDocumento"))
            intIDDocIncluso = CInt(dbRead2("IDDocIncluso"))
            intIDTipoDoc = CInt(dbRead2("IDTipoDoc"))
            strDescDocIncluso = dbRead2("DescrizioneDoc").ToString
            strNumDoc = dbRead2("NumDoc").ToString

            ' DataDoc must be non-null on every row, because CDate of DBNull raises an
            ' InvalidCastException and ends the loop.
            dtDataDoc = CDate(dbRead2("DataDoc"))

            strNumItem = dbRead2("NumItem").ToString
            strCodCommessa = dbRead2("CodCommessa").ToString
            strCodiceCup = dbRead2("CodiceCup").ToString
            strCodiceCIG = dbRead2("CodiceCIG").ToString


            ' Each row is handed to InsIn_dgDocInclusiFattPA with its own ID and the included
            ' document's ID; the ID of the document being loaded is read but not passed on.
            InsIn_dgDocInclusiFattPA(intID, intIDDocIncluso, intIDTipoDoc, strDescDocIncluso, strNumDoc, dtDataDoc, strNumItem, strCodCommessa,
                                     strCodiceCup, strCodiceCIG)

        Loop
        dbRead2.Close()
        ' Called only after every included row has been added, so it runs against the complete
        ' grid.
        AbilitaDIsabilitaCaselleRIferimento()

    End Sub

    Delegate Sub _VerSottoScorta()
    ''' <summary>
    ''' Returns the zero-based dgDettagli row indexes whose article would end at or below its
    ''' minimum stock after this document. Only document types 2 and 8 are checked. Other types, or
    ''' a grid with no rows, return an empty collection.
    ''' </summary>
    Function CollectionArtSottoScorta() As Collection

        Dim Collx As New Collection

        If intTipoDocumento <> eTipoDoc.Fatture And intTipoDocumento <> eTipoDoc.VenditaDiretta Then Return Collx

        If dgDettagli.RowCount = 0 Then Return Collx

        Dim i As Integer

        Dim idArt As Integer
        Dim idMagArt As Integer
        Dim idTipartArt As Integer
        Dim bytScaricaMagazzino As Boolean
        Dim valQtàMinima As Decimal
        Dim valQtàUM As Decimal
        Dim valQtàImpegnata As Decimal
        Dim valGiacenzaArt As Decimal

        Collx.Clear()

        ' Sets the shared year field from the document date before the stock helpers are called;
        ' this is a side effect that is visible to the rest of the form.
        intAnnoDocumento = CInt(DataDoc.Value.Date.Year)

        For i = 0 To dgDettagli.RowCount - 1
            idArt = CInt(dgDettagli.Item("IDarticolo", i).Value)
            idTipartArt = CInt(dgDettagli.Item("IDTipologiaArt", i).Value)
            bytScaricaMagazzino = CBool(dgDettagli.Item(nCol_ScaricaMagazzino, i).Value)

            ' A row is examined only if it has an article, its type is neither 99 nor 5, and it is
            ' flagged to unload stock.
            If idArt <> 0 And idTipartArt <> 99 And idTipartArt <> 5 And bytScaricaMagazzino = True Then

                idMagArt = dgDettagli.Item("colIDMagazzino", i).Value
                'Qta del documento
                valQtàUM = CDec(dgDettagli.Item(nCol_Quantità, i).Value)

                'Qta in magazzino
                valGiacenzaArt = CDec(SQL_RicavaGiacenzaArticolo(idArt, CStr(idMagArt)))

                'Qtà minima 
                valQtàMinima = cl._sqlScalar_dbl("SELECT QtàMinima FROM ARTICOLI WHERE IDArticolo = " & idArt & "")

                'Qtà impegnata +Qtàordinata
                valQtàImpegnata = SQL_RicavaQtàimpegnata_ordinata(CStr(idArt), CStr(idMagArt), eTipoDoc.OrdineAlFornitore)

                'caso in cui Qta gia presente in presenti è superiore a 0 e che qta minore= 0 non lo faccio entrare in collezione
                If CDec(valQtàMinima) <> 0 Then
                    ' Stock plus committed and ordered quantity, minus this row's quantity, is
                    ' compared with the minimum. Example: stock 10, committed 2, row quantity 5
                    ' and minimum 8 give 7, which is at most 8, so the row is flagged. A minimum
                    ' of 0 never flags a row.
                    If (valGiacenzaArt + valQtàImpegnata) - valQtàUM <= valQtàMinima Then
                        ' The collection stores grid row indexes, not article IDs. If the same
                        ' article is on two rows, each row is tested on its own quantity, and the
                        ' rows are not added together.
                        Collx.Add(i)
                    End If
                End If

            End If
        Next

        Return Collx

    End Function


    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click

    End Sub

    Private Sub btnInfoSoggettoEstero_Click(sender As Object, e As EventArgs) Handles btnInfoSoggettoEstero.Click
        ' The info form opens modally with this form as its owner, so the user must close it
        ' before returning here.
        Dim frmInfoFattPAEstero As New InfoFattPAEstero
        frmInfoFattPAEstero.Owner = Me
        frmInfoFattPAEstero.ShowDialog()
    End Sub

    Private Sub cmbTipoRItenuta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoRItenuta.SelectedIndexChanged
        ' Maps withholding codes RT01 to RT06 to their labels. An unknown non-empty code leaves
        ' the previous label text unchanged, while empty text clears the label.
        If Len2(cmbTipoRItenuta.Text) Then
            Select Case cmbTipoRItenuta.Text
                Case "RT01"
                    lblTipoRitenuta.Text = "ritenuta persone fisiche"
                Case "RT02"
                    lblTipoRitenuta.Text = "ritenuta persone giuridiche"
                Case "RT03"
                    lblTipoRitenuta.Text = "contributo INPS"
                Case "RT04"
                    lblTipoRitenuta.Text = "contributo ENASARCO"
                Case "RT05"
                    lblTipoRitenuta.Text = "contributo ENPAM"
                Case "RT06"
                    lblTipoRitenuta.Text = "altro contributo previdenziale"
            End Select
        Else
            lblTipoRitenuta.Text = ""
        End If
    End Sub

    Private Sub btnBanca_Click(sender As Object, e As EventArgs) Handles btnBanca.Click
        ' visElencoBanche returns the chosen bank through the shared intElementoSel. It is reset
        ' to 0 first, so a value of 0 afterwards means no bank was picked and the handler stops.
        intElementoSel = 0
        visElencoBanche(Me, 0)

        If intElementoSel = 0 Or intElementoSel = 0 Then Exit Sub

        Dim NomeBanca As String
        Dim Iban As String
        Dim descrBanca_Iban As String
        Dim descrBanca_Iban_Estesa As String

        NomeBanca = cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = " & intElementoSel & "")
        Iban = cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = " & intElementoSel & "")
        ' An empty IBAN still produces the "Iban: " prefix, so the label keeps the same shape
        ' either way.
        If Iban.Length = 0 Then
            descrBanca_Iban = "Iban: "
        Else
            descrBanca_Iban = "Iban: " & Iban
        End If

        txtIDBancaNs.Text = intElementoSel
        txtBancaAzienda.Text = Trim(NomeBanca)                                          'contenuto da InserisciIN_AzBanca
        lblBancaRifAzienda.Text = "Banca Rif. ns Azienda - " & descrBanca_Iban

        ' The extended text written into the installment rows is the untrimmed bank name followed
        ' directly by the Iban text.
        descrBanca_Iban_Estesa = NomeBanca & descrBanca_Iban
        ' The installment grid is updated only while Registra is true. Rows credited to "Banca"
        ' take the new bank ID and text; every other row is reset to ID 0 and an empty
        ' description.
        If Registra Then
            For i = 0 To dgRatePagamenti.RowCount - 1
                If CStr(dgRatePagamenti.Item("dgAccreditoInConto", i).Value) = "Banca" Then
                    dgRatePagamenti.Item("dgIDBancaAzienda", i).Value = intElementoSel
                    dgRatePagamenti.Item("dgDescrBancaAzienda", i).Value = descrBanca_Iban_Estesa
                Else
                    dgRatePagamenti.Item("dgIDBancaAzienda", i).Value = 0
                    dgRatePagamenti.Item("dgDescrBancaAzienda", i).Value = ""
                End If
            Next
        End If


    End Sub

    ''' <summary>
    ''' Shows the bank linked to the payment method, or the company's default bank when the method's
    ''' IDBanca is 0.
    ''' </summary>
    Private Sub SelezionaBancaAssociataModalità(intModPag As Integer)
        Dim IDBanca As Integer
        IDBanca = cl._sqlScalar_int("SELECT IDBanca FROM TabModalitaPagamento WHERE IDModPagamento = " & intModPag & "", Nothing)

        If IDBanca = 0 Then		'Recupero banca predefinita
            BancaPredefinitaAzienda()

        Else
            DatiBancaPerIDBanca(IDBanca)

        End If

    End Sub

    Private Sub BancaPredefinitaAzienda()
        Dim intIDBanca As Integer
        'recupero id della banca predefinita per l'azienda
        intIDBanca = cl._sqlScalar_int("SELECT IDBanca FROM TabBanche WHERE IDAnagrafica = '0' AND Predefinito = 'True'", Nothing)
        DatiBancaPerIDBanca(intIDBanca)
    End Sub

    ''' <summary>
    ''' Shows the bank's ID, name and trimmed IBAN. Unlike btnBanca_Click, it leaves the installment
    ''' grid alone, and its label has no "Iban: " prefix.
    ''' </summary>
    Private Sub DatiBancaPerIDBanca(intIDBanca As Integer)
        Dim strBanca As String
        Dim strIban As String
        Dim intIDConto As Integer

        strBanca = cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = " & intIDBanca & "")
        strIban = cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = " & intIDBanca & "")
        intIDConto = cl._sqlScalar_int("SELECT IDConto FROM TabBanche WHERE IDBanca = " & intIDBanca & "", Nothing)

        txtIDBancaNs.Text = intIDBanca
        txtBancaAzienda.Text = Trim(strBanca)
        lblBancaRifAzienda.Text = "Banca Rif. ns Azienda - " & Trim(strIban)

    End Sub

    Private Sub cmbPagamento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbPagamento.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only on a user choice, so setting SelectedValue in code
        ' does not re-pick the bank through this handler.
        Dim modPagamento As Integer = cmbPagamento.SelectedValue
        SelezionaBancaAssociataModalità(modPagamento)
    End Sub

    Private Sub btnPagamento_Click(sender As Object, e As EventArgs) Handles btnPagamento.Click
        Try
            intElementoSel = 0
            ' The typed text is saved before the dialog and the repopulation, so it can be
            ' restored when no method is chosen.
            Dim TestoInEleborazione As String = cmbPagamento.Text
            visModPagamento(Me)
            PopolaModPagamenti()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(TestoInEleborazione) = 0 Then
                    cmbPagamento.Text = vbNullString
                Else
                    cmbPagamento.Text = TestoInEleborazione
                End If
            Else
                ' A programmatic selection does not raise SelectionChangeCommitted, so the linked
                ' bank is applied here explicitly.
                cmbPagamento.SelectedValue = intElementoSel
                SelezionaBancaAssociataModalità(intElementoSel)

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the WMS movement form only when Registra is false, an owner record is selected, and
    ''' the document type is 1. Every other case does nothing, apart from a warning when no owner is
    ''' selected.
    ''' </summary>
    Private Sub btnMovWMS_Click(sender As Object, e As EventArgs) Handles btnMovWMS.Click
        If Registra = False Then
            Dim idDOC As Integer = intIDDocumento
            Dim idPROPRIETARIO As Integer
            Dim idTIPODOC As Integer = intTipoDocumento
            Dim numDDTVendita As String
            Dim numDDTAcquisto As String

            If Len2(txtIDAnagrafica.Text) = 0 Then
                idPROPRIETARIO = 0
            Else
                ' The text box value is converted implicitly to Integer, so it must hold a whole
                ' number.
                idPROPRIETARIO = txtIDAnagrafica.Text
            End If

            If idPROPRIETARIO = 0 Then
                MessageBoxAutoClose.Show("Nominativo non selezionato!", "Attenzione")
                Exit Sub
            End If

            Dim Suffisso As String
            Dim SeparatoreAnno As String
            Dim Prefisso As String

            If Len2(cmbNr2.Text) = 0 Then
                Suffisso = Nothing
            Else
                Suffisso = Trim(cmbNr2.Text)

            End If

            SeparatoreAnno = Trim(txtNumerazAnno.Text)
            Prefisso = Trim(txtNumDoc.Text)

            ' The sales transport document number joins the trimmed number, year separator and
            ' suffix. For example, "12", "-" and "B" give "12-B". A missing suffix adds nothing,
            ' because Trim of Nothing returns an empty string.
            numDDTVendita = Prefisso & SeparatoreAnno & Trim(Suffisso)
            numDDTAcquisto = ""


            If idTIPODOC = eTipoDoc.Ddt Then
                ' Document ID, type, owner and both transport document numbers are passed as
                ' properties before the form is shown modally.
                Dim FormWMS As New frmMovimWMS With {
                    .Owner = Me,
                    .IDDOC = idDOC,
                    .NumDDTVendita = numDDTVendita,
                    .NumDDTAcquisto = numDDTAcquisto,
                    .IDPROPRIETARIO = idPROPRIETARIO,
                    .IDTIPODOC = idTIPODOC}

                FormWMS.ShowDialog()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Receives one article, quantity and lot from the WMS side. The quantity is written to every
    ''' detail row whose article code, lot and expiry text match exactly. The comparison uses the
    ''' cells' string forms, so the expiry date must be in the same text format as the grid.
    ''' </summary>
    Sub AggiornaRigaWMS(codArt_WMS As String, qta_WMS As Decimal, numlotto_WMS As String, dataScadLotto_WMS As String)
        Dim codArt_DOC As String
        Dim LottoDOC As String
        Dim dataScadLotto_DOC As String
        Dim indice As Integer

        For Each row As DataGridViewRow In dgDettagli.Rows

            indice = row.Index
            codArt_DOC = Convert.ToString(row.Cells("CodArticolo").Value)
            LottoDOC = Convert.ToString(row.Cells("SerialeLotto").Value)
            dataScadLotto_DOC = Convert.ToString(row.Cells("DataScadLotto").Value)

            If codArt_DOC = codArt_WMS And LottoDOC = numlotto_WMS And dataScadLotto_DOC = dataScadLotto_WMS Then
                ' The quantity is set and the row is recalculated immediately through
                ' CalcoliInDettagli, so dependent amounts on that row follow the new value. Every
                ' matching row gets the same quantity.
                dgDettagli.Item(nCol_Quantità, indice).Value = qta_WMS
                CalcoliInDettagli(indice)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Copies the delivery address fields and committente code of the given document into the
    ''' destination controls. Nothing is written back.
    ''' </summary>
    Sub DestinazioneDocInclusi(intIDDocIncluso As Integer)
        'CARICA DESTINAZIONE DEL DOCUMENTO SOLO PER LA VISUALIZZAZIONE DELLO STESSO
        Dim MYSQL5 = "SELECT Denominazione_D2, Indirizzo_D2, Città_D2, Provincia_D2," &
            " Cap_D2, Nazione_D2, CodNominativoCommittente FROM TabDocumenti WHERE IDDocumento = " & intIDDocIncluso & ""

        Dim cmd = cl._command_for_SqlDataReader(MYSQL5, Nothing, Nothing, 0)

        Dim dbRead2 As SqlDataReader
        dbRead2 = cmd.ExecuteReader(CommandBehavior.CloseConnection)

        Do While dbRead2.Read()
            'permetto visibilità della destinazione se compilati i campi
            If dbRead2("Denominazione_D2") Is DBNull.Value OrElse Len2(dbRead2("Denominazione_D2")) = 0 Then
                txtRagSociale_D2.Text = ""
            Else
                txtRagSociale_D2.Text = dbRead2("Denominazione_D2")
            End If

            If dbRead2("Indirizzo_D2") Is DBNull.Value OrElse Len2(dbRead2("Indirizzo_D2")) = 0 Then
                txtIndirizzo_D2.Text = ""
            Else
                txtIndirizzo_D2.Text = dbRead2("Indirizzo_D2")
            End If

            If dbRead2("Città_D2") Is DBNull.Value OrElse Len2(dbRead2("Città_D2")) = 0 Then
                txtCittà_D2.Text = ""
            Else
                txtCittà_D2.Text = dbRead2("Città_D2")
            End If

            If dbRead2("Provincia_D2") Is DBNull.Value OrElse Len2(dbRead2("Provincia_D2")) = 0 Then
                txtProvincia_D2.Text = ""
            Else
                txtProvincia_D2.Text = dbRead2("Provincia_D2")
            End If

            If dbRead2("Cap_D2") IsNot DBNull.Value Then
                txtCap_D2.Text = dbRead2("Cap_D2")
            Else
                txtCap_D2.Text = ""
            End If

            If dbRead2("Nazione_D2") IsNot DBNull.Value Then
                cmbNazione_D2.Text = dbRead2("Nazione_D2")
            Else
                cmbNazione_D2.Text = vbNullString
            End If
            If dbRead2("CodNominativoCommittente") IsNot DBNull.Value Then
                txtCodNominativoCommittente.Text = dbRead2("CodNominativoCommittente")
            Else
                txtCodNominativoCommittente.Text = vbNullString
            End If
        Loop
        dbRead2.Close()

    End Sub

    ''' <summary>
    ''' Each member has an explicit number, so stored or compared values keep their meaning if the
    ''' members are reordered.
    ''' </summary>
    Private Enum ModalitaRigenerazioneRate As Integer
        RigeneraTutte = 0
        ConservaRateSaldate = 1
        NonConsentita = 2
        Errore = 3
    End Enum

End Class
