Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports ClosedXML.Excel
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports Microsoft.Reporting.WinForms
Imports System.Web.UI
Imports System.Management
Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every detail row of the given document from TabDocumenti_Dettaglio in the order the
    ''' reader returns them and appends each one as a new grid row. For each row it fills in the
    ''' lookup descriptions, the stock level and the formatted amounts. It then shows the total
    ''' quantity and calls RicalcolaSaldoPagamenti. The grid is not cleared here, so any rows
    ''' already present stay and the loaded rows follow them.
    ''' </summary>
    Public Sub SQLvisDettDocCaricato(ByVal intIDDoc As Integer)

        ' Declared outside the Try so the Catch block can show the text of the query that was
        ' running when the error happened.
        Dim strSQL As String = ""

        Try

            ' cnt is the grid index of the row being filled; it is reread from RowCount before
            ' each Add, so it stays correct even when the grid already held rows.
            Dim cnt As Integer = 0
            Dim DecTotImponibile As Decimal = 0
            Dim DecTotImposta As Decimal = 0
            Dim DecTotDocumento As Decimal = 0
            Dim DecTotImpSpese As Decimal = 0
            Dim dagg As Decimal = 0
            ' Running quantity total, shown in lblTotQta after the loop; some article types are
            ' left out of it (see the Select Case near the end of the loop).
            Dim dblTotQta As Decimal = 0

            'carica il documento
            strSQL = "SELECT * FROM TabDocumenti_Dettaglio WHERE IDDocumento = " & intIDDoc & " ORDER BY IDDocumento"
            ' CommandBehavior.CloseConnection closes the connection when the reader is disposed by
            ' its Using block, so no separate Close call is needed.
            Using cmd As SqlCommand = VariabiliGlobali.cl._command_for_SqlDataReader(strSQL)
                Using r As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                    While r.Read

                        ' Every nullable numeric column is read the same way, with DBNull turned
                        ' into 0; later code treats 0 as "not set", for example an article id of 0
                        ' gives a disabled edit icon and a blank warehouse cell.
                        Dim dblIDFormato As Integer = If(r("IDFormato") Is DBNull.Value, 0, Convert.ToInt32(r("IDFormato")))

                        'pregressivo dell'articolo o sevizio
                        Dim intIDRiga As Integer = If(r("IDRiga") Is DBNull.Value, 0, Convert.ToInt32(r("IDRiga")))

                        'id del documento a cui la riga appartiene (anche se gid è già tutto collegato
                        Dim dblidDocumento As Integer = If(r("IDDocumento") Is DBNull.Value, 0, Convert.ToInt32(r("IDDocumento")))

                        'numero del documento a cui la riga appartrene
                        Dim NumeroDocumento As String = Mod_SqlDataHelper.SafeText(r("NumeroDocumento"))

                        'Codice dellarticolo o una descrizione se somo in presenza di uno servizio
                        Dim strCodiceArticolo As String = Mod_SqlDataHelper.SafeText(r("CodiceArticolo"))

                        'descrizione completa dell'articolo o del servizio
                        Dim Descrizione As String = Mod_SqlDataHelper.SafeText(r("Descrizione"))

                        'categoria primaria a cui appartiene l'articolo
                        Dim Categoria As String = Mod_SqlDataHelper.SafeText(r("Categoria"))

                        'marca dell'articolo
                        Dim Marca As String = Mod_SqlDataHelper.SafeText(r("Marca"))

                        'sottocategoria  a cui appartiene l'articolo
                        Dim SottoCategoria As String = Mod_SqlDataHelper.SafeText(r("SottoCategoria"))

                        'identificativo numerico progressivo dell'articolo in archivio
                        Dim intIDarticolo As Integer = If(r("IDarticolo") Is DBNull.Value, 0, Convert.ToInt32(r("IDarticolo")))

                        'unità di misura dell'articolo (Pz, Kg, lt, Cf etc....)
                        Dim strUnitàMisura As String = Mod_SqlDataHelper.SafeText(r("UnitàMisura"))

                        'ID del codice iva legato all'articolo (valori da 1 a 100 o tutti quelli custom o estrazeri definiti nella tabella degli aliquoteiva)
                        Dim intIDCodiceIva As Integer = If(r("IDCodiceIva") Is DBNull.Value, 0, Convert.ToInt32(r("IDCodiceIva")))

                        'aliqoita iva dell'aritcolo (es. 4% 10% 22%)
                        If Not r("AliquotaIVA") Is DBNull.Value Then
                            Convert.ToDecimal(r("AliquotaIVA"))

                        End If

                        'quantità dell'articolo
                        Dim dblQta As Decimal = If(r("Quantità") Is DBNull.Value, 0, Convert.ToDecimal(r("Quantità")))

                        'prezzo unitario dell'articolo
                        Dim DblPrzUnit As Decimal = If(r("PrezzoUnitario") Is DBNull.Value, 0, Convert.ToDecimal(r("PrezzoUnitario")))

                        'prima percentuale di sconto MAI USATO
                        Dim dblSconto1 As Decimal = If(r("Sconto1") Is DBNull.Value, 0, Convert.ToDecimal(r("Sconto1")))
                        'seconda percentuale di sconto MAI USATO
                        Dim dblSconto2 As Decimal = If(r("Sconto2") Is DBNull.Value, 0, Convert.ToDecimal(r("Sconto2")))
                        'terza percentuale di sconto MAI USATO
                        Dim dblSconto3 As Decimal = If(r("Sconto3") Is DBNull.Value, 0, Convert.ToDecimal(r("Sconto3")))
                        'quarta percentuale di sconto MAI USATO
                        Dim dblSconto4 As Decimal = If(r("Sconto4") Is DBNull.Value, 0, Convert.ToDecimal(r("Sconto4")))
                        'quinta percentuale di sconto MAI USATO
                        Dim dblSconto5 As Decimal = If(r("Sconto5") Is DBNull.Value, 0, Convert.ToDecimal(r("Sconto5")))

                        'totale riga imponibile esclusivo iva lordo
                        Dim dblTotImponibile As Decimal = If(r("TotaleImponibile") Is DBNull.Value, 0, Convert.ToDecimal(r("TotaleImponibile")))

                        'totale riga imposta
                        Dim dblTotImposta As Decimal = If(r("TotaleImposta") Is DBNull.Value, 0, Convert.ToDecimal(r("TotaleImposta")))

                        'id del magazzino dove viene effettuata l'operazione
                        Dim intIDMagazzino As Integer = If(r("IDMagazzino") Is DBNull.Value, 0, Convert.ToInt32(r("IDMagazzino")))

                        'true=scarico dalmagazzino indicato  false=carico nel magazzino indicato
                        Dim blnCarico As Boolean = r("Carica") IsNot DBNull.Value AndAlso Convert.ToBoolean(r("Carica"))

                        'identificativo della tipologia dell'articolo es: 0 articolo standard, 1 articolo con lotto di produzione, 2 articolo con matricola seriale,
                        '3 articoli con taglia o dimensione, 4 articoli con varianti (taglie+colore)   5 articoli con varinati software 
                        Dim IDTipologiaArticolo As Integer = If(r("IDTipologiaArticolo") Is DBNull.Value, 0, Convert.ToInt32(r("IDTipologiaArticolo")))

                        'eventuale seriale lotto di produzione
                        Dim strSerialeLotto As String = Mod_SqlDataHelper.SafeText(r("SerialeLotto"))

                        'eventuale data di scadenza del lotto di produzione
                        Dim dtScadenzaLotto As Date? = Mod_SqlDataHelper.ToNullableDate(r("Scadenza"))

                        'data produzione lotto in archivio
                        Dim dtDataProduzioneLotto As Date? = Mod_SqlDataHelper.ToNullableDate(r("DataProduzioneLotto"))

                        ' Copied unchanged into the nCol_IDCategorie cell; no lookup is done for
                        ' it.
                        Dim IDCategorie As Integer = If(r("IDCategorie") Is DBNull.Value, 0, Convert.ToInt32(r("IDCategorie")))

                        'id del tipo di contro
                        Dim IDTipoConto As Integer = If(r("IDTipoConto") Is DBNull.Value, 0, Convert.ToInt32(r("IDTipoConto")))

                        'ID del documento incluso nel DDT di provenienza (es. In un DDT di vendita può essere incluso un DDT di reso conto)
                        Dim IDDocIncluso As Integer = If(r("IDDocIncluso") Is DBNull.Value, 0, Convert.ToInt32(r("IDDocIncluso")))

                        'ID Tipo del documento incluso (6=Bolla Reso Conto e Ritorno ... 7=Bolla Reso Conto e Vendita) piccolo errore nella tabella tip documento incluso 
                        ' che ho codificato col valore doppio.
                        Dim IDTipoDocIncluso As Integer = If(r("IDTipoDocIncluso") Is DBNull.Value, 0, Convert.ToInt32(r("IDTipoDocIncluso")))

                        ' Size and colour ids and texts are kept for the grid, and the two texts
                        ' are also passed to the stock calculation below.
                        Dim intIDTaglia As Integer = If(r("IDTaglia") Is DBNull.Value, 0, Convert.ToInt32(r("IDTaglia")))

                        Dim intIDColore As Integer = If(r("IDColore") Is DBNull.Value, 0, Convert.ToInt32(r("IDColore")))

                        Dim strTaglia As String = Mod_SqlDataHelper.SafeText(r("Taglia"))
                        Dim strColore As String = Mod_SqlDataHelper.SafeText(r("Colore"))
                        ' A value of 0 means no cost centre is set, and the cell then shows the
                        ' placeholder text instead of a name.
                        Dim IDCentroDicosto As Integer = If(r("IDCentroDicosto") Is DBNull.Value, 0, Convert.ToInt32(r("IDCentroDicosto")))

                        ' The index is taken before Add, so it is the index of the row Add
                        ' creates: a grid with 3 rows gives cnt = 3, and the values go into row 3.
                        cnt = dgDettagli.RowCount
                        dgDettagli.Rows.Add()

                        ' Cells are addressed partly by literal column names and partly by the
                        ' nCol_/ncol_ variables; both must match the grid's column names or the
                        ' assignment throws and ends the load in the Catch.
                        dgDettagli.Item("colIDFormato", cnt).Value = dblIDFormato
                        dgDettagli.Item("IDRiga", cnt).Value = intIDRiga
                        dgDettagli.Item("IDFattura", cnt).Value = dblidDocumento
                        dgDettagli.Item(nCol_NumDoc, cnt).Value = NumeroDocumento
                        dgDettagli.Item(nCol_CodArticolo, cnt).Value = strCodiceArticolo
                        dgDettagli.Item(nCol_categoria, cnt).Value = Categoria
                        dgDettagli.Item("col_SottoCategoria", cnt).Value = SottoCategoria
                        dgDettagli.Item("col_Marca", cnt).Value = Marca
                        dgDettagli.Item(nCol_Descrizione, cnt).Value = Descrizione

                        dgDettagli.Item(nCol_UnitàM, cnt).Value = strUnitàMisura

                        dgDettagli.Item(nCol_IDTipoConto, cnt).Value = IDTipoConto

                        ' An article id of 0 marks a free-text or service line, so that row gets
                        ' the disabled edit image.
                        If intIDarticolo = 0 Then
                            dgDettagli.Item("col_ModArticolo", cnt).Value = My.Resources.edita_InRigaDIsabled
                        Else
                            dgDettagli.Item("col_ModArticolo", cnt).Value = My.Resources.edita_InRiga
                        End If

                        'carichiamo le collezioni
                        If Not IDTipologiaArticolo = 99 Then
                            If intIDCodiceIva = 0 Then
                                dgDettagli.Item(nCol_AliquotaIVA, cnt).Value = "Selezionare Aliquota  (Apri...)"
                            Else
                                ' The VAT description comes from the code id through
                                ' Mod_TabCodiciIva, which runs one lookup per row.
                                dgDettagli.Item(nCol_AliquotaIVA, cnt).Value = Mod_TabCodiciIva.SQL_RicavaDescrIva(intIDCodiceIva).ToString & "  (Apri...)"
                            End If
                            If IDCentroDicosto = 0 Then
                                dgDettagli.Item(ncol_CentroDiCosto, cnt).Value = "Centri di Costo  (Apri...)"
                            Else
                                ' One scalar query per row; the name is trimmed before the "
                                ' (Apri...)" suffix is added.
                                Dim strNome As String = VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID = " & IDCentroDicosto)
                                strNome = Trim(strNome)
                                dgDettagli.Item(ncol_CentroDiCosto, cnt).Value = strNome & "  (Apri...)"

                            End If
                            ' The id is stored whether or not it is 0, so the cost centre can be
                            ' read from this column without parsing the label text.
                            dgDettagli.Item(ncol_IDCentroDiCosto, cnt).Value = IDCentroDicosto
                            If IDTipoConto = 0 Then
                                dgDettagli.Item(ncol_TipoConto, cnt).Value = "Tipo di Conto  (Apri...)"
                            Else
                                ' Same lookup pattern as the cost centre, but against
                                ' Tab_TipoConto.
                                Dim strNome As String = VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & IDTipoConto)
                                strNome = Trim(strNome)
                                dgDettagli.Item(ncol_TipoConto, cnt).Value = strNome & "  (Apri...)"

                            End If

                            dgDettagli.Item(nCol_StoricoPrz, cnt).Value = "Storico Prezzi"
                        Else
                            dgDettagli.Item(nCol_StoricoPrz, cnt).Value = ""
                            dgDettagli.Item(nCol_AliquotaIVA, cnt).Value = ""
                            dgDettagli.Item(ncol_CentroDiCosto, cnt).Value = ""
                            dgDettagli.Item(ncol_TipoConto, cnt).Value = ""
                        End If

                        ' The ex-VAT price column repeats the stored unit price. The VAT-inclusive
                        ' price is computed by CalcoloIVA from that price and the VAT code id, not
                        ' from the AliquotaIVA column.
                        dgDettagli.Item(nCol_Quantità, cnt).Value = dblQta
                        dgDettagli.Item(nCol_PrzUnit4dec, cnt).Value = DblPrzUnit
                        dgDettagli.Item(ncol_PrzIvaEscl, cnt).Value = DblPrzUnit
                        dgDettagli.Item(ncol_PrzIvaIncl, cnt).Value = CalcoloIVA(DblPrzUnit, intIDCodiceIva)
                        dgDettagli.Item(nCol_Sconto1, cnt).Value = dblSconto1
                        dgDettagli.Item(nCol_Sconto2, cnt).Value = dblSconto2
                        dgDettagli.Item(nCol_Sconto3, cnt).Value = dblSconto3
                        dgDettagli.Item(nCol_Sconto4, cnt).Value = dblSconto4
                        dgDettagli.Item(nCol_Sconto5, cnt).Value = dblSconto5
                        dgDettagli.Item(nCol_TotImponibile, cnt).Value = dblTotImponibile
                        dgDettagli.Item(nCol_TotImposta, cnt).Value = dblTotImposta

                        dgDettagli.Item(nCol_IDarticolo, cnt).Value = intIDarticolo
                        dgDettagli.Item(nCol_IDCodIva, cnt).Value = intIDCodiceIva 'qui bisogna inserire un codice normalmente vuoto perchè non esiste nella tabella della colle
                        ' The form-level document year is written into every row; it is not read
                        ' from the detail record.
                        dgDettagli.Item(nCol_Anno, cnt).Value = intAnnoDocumento
                        dgDettagli.Item(nCol_IDCategorie, cnt).Value = IDCategorie


                        ' The warehouse cell is filled only for lines with an article: it is empty
                        ' when the article id is 0 and shows a placeholder when the warehouse id
                        ' is 0.
                        If Not intIDarticolo = 0 Then
                            If intIDMagazzino = 0 Then
                                dgDettagli.Item(nCol_Magazzino, cnt).Value = "Magazzino  (Apri...)"
                            Else
                                Dim strNome As String = VariabiliGlobali.cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino)
                                strNome = Trim(strNome)
                                dgDettagli.Item(nCol_Magazzino, cnt).Value = strNome & "  (Apri...)"

                            End If
                        Else
                            dgDettagli.Item(nCol_Magazzino, cnt).Value = ""
                        End If



                        dgDettagli.Item(nCol_IDDocIncluso, cnt).Value = IDDocIncluso
                        dgDettagli.Item(nCol_IDTipoDocIncluso, cnt).Value = IDTipoDocIncluso
                        ' False both when Carica is False and when it is NULL, because of the
                        ' AndAlso in its read.
                        dgDettagli.Item(nCol_CaricaMagazzino, cnt).Value = blnCarico

                        'vecchio vecchissimo che serve perfare riferimento alle collecion di tipo _lotti che non hanno pi ù ragione di essere
                        dgDettagli.Item(nCol_SerialeLotto, cnt).Value = strSerialeLotto

                        'campi writable che contengono data scadenza lotto e matricola seriale (dobbiamo tenerli separati per escludere i valori nulli)
                        dgDettagli.Item(ncol_DataScadLotto, cnt).Value = Mod_SqlDataHelper.DbDateValue(dtScadenzaLotto)
                        ' Both lot dates go through DbDateValue, so an empty nullable date and a
                        ' real date are stored in the same way as the expiry date.
                        dgDettagli.Item(nCol_DataProdLotto, cnt).Value = Mod_SqlDataHelper.DbDateValue(dtDataProduzioneLotto)
                        dgDettagli.Item(nCol_IDTipologiaArt, cnt).Value = IDTipologiaArticolo

                        dgDettagli.Item(ncol_IDTaglia, cnt).Value = intIDTaglia
                        dgDettagli.Item(ncol_IDColore, cnt).Value = intIDColore
                        dgDettagli.Item(ncol_Colore, cnt).Value = strColore
                        dgDettagli.Item(ncol_Taglia, cnt).Value = strTaglia
                        ' The warehouse id is stored even on rows whose warehouse label was left
                        ' blank.
                        dgDettagli.Item("colIDMagazzino", cnt).Value = intIDMagazzino

                        ' Stock is calculated per row from the article, warehouse, article type,
                        ' size, colour, lot data and the form-level intIDFornitore, so each row
                        ' costs one more database call and loading time grows with the number of
                        ' rows.
                        dgDettagli.Item(ncol_Giacenza, cnt).Value = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDarticolo, intIDMagazzino, IDTipologiaArticolo, strTaglia, strColore, strSerialeLotto, dtScadenzaLotto, dtDataProduzioneLotto, intIDFornitore, 0)
                        ' The format is "N" followed by the number of price decimals from the
                        ' parameters; with 3 decimals this gives "N3", so 12.5 is shown as 12.500
                        ' using the culture's separators.
                        dgDettagli.Item(ncol_PrzIvaEscl, cnt).Style.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz
                        dgDettagli.Item(ncol_PrzIvaIncl, cnt).Style.Format = "N" & ModSQL_TabParametri.SQL_intNumDecPrz

                        dgDettagli.Item(nCol_TotImponibile, cnt).Style.Format = "N" & ModSQL_TabParametri.SQL_intNumDecTotDoc
                        ' This cell holds the string returned by FormatNumber, not a Decimal,
                        ' rounded to the document-total decimals.
                        dgDettagli.Item(nCol_Importo, cnt).Value = FormatNumber(dblTotImponibile, ModSQL_TabParametri.SQL_intNumDecTotDoc)

                        ' The VAT-inclusive amount comes from CalcImportoTotaleRiga applied to the
                        ' stored taxable amount and tax of the row, and is formatted with the same
                        ' decimals.
                        dgDettagli.Item(ncol_ImportoIvato, cnt).Value = FormatNumber(CalcImportoTotaleRiga(dblTotImponibile, dblTotImposta), ModSQL_TabParametri.SQL_intNumDecTotDoc)

                        ' Types 5 and 99 do not count toward the total. For example, rows with
                        ' quantity 2 (type 0), 1 (type 5) and 3 (type 1) give a total of 5.
                        Select Case IDTipologiaArticolo
                            Case 5, 99
                            Case Else
                                dblTotQta += dblQta
                        End Select

                        ' This increment is overwritten by the RowCount read at the start of the
                        ' next iteration, so the index always follows the grid.
                        cnt += 1

                    End While

                End Using
            End Using

            'realcola spse accessori
            DecTotImpSpese = 0

            ' The expenses text is converted only when it is not empty. Convert.ToDecimal uses the
            ' current culture and throws on text that is not a number, and the error then appears
            ' in the Catch message.
            If Not Len2(txtImportoSpese.Text) = 0 Then
                DecTotImpSpese = Convert.ToDecimal(txtImportoSpese.Text)

            End If


            DecTotDocumento += DecTotImpSpese

            dagg = DecTotDocumento - DecTotImponibile

            If Not DecTotDocumento = 0 Then
                Dim tot = (dagg / DecTotDocumento) * 100
            End If

            ' The total uses the quantity decimals from the parameters. RicalcolaSaldoPagamenti
            ' runs only after every loaded row is in the grid.
            lblTotQta.Text = "Tot. Qtà: " & FormatNumber(dblTotQta, ModSQL_TabParametri.SQL_intNumDecQta)
            RicalcolaSaldoPagamenti()

        Catch ec As Exception

            ' Rows added before an exception stay in the grid; the message shows the error and the
            ' query text.
            Dim strErrore As String = "Errore in SQLvisDettDocCaricato:" & vbCrLf & ec.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & strSQL
            MessageBox.Show(strErrore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Each focus pair below calls YellowColor when its control gets focus and WhiteColor when it
    ''' loses focus.
    ''' </summary>
    Private Sub txtNumDoc_GotFocus(sender As Object, e As EventArgs) Handles txtNumDoc.GotFocus
        YellowColor(txtNumDoc)
    End Sub

    Private Sub txtNumDoc_LostFocus(sender As Object, e As EventArgs) Handles txtNumDoc.LostFocus
        WhiteColor(txtNumDoc)
    End Sub

    Private Sub cmbNr2_GotFocus(sender As Object, e As EventArgs) Handles cmbNr2.GotFocus
        YellowColor(cmbNr2)
    End Sub

    Private Sub cmbNr2_LostFocus(sender As Object, e As EventArgs) Handles cmbNr2.LostFocus
        WhiteColor(cmbNr2)
    End Sub

    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub

    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus

        YellowColor(txtBarcode)

    End Sub

    ''' <summary>
    ''' The barcode message is hidden only when the box is left empty; if the box has text, the
    ''' message keeps its current visibility.
    ''' </summary>
    Private Sub txtBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtBarcode.LostFocus
        WhiteColor(txtBarcode)

        Dim lngLen As Long = VerificaLunghezzaNulla.Len2(txtBarcode.Text)

        If lngLen = 0 Then

            lblMsgBarcode.Visible = False
        End If

    End Sub

    Private Sub txtQta_GotFocus(sender As Object, e As EventArgs) Handles txtQta.GotFocus

        YellowColor(txtQta)

    End Sub

    ''' <summary>
    ''' Normalises the quantity text when the user leaves the box: empty text, a lone "," or a lone
    ''' "-" become 0, and anything else, with dots turned into commas when it has no comma, is
    ''' parsed using the current culture; text that is not a number becomes 0.
    ''' </summary>
    Private Sub txtQta_LostFocus(sender As Object, e As EventArgs) Handles txtQta.LostFocus

        WhiteColor(txtQta)

        ' Dots become commas only when there is no comma; in a pasted "1.234,5" the dot groups
        ' the thousands and is left alone.
        Dim xsQta As String = txtQta.Text
        If xsQta.IndexOf(",") < 0 Then xsQta = xsQta.Replace(".", ",")

        Dim sngQta As Single

        Dim lngLen As Long = VerificaLunghezzaNulla.Len2(txtQta.Text)

        If Not lngLen = 0 Then

            If xsQta = "," Then
                sngQta = 0

            ElseIf xsQta = "-" Then
                sngQta = 0

            Else

                ' Text that is not a number leaves sngQta at 0.
                Single.TryParse(xsQta, sngQta)
            End If
        Else

            sngQta = 0
        End If

        ' The text is rewritten from the Single value, so trailing zeros are dropped; for example
        ' "2,50" comes back as "2,5" where the comma is the decimal separator.
        txtQta.Text = CStr(sngQta)

    End Sub


    Private Sub txtNoteGeneriche_GotFocus(sender As Object, e As EventArgs) Handles txtNoteGeneriche.GotFocus
        YellowColor(txtNoteGeneriche)
    End Sub

    Private Sub txtNoteGeneriche_LostFocus(sender As Object, e As EventArgs) Handles txtNoteGeneriche.LostFocus
        WhiteColor(txtNoteGeneriche)
    End Sub


    Private Sub cmbNotePieDiPagina_GotFocus(sender As Object, e As EventArgs) Handles cmbNotePieDiPagina.GotFocus
        YellowColor(cmbNotePieDiPagina)
    End Sub

    Private Sub cmbNotePieDiPagina_LostFocus(sender As Object, e As EventArgs) Handles cmbNotePieDiPagina.LostFocus
        WhiteColor(cmbNotePieDiPagina)
    End Sub

    Private Sub cmbPagamento_GotFocus(sender As Object, e As EventArgs) Handles cmbPagamento.GotFocus
        YellowColor(cmbPagamento)
    End Sub

    Private Sub cmbPagamento_LostFocus(sender As Object, e As EventArgs) Handles cmbPagamento.LostFocus
        WhiteColor(cmbPagamento)
    End Sub

    ''' <summary>
    ''' The selection dialog returns its choice through intElementoSel, which is reset to 0 first so
    ''' that an earlier choice cannot be taken as a new one. Document type 21 lists clients (1), and
    ''' all other types list suppliers (2).
    ''' </summary>
    Private Sub btnVisFornitori_Click(sender As Object, e As EventArgs) Handles btnVisFornitori.Click

        Try

            intElementoSel = 0
            If intTipoDocumento = 21 Then
                visElencoNominativiPerDoc(Me, intTipoDocumento, 1) '21=carico a magazzino su vendiata diretta o scontrino  1=solo clienti
            Else
                visElencoNominativiPerDoc(Me, intTipoDocumento, 2) '16=ordini fornitore 18=ddt reso  2= fornitori
            End If

            ' When nothing is chosen, the current name text is trimmed and put back, or set to
            ' Nothing if it is blank.
            Dim tempnom As String = Trim(txtNomInModifica.Text)

            ' For an Integer, Nothing equals 0 in VB, so both tests check the same condition.
            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(tempnom) = 0 Then
                    txtNomInModifica.Text = Nothing
                Else
                    txtNomInModifica.Text = tempnom
                End If

                Exit Sub
            End If

            ' The chosen id becomes the form-level intIDFornitore, which SQLvisDettDocCaricato
            ' also passes to the stock calculation.
            intIDFornitore = intElementoSel

            txtIDFornitore.Text = intIDFornitore

            'riaggiorna tutti i dati del presente documento secondo i valori assegnati all'anagrafica di quel dato cliente
            FiltraDatiFornitore(intElementoSel)

            ' Runs after FiltraDatiFornitore so that it sees the payment method the supplier data
            ' just selected.
            InserisciPagamentiPredefinitiAutom()


        Catch ex As Exception
            MessageBox.Show("Errore in btnVisFornitori_Click:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates the payment balance only when the form is in Registra mode, a payment method is
    ''' shown and the grid has rows; in every other case it does nothing.
    ''' </summary>
    Public Sub InserisciPagamentiPredefinitiAutom()
        Dim intIDPagamentoPredefinito As Integer


        If Registra = True Then
            If Not Len2(cmbPagamento.Text) = 0 Then

                If Not dgDettagli.RowCount = 0 Then

                    RicalcolaSaldoPagamenti()

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the supplier's registry data into the form: name, payment method, cost centre,
    ''' destination address, tax codes and, for document type 16, the price list. If the query
    ''' returns several rows, each one overwrites the fields, so the last row wins.
    ''' </summary>
    Public Sub FiltraDatiFornitore(intIDFornitore As Integer)
        Dim Mydataset As System.Data.DataSet
        Dim Myrow As Integer
        Dim strDescrizioneNomimativo As String
        Dim intIDPagamentoPredefinito As Integer
        Dim dgg As String

        Dim strCodiceCentroDiCosto As String

        Dim DbIDLisino As Integer

        ' The id is concatenated into a quoted filter clause that SQL_DSAnagrafica appends to its
        ' query.
        Mydataset = SQL_DSAnagrafica("AND IDAnagrafica ='" & intIDFornitore & "'")
        ' Count minus one, so an empty result gives -1, the loop does not run, and none of the
        ' form's fields change.
        Dim contaRigheAnagrafica As Integer = Mydataset.Tables(0).Rows.Count() - 1

        For Myrow = 0 To contaRigheAnagrafica

            strDescrizioneNomimativo = Mydataset.Tables(0).Rows(Myrow)("DescrizioneNominativo").ToString()
            txtNomInModifica.Text = Trim(strDescrizioneNomimativo)
            txtIDFornitore.Text = intIDFornitore


            ' A NULL or 0 payment method in the registry falls back to the value from
            ' SQL_Predefinto_InTabModalitaPagamento.
            If Mydataset.Tables(0).Rows(Myrow)("IDModPagamento") Is DBNull.Value Then
                intIDPagamentoPredefinito = SQL_Predefinto_InTabModalitaPagamento()
                cmbPagamento.SelectedValue = intIDPagamentoPredefinito
            Else

                intIDPagamentoPredefinito = CInt(Mydataset.Tables(0).Rows(Myrow)("IDModPagamento"))

                If intIDPagamentoPredefinito = 0 Then
                    intIDPagamentoPredefinito = SQL_Predefinto_InTabModalitaPagamento()
                End If
                cmbPagamento.SelectedValue = intIDPagamentoPredefinito
            End If

            ' A NULL cost centre code clears the cost centre combo. Otherwise the code is turned
            ' into a TabRifCodici ID, with single quotes doubled inside the literal, and that ID
            ' is selected.
            If Mydataset.Tables(0).Rows(Myrow)("CodCentroDiCosto") Is DBNull.Value Then

                strCodiceCentroDiCosto = Nothing
                cmbCentriDiCosto.Text = Nothing
                cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item

            Else
                strCodiceCentroDiCosto = Mydataset.Tables(0).Rows(Myrow)("CodCentroDiCosto").ToString
                Dim ContaCodiciDiCosti As Integer
                ContaCodiciDiCosti = cl._sqlScalar_int("SELECT ID FROM TabRifCodici WHERE Codice ='" & strCodiceCentroDiCosto.Replace("'", "''") & "'")
                cmbCentriDiCosto.SelectedValue = ContaCodiciDiCosti
                cmbCentriDiCosto.SelectedValue = ContaCodiciDiCosti ' again: under Mono a first set to an ID of no centre (an empty code) selects the bound list's first item

            End If


            'mettiamo a posto tutti i campi per vedere la destinazione
            Dim Indirizzo As String = Mydataset.Tables(0).Rows(Myrow)("Indirizzo").ToString()
            Dim Citta As String = Mydataset.Tables(0).Rows(Myrow)("Città").ToString()
            Dim Provincia As String = Mydataset.Tables(0).Rows(Myrow)("Provincia").ToString()
            Dim Cap As String = Mydataset.Tables(0).Rows(Myrow)("Cap").ToString()


            txtIDTipologiaSoggetto.Text = Mydataset.Tables(0).Rows(Myrow)("IDTipologia")
            txtTipoContatto.Text = Mydataset.Tables(0).Rows(Myrow)("TipoContatto").ToString()

            ' The "_D" destination fields start as a copy of the supplier's own name, address, VAT
            ' number and tax code.
            txtRagSoc_D.Text = strDescrizioneNomimativo
            txtIndirizzo_D.Text = Mydataset.Tables(0).Rows(Myrow)("Indirizzo").ToString()
            txtCittà_D.Text = Mydataset.Tables(0).Rows(Myrow)("Città").ToString()
            txtProvincia_D.Text = Mydataset.Tables(0).Rows(Myrow)("Provincia").ToString()
            txtCap_D.Text = Mydataset.Tables(0).Rows(Myrow)("Cap").ToString()
            cmbNazione_D.Text = Mydataset.Tables(0).Rows(Myrow)("Nazione").ToString()
            txtPIVA_D.Text = Mydataset.Tables(0).Rows(Myrow)("Piva").ToString()


            txtCF_D.Text = Mydataset.Tables(0).Rows(Myrow)("CodiceFiscale").ToString()



            ' The integer 1 converts to True, so the link to the supplier card is shown once a
            ' supplier has been loaded.
            lnkApriSkFornitore.Visible = 1


            ' The price list is set only for document type 16; a NULL Listino selects price list
            ' 1.
            If intTipoDocumento = TDocumento.DDT_VENDITA Then

                If Mydataset.Tables(0).Rows(Myrow)("Listino") Is DBNull.Value Then

                    DbIDLisino = 1
                    cmbListino.SelectedValue = DbIDLisino

                Else

                    DbIDLisino = CInt(Mydataset.Tables(0).Rows(Myrow)("Listino"))
                    cmbListino.SelectedValue = DbIDLisino

                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' The notes dialog returns its choice through intElementoSel. With no choice, the previous
    ''' notes are kept; with a choice, the notes text is read by SQL_FiltraInTabNoteDocumento and
    ''' trimmed.
    ''' </summary>
    Private Sub btnNoteDoc_Click(sender As Object, e As EventArgs) Handles btnNoteDoc.Click
        Try

            intElementoSel = 0
            Dim tempnot As String = Trim(txtNoteGeneriche.Text)
            DlgNoteDocumenti.ShowDialog()

            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(tempnot) = 0 Then
                    txtNoteGeneriche.Text = Nothing
                Else
                    txtNoteGeneriche.Text = tempnot
                End If
                Exit Sub
            End If

            Dim NoteGenericheAppoggio As String = SQL_FiltraInTabNoteDocumento(intElementoSel)
            txtNoteGeneriche.Text = Trim(NoteGenericheAppoggio)

        Catch ex As Exception
            MessageBox.Show("Errore in btnNoteDoc_Click:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' PopolaNotePièDiPagina reloads the combo before the chosen id is selected, so a note added in
    ''' the dialog can be found. Because the reload also runs when nothing was chosen, the earlier
    ''' text saved in t is put back afterwards.
    ''' </summary>
    Private Sub btnNotePièDiPagina_Click(sender As Object, e As EventArgs) Handles btnNotePièDiPagina.Click

        Try

            intElementoSel = 0
            Dim t As String = cmbNotePieDiPagina.Text
            DlgNotePieDiPagina.ShowDialog()

            PopolaNotePièDiPagina()

            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(t) = 0 Then
                    cmbNotePieDiPagina.Text = Nothing
                Else
                    cmbNotePieDiPagina.Text = t
                End If
                Exit Sub
            End If


            cmbNotePieDiPagina.SelectedValue = intElementoSel

        Catch ex As Exception
            MessageBox.Show("Errore in btnNotePièDiPagina_Click:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' In Registra mode with rows in the grid, the user must confirm before the current document is
    ''' discarded, and answering No leaves everything as it is. With an empty grid, or outside
    ''' Registra mode, a new document starts at once.
    ''' </summary>
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click

        If Registra = True Then

            'IN REALTà COME NUOVI SI INTENDE UN DOCUMENTO DA AGGIORNARE O DI VARIAZIONE COMPLESSIVA

            If dgDettagli.Rows.Count > 0 Then
                If MessageBox.Show("Attenzione documento non salvato! Vuoi annullare il documento in corso?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                    NuovoDocumento()

                    Exit Sub
                End If
            Else

                NuovoDocumento()
                Exit Sub
            End If
        Else

            NuovoDocumento()


        End If


    End Sub

    ''' <summary>
    ''' Puts the form in Registra mode, empties DTListini and CollectionArtInDoc, clears the fields,
    ''' then asks SQL_NuovoNumeroDoc for the next number for the document year, group and document
    ''' type. The group is read from cmbNr2 after PulisciCampi has run, trimmed, and passed as an
    ''' empty string when blank.
    ''' </summary>
    Public Sub NuovoDocumento()


        Registra = True
        btnRegistra.Text = "Registra"

        DTListini.Rows.Clear()
        CollectionArtInDoc.Clear()

        PulisciCampi()

        Dim strGruppo As String

        If Len2(cmbNr2.Text) = 0 Then
            strGruppo = ""
        Else
            strGruppo = Trim(cmbNr2.Text)
        End If

        txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strGruppo, intTipoDocumento)
        txtNomInModifica.Focus()

    End Sub

    ''' <summary>
    ''' The manual price values are prepared by ValorizzaVariabiliPrzManuali before
    ''' AggiungiDaPannelloInsRapido adds the line, and focus then returns to the description box for
    ''' the next entry.
    ''' </summary>
    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click

        ValorizzaVariabiliPrzManuali()

        AggiungiDaPannelloInsRapido()

        txtDescrArticolo.Focus()

    End Sub


End Class
