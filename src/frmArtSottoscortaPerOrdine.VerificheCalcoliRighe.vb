Imports System.Xml

Imports System.IO

Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks a single row. It runs only when the row has a nonzero article ID and that article has
    ''' GestQtaPerConfezione set. A NumColli of 2.5 differs from CInt(2.5) = 2, so the Quantità cell
    ''' turns red; 3.0 turns it white. Rows that are not checked keep their colour.
    ''' </summary>
    Public Sub VerificaInserimentoCorrettoNColliDaQtaInseritaPerRiga(numRiga As Integer)
        'la sub serve a verificare se la Qta inserita è un N intero in base al coefficiente presente nella CONFEZIONE dell'articolo
        'se non è intero si colora di sfondo rosso
        Try
            Dim intIDArticolo As Integer
            intIDArticolo = dgDettagli.Item("IDarticolo", numRiga).Value

            If intIDArticolo <> 0 Then
                If cl.sqlScalar_bit("SELECT GestQtaPerConfezione FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'") Then
                    ' A DBNull pack count is skipped, so the cell keeps whatever colour it had
                    ' before.
                    If Not IsDBNull(dgDettagli.Item("NumColli", numRiga).Value) Then
                        ' NumColli is read as Single, so very small fractional parts may be lost
                        ' before the comparison.
                        Dim decQta As Single
                        decQta = dgDettagli.Item("NumColli", numRiga).Value

                        If decQta <> CInt(decQta) Then
                            dgDettagli.Rows(numRiga).Cells("Quantità").Style.BackColor = Color.Red
                        Else
                            dgDettagli.Rows(numRiga).Cells("Quantità").Style.BackColor = Color.White
                        End If

                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Warns about one row and returns True when the markup on the supplier price is below the
    ''' configured minimum. The function returns False when the article ID is 0, when the markup is
    ''' high enough, or when any exception is caught.
    ''' </summary>
    Public Function VerificaPercentualeRicaricoMinimoInCella(numRiga As Integer) As Boolean
        'la sub serve a verificare se la percentuale inserita è maggiore o uguale
        'del cfg di percentuale o ricarico
        'unica goccia perchè lavora su tutte le righe
        Dim decImpTotale As Decimal
        Dim decPercRic As Decimal
        Dim decPrzLordo As Decimal
        Dim intIDArticolo As Integer
        Try
            decPrzLordo = dgDettagli.Item("PrzIvaEscl", numRiga).Value
            intIDArticolo = dgDettagli.Item("IDarticolo", numRiga).Value

            ' Lines with no article (ID 0) skip the check and return False.
            If intIDArticolo <> 0 Then
                'check del prezzo alternativo
                Dim decPrzFornitore As Decimal
                decPrzFornitore = cl._sqlScalar_dec("SELECT PrezzoFornitore FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'")
                ' Markup as a fraction of the supplier price. For example, a net price of 12 and a
                ' supplier price of 10 give (12 - 10) / 10 = 0.2. A supplier price of 0 makes the
                ' division throw, the Catch absorbs it, and the function returns False.
                decImpTotale = (decPrzLordo - decPrzFornitore) / decPrzFornitore
                decImpTotale = decImpTotale * 100
                ' Multiplied by 100 and formatted with no decimals, 0.2 becomes 20, so the
                ' comparison is done on whole percentages.
                decImpTotale = FormatNumber(decImpTotale, 0)
                ' The minimum markup is read from the configuration field txtPercRicaricoMinimo on
                ' every call.
                decPercRic = Mod_CreaFileConfig._VisStatoCampoTesto("txtPercRicaricoMinimo", "")
                ' With a 20% markup and a configured minimum of 25, the user sees the warning and
                ' the function returns True. A markup equal to the minimum passes.
                If decImpTotale < decPercRic Then
                    MessageBox.Show("È stato inserito un ricarico del " & decImpTotale & "%", "Attezione!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Applies the pack-quantity check of VerificaInserimentoCorrettoNColliDaQtaInseritaPerRiga to
    ''' every row. It returns True if at least one Quantità cell was coloured red, so a caller can
    ''' block the document as a whole.
    ''' </summary>
    Public Function VerificaInserimentoCorrettoNColliDaQtaInserita() As Boolean
        'resituisce true se ha colorato almeno una cella
        'la sub serve a verificare se la Qta inserita è un N intero in base al coefficiente presente nella CONFEZIONE dell'articolo
        'se non è intero si colora di sfondo rosso
        'ATTENZIONE!!!!! questa sub è unica goccia perchè lavora su tutte le righe
        Dim intCoeffConfezione, intIDArticolo, intRow As Integer
        Dim bitApplicaControllo As Boolean = False
        Try
            ' The loop walks indexes 0 to RowCount - 1. intRow starts at the Integer default of 0.
            Do While intRow <> dgDettagli.RowCount
                intIDArticolo = dgDettagli.Item("IDarticolo", intRow).Value

                If intIDArticolo <> 0 Then

                    If cl.sqlScalar_bit("SELECT GestQtaPerConfezione FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'") Then
                        If Not IsDBNull(dgDettagli.Item("NumColli", intRow).Value) Then
                            Dim decQta As Single
                            decQta = dgDettagli.Item("NumColli", intRow).Value

                            ' CInt rounds half to even, so any fractional value such as 2.5 or 3.5
                            ' differs from its rounded form and is flagged.
                            If decQta <> CInt(decQta) Then
                                bitApplicaControllo = True
                                dgDettagli.Rows(intRow).Cells("Quantità").Style.BackColor = Color.Red
                            Else
                                dgDettagli.Rows(intRow).Cells("Quantità").Style.BackColor = Color.White
                            End If

                        End If
                    End If

                End If
                intRow += 1
            Loop

            Return bitApplicaControllo
        Catch ex As Exception
            Return bitApplicaControllo
        End Try
    End Function

    ''' <summary>
    ''' Whole-document version of the markup check. It colours both price cells of each row red or
    ''' white instead of showing a message, and returns True if any row is below the minimum.
    ''' </summary>
    Public Function VerificaPercentualeRicaricoMinimoInDoc() As Boolean
        'si verifica che la percentuale inserita è maggiore o uguale
        'del cfg di percentuale o ricarico
        'unica goccia perchè lavora su tutte le righe
        Dim decImpTotaleSuRiga, decPrzFornitore As Decimal
        Dim decPercRic As Decimal
        Dim decPrzLordo As Decimal
        Dim intIDArticolo, intRow As Integer
        Dim bitApplicaControllo As Boolean = False
        ' The minimum is read once, before the loop, so every row is compared against the same
        ' value.
        decPercRic = Mod_CreaFileConfig._VisStatoCampoTesto("txtPercRicaricoMinimo", "")
        Try
            Do While intRow <> dgDettagli.RowCount
                intIDArticolo = dgDettagli.Item("IDarticolo", intRow).Value
                ' Rows with article ID 0 are skipped and keep their current colours.
                If intIDArticolo <> 0 Then
                    decPrzLordo = dgDettagli.Item("PrzIvaEscl", intRow).Value
                    'check del prezzo alternativo
                    decPrzFornitore = cl._sqlScalar_dec("SELECT PrezzoFornitore FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'")
                    If decPrzFornitore <> 0 Then
                    ' Same formula as VerificaPercentualeRicaricoMinimoInCella. For example, 9
                    ' against a supplier price of 10 gives -10%, which is below any non-negative
                    ' minimum.
                    decImpTotaleSuRiga = FormatNumber(((decPrzLordo - decPrzFornitore) / decPrzFornitore) * 100, 0)
                    If decImpTotaleSuRiga < decPercRic Then
                        bitApplicaControllo = True
                        ' Both the VAT-excluded and VAT-included price cells are marked, because
                        ' the markup depends on the price whichever of the two the user edits.
                        dgDettagli.Rows(intRow).Cells("PrzIvaEscl").Style.BackColor = Color.Red
                        dgDettagli.Rows(intRow).Cells("PrzIvaIncl").Style.BackColor = Color.Red
                    Else
                        dgDettagli.Rows(intRow).Cells("PrzIvaEscl").Style.BackColor = Color.White
                        dgDettagli.Rows(intRow).Cells("PrzIvaIncl").Style.BackColor = Color.White
                    End If
                    End If
                End If
                intRow += 1
            Loop

            Return bitApplicaControllo
        Catch ex As Exception
            Return bitApplicaControllo
        End Try
    End Function

    ''' <summary>
    ''' Only rows whose IDTipologiaArt is 2 are checked; every other type returns True at once. On a
    ''' bad expiry date the function warns the user, makes the lot serial and expiry columns
    ''' visible, selects the faulty cell and returns False, so the caller can keep the user on that
    ''' row.
    ''' </summary>
    Public Function verificaInsDataScadenzaLottoSuRiga(numRiga As Integer) As Boolean
        'funzione che verifica che sia inserita correttamente (sintassi) la data di scadenza di un prodotto a lotto
        'questa formattazione va fatta SOLO se siamo di fronte a un documento di vendita
        If Not IsDBNull(dgDettagli.Item("IDTipologiaArt", numRiga).Value) Then
            If dgDettagli.Item("IDTipologiaArt", numRiga).Value = 2 Then
                'VERIFICA INSERITO CORRETTAMENTE (SINTASSI)
                If VerificaInserimentoData(dgDettagli.Item("DataScadLotto", numRiga).Value) = False Then
                    MessageBox.Show("Data Scadenza Lotto errata", "Errore di inserimento Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' The lot columns may have been hidden through the column settings. They are
                    ' shown again so the selected cell can be seen and corrected.
                    dgDettagli.Columns("SerialeLotto").Visible = True
                    dgDettagli.Columns("DataScadLotto").Visible = True
                    dgDettagli.Item("DataScadLotto", numRiga).Selected = True
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Applies up to five percentage discounts in cascade, each on the price left by the previous
    ''' one, then multiplies by the quantity. For example, price 100 with discounts 10 and 5 gives
    ''' 100 → 90 → 85.5, not 85; with qta 2 the result is 171. A zero discount leaves the price
    ''' unchanged.
    ''' </summary>
    Public Function CalcImportXQtaESconti(przUnitario As Decimal, qta As Decimal, valSc1 As Decimal, valsc2 As Decimal, valsc3 As Decimal, valsc4 As Decimal, valsc5 As Decimal) As Decimal

        Dim tmpPrz As Decimal
        tmpPrz = przUnitario - (przUnitario * valSc1) / 100
        tmpPrz = tmpPrz - ((tmpPrz * valsc2) / 100)
        tmpPrz = tmpPrz - ((tmpPrz * valsc3) / 100)
        tmpPrz = tmpPrz - ((tmpPrz * valsc4) / 100)
        tmpPrz = tmpPrz - ((tmpPrz * valsc5) / 100)
        CalcImportXQtaESconti = qta * tmpPrz
    End Function

    ''' <summary>
    ''' Tax on a line's taxable amount, using the rate that SQL_RicavaAliqIva returns for the VAT
    ''' code. For example, 171 at a rate of 22 gives 37.62. No rounding is applied here.
    ''' </summary>
    Public Function CalcImpostaRiga(IntIDCodIva As Integer, valImponibileRiga As Decimal) As Decimal
        Dim aliqIva As Decimal
        Dim valImpostaRiga As Decimal
        aliqIva = SQL_RicavaAliqIva(IntIDCodIva)
        valImponibileRiga = valImponibileRiga

        valImpostaRiga = (valImponibileRiga * aliqIva) / 100
        Return valImpostaRiga

    End Function

    ''' <summary>
    ''' Gross line amount is the taxable amount plus the tax, e.g. 171 + 37.62 = 208.62.
    ''' </summary>
    Public Function CalcImportoTotaleRiga(valImponibileRiga As Decimal, valImpostaRiga As Decimal) As Decimal
        Dim valImportoTotaleRiga As Decimal
        valImportoTotaleRiga = valImponibileRiga + valImpostaRiga
        Return valImportoTotaleRiga
    End Function

    ''' <summary>
    ''' Cuts the price to three decimals by working on its text, lowers a final digit of 5 to 4, and
    ''' then rounds to SQL_intNumDecTotDoc decimals. Because prezzo is ByRef, the caller's variable
    ''' receives the rounded value too.
    ''' </summary>
    Public Function arrotondamento(ByRef prezzo As Decimal) As Decimal

        ' The conversion uses the current culture. The loop below looks for a comma as the decimal
        ' separator.
        Dim prezzostr As String = prezzo
        Dim NumardecPre As Integer = 0
        Dim LunghezzaPrezzo As Integer = prezzostr.Length
        Dim NumeroDecimale As Integer
        Dim ParteIntera, ultimacifra As String
        ' Counts the characters before the comma. For "12,3456" this gives 2, so NumeroDecimale
        ' becomes 2 + 4 = 6, covering the integer part, the comma and three decimals.
        For i As Integer = 0 To LunghezzaPrezzo - 1
            If prezzostr(i) = "," Then
                Exit For
            End If
            NumardecPre = NumardecPre + 1
        Next
        If NumardecPre = LunghezzaPrezzo Then prezzostr = prezzostr & ","
        NumeroDecimale = NumardecPre + 4
        ParteIntera = Nothing
        ' Shorter strings such as "12,3" are padded with zeros to "12,300" so that the third
        ' decimal exists.
        If LunghezzaPrezzo < NumeroDecimale Then
            prezzostr = prezzostr.PadRight(NumeroDecimale, "0"c)
        End If
        NumeroDecimale = NumeroDecimale - 1
        ultimacifra = prezzostr(NumeroDecimale)
        ' For "12,3456" the digit at index 5 is "5" and becomes "4". The rebuilt text is "12,344",
        ' which with two decimals rounds to 12.34. A third decimal of 5 therefore always rounds
        ' down.
        If CInt(ultimacifra) = 5 Then
            ultimacifra = "4"
        End If

        For i2 As Integer = 0 To NumeroDecimale - 1
            ParteIntera = ParteIntera & prezzostr(i2)
        Next
        ParteIntera = ParteIntera + ultimacifra
        prezzo = ParteIntera
        prezzo = Math.Round(prezzo, SQL_intNumDecTotDoc)

        arrotondamento = prezzo
    End Function

    ''' <summary>
    ''' Greys out the six computed price and amount cells of a row and makes them read-only, so the
    ''' user cannot type into them.
    ''' </summary>
    Public Sub FormattaCellaPrezziEImporti(numRiga As Integer)
        dgDettagli.Rows(numRiga).Cells("Importo").Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells("Importo").ReadOnly = True
        dgDettagli.Rows(numRiga).Cells("ImportoIvato").Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells("ImportoIvato").ReadOnly = True
        dgDettagli.Rows(numRiga).Cells("prezzoAcquisto").Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells("prezzoAcquisto").ReadOnly = True
        dgDettagli.Rows(numRiga).Cells("przAcquistoIvato").Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells("przAcquistoIvato").ReadOnly = True
        dgDettagli.Rows(numRiga).Cells("TotaleImponibile").Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells("TotaleImponibile").ReadOnly = True
        dgDettagli.Rows(numRiga).Cells("TotaleImposta").Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells("TotaleImposta").ReadOnly = True
    End Sub

    ''' <summary>
    ''' Lot cells follow the article type. Type 2 shows serial, expiry and production date in
    ''' yellow. Type 3 shows the same but with a grey expiry date. Every other type shows all three
    ''' in grey. In every case the cells are read-only.
    ''' </summary>
    Public Sub FormattaCellaLottiEScadenze(numRiga As Integer, intIDTipologiaArt As Integer)
        If intIDTipologiaArt = 2 Then
            dgDettagli.Rows(numRiga).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
            dgDettagli.Rows(numRiga).Cells("SerialeLotto").ReadOnly = True
            dgDettagli.Rows(numRiga).Cells("DataScadLotto").Style.BackColor = Color.LightYellow
            dgDettagli.Rows(numRiga).Cells("DataScadLotto").ReadOnly = True
            dgDettagli.Rows(numRiga).Cells("DataProdLotto").Style.BackColor = Color.LightYellow
            dgDettagli.Rows(numRiga).Cells("DataProdLotto").ReadOnly = True
        ElseIf intIDTipologiaArt = 3 Then
            dgDettagli.Rows(numRiga).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
            dgDettagli.Rows(numRiga).Cells("SerialeLotto").ReadOnly = True
            dgDettagli.Rows(numRiga).Cells("DataScadLotto").Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells("DataScadLotto").ReadOnly = True
            dgDettagli.Rows(numRiga).Cells("DataProdLotto").Style.BackColor = Color.LightYellow
            dgDettagli.Rows(numRiga).Cells("DataProdLotto").ReadOnly = True
        Else
            dgDettagli.Rows(numRiga).Cells("SerialeLotto").Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells("SerialeLotto").ReadOnly = True
            dgDettagli.Rows(numRiga).Cells("DataScadLotto").Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells("DataScadLotto").ReadOnly = True
            dgDettagli.Rows(numRiga).Cells("DataProdLotto").Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells("DataProdLotto").ReadOnly = True
        End If

    End Sub


    ''' <summary>
    ''' Switching to a supplier order rebuilds the grid, then enables the supplier options panel and
    ''' disables and greys the customer one. Only one panel is ever active.
    ''' </summary>
    Private Sub opzOrdineFornitore_Click(sender As Object, e As EventArgs) Handles opzOrdineFornitore.Click
        PopolaDatagridArticoliDaOrdinare()
        PanOpzOrdineAcquistoFornitore.BackColor = System.Drawing.Color.White
        PanOpzOrdineAcquistoFornitore.Enabled = True

        PanOpzOrdineCliente.BackColor = System.Drawing.SystemColors.ControlLight
        PanOpzOrdineCliente.Enabled = False
    End Sub

    ''' <summary>
    ''' Mirror of the supplier case: the grid is rebuilt and only the customer options panel stays
    ''' enabled.
    ''' </summary>
    Private Sub opzOrdineCliente_Click(sender As Object, e As EventArgs) Handles opzOrdineCliente.Click
        PopolaDatagridArticoliDaOrdinare()
        PanOpzOrdineCliente.BackColor = System.Drawing.Color.White
        PanOpzOrdineCliente.Enabled = True

        PanOpzOrdineAcquistoFornitore.BackColor = System.Drawing.SystemColors.ControlLight
        PanOpzOrdineAcquistoFornitore.Enabled = False
    End Sub

    ''' <summary>
    ''' Each supplier criterion option rebuilds the grid as soon as it is clicked.
    ''' </summary>
    Private Sub opzUltimoForn_Click(sender As Object, e As EventArgs) Handles opzUltimoForn.Click
        PopolaDatagridArticoliDaOrdinare()
    End Sub

    Private Sub opzFornPrezzoBasso_Click(sender As Object, e As EventArgs) Handles opzFornPrezzoBasso.Click
        PopolaDatagridArticoliDaOrdinare()
    End Sub


    ''' <summary>
    ''' Makes sure Colonne.xml holds a node for every grid column under this document's key, then
    ''' opens the ColonneDg dialog to edit those nodes.
    ''' </summary>
    Private Sub btnColonne_Click(sender As Object, e As EventArgs) Handles btnColonne.Click
        Dim IntTipoDoc As Integer
        Dim StrOggettoDatagrid As String
        'ASSEGNAZIONE DEL VALORE DEL TIPO DI DOCUMENTO SELEZIONATO
        'DA ASSEGNARE ALL'APERTURA DEL FORM
        IntTipoDoc = intTipoDocumento + 100 'DICITURA ORDINE CLIENTE DA ID 3 A 103 IN MODO DA POTERLI DISTINGUERE
        StrOggettoDatagrid = "dgDettagli"
        'VERIFICA ESISTENZA FILE XML
        Call VerificaEsistDirectoryConfigurazione()
        ' On first use the file is created with an empty ColonneDg root, so the XPath query and
        ' DocumentElement below always find a root.
        If Not System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") Then
            Dim writer As New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
            writer.WriteStartDocument(True)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 2
            writer.WriteStartElement("ColonneDg")
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()
        End If
        'RICERCA DEL FILE XML E VISUALIZZAZIONE DEL CONTENUTO
        'INSERIMENTO FILE XML
        Dim intIndex As Integer
        Dim intWidth As Integer
        Dim bitVisible As Boolean
        Dim strName As String
        Dim strHeaderText As String
        intIndex = 0
        intWidth = 0
        strName = ""
        strHeaderText = ""
        bitVisible = False
        For z As Integer = 0 To dgDettagli.ColumnCount - 1
            strName = dgDettagli.Columns(z).Name
            intIndex = dgDettagli.Columns(z).DisplayIndex
            strHeaderText = dgDettagli.Columns(z).HeaderText
            intWidth = dgDettagli.Columns(z).Width
            bitVisible = dgDettagli.Columns(z).Visible

            ' Hidden columns are never written, so the dialog cannot show them.
            If InArray(ArrayColonneDaNascondere, strName) = False Then
                Dim doc As New XmlDocument
                Dim strXPath As String
                ' The file is reloaded for every column because each new node is saved right away,
                ' and later columns must see it.
                doc.Load(pathCartellaConfig() & "\Colonne.xml")
                strXPath = "/ColonneDg/" & StrOggettoDatagrid & "[@IDTipoDoc='" & IntTipoDoc & "' and @Col='" & strName & "']"
                ' A node is only added when none exists for this key and column name. Saved width,
                ' order and visibility are therefore never overwritten by the grid's current
                ' state.
                If doc.SelectNodes(strXPath).Count = 0 Then
                    'CREAZIONE NODO DELLA COLONNA
                    Dim docNodo As New XmlDocument
                    docNodo.Load(pathCartellaConfig() & "\Colonne.xml")
                    ' Each node is a dgDettagli element with IDTipoDoc and Col attributes, holding
                    ' Name, Index (the DisplayIndex), HeaderText, Width and Visible.
                    Dim nodoColonna As XmlNode = docNodo.CreateNode(XmlNodeType.Element, StrOggettoDatagrid, Nothing)
                    Dim attrTipoDoc As XmlAttribute = docNodo.CreateAttribute("IDTipoDoc")
                    attrTipoDoc.Value = IntTipoDoc
                    nodoColonna.Attributes.Append(attrTipoDoc)
                    Dim attrCol As XmlAttribute = docNodo.CreateAttribute("Col")
                    attrCol.Value = strName
                    nodoColonna.Attributes.Append(attrCol)
                    docNodo.DocumentElement.AppendChild(nodoColonna)
                    Dim nodoName As XmlNode = docNodo.CreateElement("Name")
                    nodoName.InnerText = strName
                    Dim nodoIndex As XmlNode = docNodo.CreateElement("Index")
                    nodoIndex.InnerText = intIndex
                    Dim nodoHeaderText As XmlNode = docNodo.CreateElement("HeaderText")
                    nodoHeaderText.InnerText = strHeaderText
                    Dim nodoWidth As XmlNode = docNodo.CreateElement("Width")
                    nodoWidth.InnerText = intWidth
                    Dim nodoVisible As XmlNode = docNodo.CreateElement("Visible")
                    nodoVisible.InnerText = bitVisible
                    nodoColonna.AppendChild(nodoName)
                    nodoColonna.AppendChild(nodoIndex)
                    nodoColonna.AppendChild(nodoHeaderText)
                    nodoColonna.AppendChild(nodoWidth)
                    nodoColonna.AppendChild(nodoVisible)
                    docNodo.DocumentElement.AppendChild(nodoColonna)
                    docNodo.Save(pathCartellaConfig() & "\Colonne.xml")
                End If
            End If
        Next

        If IntTipoDoc <> 0 Then 'ANCHE REGISTRI
            Dim dlg As New ColonneDg With {
                .IdTipoDocumento = IntTipoDoc,
                .strNomeDatagrid = StrOggettoDatagrid
                }
            ' The dialog receives the hidden-column list too, and is shown modally with this form
            ' as owner.
            dlg.PopolaDg(ArrayColonneDaNascondere)
            dlg.Owner = Me 'settiamo il form titolare 
            dlg.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' Returns True when CosaCercare matches an element of MiaArray, ignoring case. An empty search
    ''' string or an argument that is not an array returns False.
    ''' </summary>
    Function InArray(MiaArray, CosaCercare)
        InArray = False
        If IsArray(MiaArray) And CosaCercare <> "" Then
            For x As Object = 0 To UBound(MiaArray)
                If LCase(CosaCercare) = LCase(MiaArray(x)) Then
                    InArray = True
                    Exit Function
                End If
            Next
        End If

    End Function

End Class
