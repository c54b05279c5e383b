Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    Private nCol_Importo As Integer
    Private ncol_ImportoIvato As Integer

    ''' <summary>
    ''' Marks the amount, gross amount, purchase price, gross purchase price, taxable total and tax
    ''' total cells of one row grey and read-only so they cannot be typed into. It never sets
    ''' ReadOnly back to False. numRiga must be an existing row index, or Rows() throws.
    ''' </summary>
    Public Sub FormattaCellaPrezziEImporti(numRiga As Integer)
        dgDettagli.Rows(numRiga).Cells(nCol_Importo).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_Importo).ReadOnly = True
        dgDettagli.Rows(numRiga).Cells(ncol_ImportoIvato).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(ncol_ImportoIvato).ReadOnly = True
        dgDettagli.Rows(numRiga).Cells(nCol_prezzoAcquisto).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_prezzoAcquisto).ReadOnly = True
        dgDettagli.Rows(numRiga).Cells(ncol_przAcquistoIvato).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(ncol_przAcquistoIvato).ReadOnly = True
        dgDettagli.Rows(numRiga).Cells(nCol_TotImponibile).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_TotImponibile).ReadOnly = True
        dgDettagli.Rows(numRiga).Cells(nCol_TotImposta).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_TotImposta).ReadOnly = True
    End Sub
    ''' <summary>
    ''' Colours and locks the batch serial, expiry date and production date cells of one row by
    ''' article type. Type 2 shows all three in light yellow, type 3 greys only the expiry date, and
    ''' any other value greys all three. In every branch all three cells end up read-only, so only
    ''' the colour tells the types apart.
    ''' </summary>
    Public Sub FormattaCellaLottiEScadenze(numRiga As Integer, intIDTipologiaArt As Integer)
        'intidTipologiaArt 2=Lotto Con Scadenza 3=Lotto senza scadenza
        If intIDTipologiaArt = 2 Then
            dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).Style.BackColor = Color.LightYellow
            dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).ReadOnly = True
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightYellow
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = True
            dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).Style.BackColor = Color.LightYellow
            dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).ReadOnly = True
        Else
            ' Type 3 differs from type 2 only in the expiry date cell, which is grey because this
            ' type has no expiry.
            If intIDTipologiaArt = 3 Then
                dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).Style.BackColor = Color.LightYellow
                dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).ReadOnly = True
                dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = True
                dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).Style.BackColor = Color.LightYellow
                dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).ReadOnly = True
            Else
                'è 1 o un articolo non lotto

                dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(numRiga).Cells(ncol_SerialeLotto).ReadOnly = True
                dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = True
                dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(numRiga).Cells(nCol_DataProdLotto).ReadOnly = True
            End If
        End If
    End Sub
    Private Sub dgDettagli_EditModeChanged(sender As Object, e As EventArgs) Handles dgDettagli.EditModeChanged
    End Sub
    Private Sub dgDettagli_RowHeaderCellChanged(sender As Object, e As DataGridViewRowEventArgs) Handles dgDettagli.RowHeaderCellChanged
    End Sub

    ''' <summary>
    ''' Runs each time the grid opens an editor on a cell; the current cell is the one being edited,
    ''' and its column decides which key filter is attached to the editing TextBox. Quantity,
    ''' packages, both prices and fixed commission get TextBox_KeyPress, the five discounts get
    ''' TextBox_sconti_KeyPress, and any other column gets no filter.
    ''' </summary>
    Private Sub dgDettagli_EditingContgdfrolShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgDettagli.EditingControlShowing
        Dim cella As DataGridViewCell
        cella = dgDettagli.CurrentCell
        ''prendo il Numero della colonna corrente
        Dim intNumCol As Integer = cella.ColumnIndex
        ''prendo il Numero della riga corrente
        Dim intNumRiga As Integer = cella.RowIndex
        Dim intIDTipologiaRiga As Integer = CInt(dgDettagli(ncol_IDTipologiaArt, intNumRiga).Value)
        ' The cast to TextBox happens only for these columns, so they must be text box columns;
        ' any other editing control here would raise InvalidCastException.
        If intNumCol = nCol_Quantità Or intNumCol = ncol_NumColli Or intNumCol = nCol_PrzIvaEscl Or intNumCol = ncol_PrzIvaIncl Or intNumCol = ncol_ProvvigioneFissa Then

            Dim tb As TextBox = CType(e.Control, TextBox)
            'Riaggancio l'evento
            RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
            RemoveHandler tb.KeyPress, AddressOf TextBox_sconti_KeyPress
            AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
        Else


            If intNumCol = nCol_Sconto1 Or intNumCol = nCol_Sconto2 Or intNumCol = nCol_Sconto3 Or intNumCol = nCol_Sconto4 Or intNumCol = nCol_Sconto5 Then
                Dim tb As TextBox = CType(e.Control, TextBox)
                'Riaggancio l'evento
                RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
                RemoveHandler tb.KeyPress, AddressOf TextBox_sconti_KeyPress
                AddHandler tb.KeyPress, AddressOf TextBox_sconti_KeyPress
            End If
        End If
    End Sub
    ''' <summary>
    ''' Filters one key press in a discount cell. Digits, backspace, the clipboard shortcuts, one
    ''' comma and one minus sign are let through, and a dot is turned into a comma. Anything else is
    ''' changed to character 0.
    ''' </summary>
    Private Sub TextBox_sconti_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        'ATTENZIONE 24 è CTRL+x 3 è Ctrl + c 22 è Ctrl +V

        Dim intNumCol As Integer = dgDettagli.CurrentCell.ColumnIndex

        ' The column is tested again because the handler is tied to the TextBox rather than to a
        ' column. When the current column is outside this list, the key passes unchanged.
        If intNumCol = nCol_Quantità Or intNumCol = ncol_NumColli Or intNumCol = nCol_PrzIvaEscl Or intNumCol = ncol_PrzIvaIncl Or intNumCol = ncol_ProvvigioneFissa Or intNumCol = nCol_Sconto1 Or intNumCol = nCol_Sconto2 Or intNumCol = nCol_Sconto3 Or intNumCol = nCol_Sconto4 Or intNumCol = nCol_Sconto5 Then
            Dim tb As TextBox = DirectCast(sender, TextBox)
            ' Adding here and removing at the end of the block leaves the TextBox's handler list
            ' as it was on entry.
            AddHandler tb.KeyPress, AddressOf TextBox_sconti_KeyPress
            Dim okAsc As Short = Asc(e.KeyChar)


            ' Every allowed non-digit code is below the code of "0", so this test rejects the rest
            ' of that range. For example "+" fails here and passes through as 0.
            If okAsc < Asc("0") And okAsc <> Asc(ChrW(24)) And okAsc <> Asc(ChrW(8)) And okAsc <> Asc(",") And okAsc <> Asc("-") And okAsc <> Asc(".") And okAsc <> Asc(ChrW(3)) And okAsc <> Asc(ChrW(22)) Then
                okAsc = 0
            Else
                ' Everything above "9", letters and symbols included, is rejected here; "a" ends
                ' as 0.
                If okAsc > Asc("9") Then
                    okAsc = 0
                End If
            End If
            ' The dot is remapped after the range checks, so it still counts as the single decimal
            ' separator below. With "12,5" already in the box, a typed "." becomes "," and is then
            ' dropped.
            If e.KeyChar = "." Then
                okAsc = Asc(",")
            End If
            ' These tests look at the whole text of the box. A second comma or minus is refused
            ' even when the first one is selected and about to be overwritten, and the minus is
            ' not limited to the first position, so "5-" is accepted.
            If okAsc = Asc(",") And tb.Text.IndexOf(",") >= 0 Then
                okAsc = 0
            End If
            If okAsc = Asc("-") And tb.Text.IndexOf("-") >= 0 Then
                okAsc = 0
            End If
            ' A paste is refused unless the whole clipboard text passes IsNumeric. The one-comma
            ' and one-minus rules above are not applied to pasted text.
            If okAsc = Asc(ChrW(22)) Then
                If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                    okAsc = 0
                End If
            End If
            ' A rejected key reaches the TextBox as character 0.
            e.KeyChar = Chr(okAsc)
            RemoveHandler tb.KeyPress, AddressOf TextBox_sconti_KeyPress
        End If
    End Sub
    ''' <summary>
    ''' Returns False only for a row whose article type is 2 and whose expiry date cell fails
    ''' VerificaInserimentoData. In that case it shows a warning, makes the batch serial and expiry
    ''' columns visible and selects the bad cell. Every other type, including 3, returns True
    ''' without looking at the date.
    ''' </summary>
    Public Function verificaInsDataScadenzaLottoSuRiga(numRiga As Integer) As Boolean
        If Not IsDBNull(dgDettagli(ncol_IDTipologiaArt, numRiga).Value) Then
            If dgDettagli(ncol_IDTipologiaArt, numRiga).Value = 2 Then
                If Not VerificaInserimentoData(dgDettagli(ncol_DataScadLotto, numRiga).Value) Then
                    MessageBoxAutoClose.Show("Data Scadenza Lotto errata", "Attenzione")
                    ' The columns are made visible so the selected cell can be seen even if the
                    ' user had hidden them.
                    dgDettagli.Columns("SerialeLotto").Visible = True
                    dgDettagli.Columns("DataScadLotto").Visible = True
                    dgDettagli(ncol_DataScadLotto, numRiga).Selected = True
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
    ''' Applies up to five percentage discounts one after another, each on the price left by the
    ''' previous one, then multiplies by the quantity. With price 100, discounts 10 and 5 and
    ''' quantity 2: 100 becomes 90, then 85.5, and times 2 gives 171, not the 170 that a single 15%
    ''' would give. A zero discount leaves the price unchanged; a discount of 100 brings that step
    ''' and every later step to 0.
    ''' </summary>
    Function CalcImportXQtaESconti(przUnitario As Decimal, qta As Decimal, valSc1 As Decimal, valsc2 As Decimal, valsc3 As Decimal, valsc4 As Decimal, valsc5 As Decimal) As Decimal

        Dim impo1SC As Decimal
        Dim impo2SC As Decimal
        Dim impo3SC As Decimal
        Dim impo4SC As Decimal
        Dim impo5SC As Decimal
        ' A negative percentage raises the price by the same proportion: -10 turns 100 into 110.
        impo1SC = przUnitario - ((przUnitario * valSc1) / 100)
        impo2SC = impo1SC - ((impo1SC * valsc2) / 100)
        impo3SC = impo2SC - ((impo2SC * valsc3) / 100)

        impo4SC = impo3SC - ((impo3SC * valsc4) / 100)

        impo5SC = impo4SC - ((impo4SC * valsc5) / 100)

        ' The quantity is applied only after all discounts. Nothing is rounded here;
        ' arrotondamento is separate.
        CalcImportXQtaESconti = qta * impo5SC

    End Function
    ''' <summary>
    ''' Tax for one row. The rate returned by SQL_RicavaAliqIva for the VAT code is used as a
    ''' percentage, so taxable 171 with rate 22 gives 37.62. The result is not rounded.
    ''' </summary>
    Function CalcImpostaRiga(IntIDCodIva As Integer, valImponibileRiga As Decimal) As Decimal

        ''Estraggo l'Aliquota IVa del codice Iva
        Dim rAliquote As Decimal = SQL_RicavaAliqIva(IntIDCodIva)

        ''Calcolo l'ımposta
        CalcImpostaRiga = (valImponibileRiga * rAliquote) / 100

    End Function
    ''' <summary>
    ''' Gross line amount: with the figures above, 171 + 37.62 = 208.62.
    ''' </summary>
    Public Function CalcImportoTotaleRiga(valImponibileRiga As Decimal, valImpostaRiga As Decimal) As Decimal

        CalcImportoTotaleRiga = valImponibileRiga + valImpostaRiga

    End Function

    ''' <summary>
    ''' Cuts the price to three decimals, turns a third decimal of 5 into 4, then rounds to the
    ''' number of decimals given by SQL_intNumDecTotDoc. The argument is ByRef and is overwritten
    ''' with the same value that is returned. With two decimals, 12.3456 becomes 12.344 and then
    ''' 12.34, and 12.355 becomes 12.354 and then 12.35.
    ''' </summary>
    Function arrotondamento(ByRef prezzo As Decimal) As Decimal

        Dim arrappoRicavo As String
        ' The implicit conversion uses the current culture, and the scan below looks for a comma,
        ' so these steps assume a comma as the decimal separator.
        arrappoRicavo = prezzo

        ''trovo la posizione della virgola
        '';'".La utilizzo come riferimento per ricavare il prezzo con 3 cifre decimali


        Dim numCarattere As Integer = 0
        Dim strDEC As String
        ''trovo la lungezza della stringa
        Dim lunStringa As Integer = arrappoRicavo.Length()

        Dim posVirgola As Integer = 0
        ' numCarattere ends as the index of the comma, or as the string length when there is none.
        For intCDC As Integer = 0 To lunStringa - 1
            If arrappoRicavo(intCDC) = "," Then
                Exit For
            End If
            numCarattere += 1
        Next
        ' A whole number gets a comma appended so that zeros can be padded after it: "7" becomes
        ' "7,".
        If numCarattere = lunStringa Then
            arrappoRicavo = arrappoRicavo & ","
        End If

        ''Aggiungo 4 alla posizione della virgola . 
        posVirgola = numCarattere + 4

        ' The target length is the comma index plus 4, i.e. the comma and three decimals.
        ' lunStringa was measured before any comma was appended, and "7," and "1,5" are both
        ' padded to "7,000" and "1,500".
        Dim intSTR As Integer = posVirgola
        strDEC = Nothing

        Dim priMaCifra As String

        ''Verifico se la lungezza della stringa è corta
        If lunStringa < intSTR Then
            arrappoRicavo = arrappoRicavo.PadRight(intSTR, "0"c)
        End If
        ''riduco di 1 la posizione 
        posVirgola = posVirgola - 1
        ''Verifico se il valore della quarta cifra è un cinque.


        priMaCifra = arrappoRicavo(posVirgola)
        ' After the decrement, posVirgola points at the third digit after the comma. Because that
        ' digit is never 5 once this step has run, rounding to two decimals never meets a
        ' midpoint, so the third decimal alone decides the direction.
        If CInt(priMaCifra) = 5 Then
            '';'".Trasformo il 5 in un 4 
            priMaCifra = "4"
        End If
        ' Copies everything before the third decimal. Any digits from the fourth decimal on are
        ' dropped without rounding.
        For intCRO As Integer = 0 To posVirgola - 1
            strDEC = strDEC & arrappoRicavo(intCRO)
        Next

        '' ''***** Aggiungo la priMaCifra 
        strDEC = strDEC & priMaCifra
        ''Trasformo in decimale
        prezzo = CDec(strDEC)

        ''Arrotondo in base all'approssimazione che ho scelto
        prezzo = Math.Round(prezzo, ModSQL_TabParametri.SQL_intNumDecTotDoc())

        arrotondamento = prezzo

    End Function
    ''' <summary>
    ''' CheckBox raises Click after its Checked state has changed, so the panel follows the new
    ''' value.
    ''' </summary>
    Private Sub opzStampaSchedaTrasporto_Click(sender As Object, e As EventArgs) Handles opzStampaSchedaTrasporto.Click


        Call AbilitaDisabilitaSkrasporti()


    End Sub
    ''' <summary>
    ''' Shows the transport sheet panel and lblAvvisoTipoReport together when the box is checked and
    ''' hides both otherwise. It can also be called after Checked is set in code to bring the panel
    ''' into line with it.
    ''' </summary>
    Sub AbilitaDisabilitaSkrasporti()


        If opzStampaSchedaTrasporto.Checked = True Then
            lblAvvisoTipoReport.Visible = True
            panSkTrasporto.Visible = True
        Else
            lblAvvisoTipoReport.Visible = False
            panSkTrasporto.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Lets the user pick a carrier. The current box contents are saved, the carrier form is
    ''' opened, and intElementoSel is afterwards read as the chosen carrier ID. Zero puts the saved
    ''' text back; any other value fills the boxes from the carrier record.
    ''' </summary>
    Private Sub btnVettore_Click(sender As Object, e As EventArgs) Handles btnVettore.Click
        Try

            ' Reset before opening the form, so that a value left from an earlier selection is not
            ' read as a new choice.
            intElementoSel = 0

            Dim strNome As String = Trim(txtVettore.Text)
            Dim stIndirizzo As String = Trim(txtIndirizzoVettore.Text)
            Dim strCitta As String = Trim(txtComuneVettore.Text)
            Dim stCap As String = Trim(txtCapVettore.Text)
            Dim stProv As String = Trim(txtProvinciaVettore.Text)
            Dim stTel As String = Trim(txtTelVettore.Text)
            Dim stPiva As String = Trim(txtPivaVettore.Text)

            Dim stTarga As String = Trim(txtTargaVeicoloVettore.Text)

            ' The test below reads intElementoSel as it stands once this call returns.
            AperturaForm.ApriVettore(Me, Nothing)

            ''Nelle variabili riempio i campi indirizzo , città stato siccome se nel momento dell'inserimento la provincia non è presente viene generato l'errore di :Object reference not set to an instance of an object nelle variabili
            If intElementoSel = 0 Or intElementoSel = 0 Then
                txtVettore.Text = strNome
                txtIndirizzoVettore.Text = stIndirizzo
                txtComuneVettore.Text = strCitta
                txtCapVettore.Text = stCap
                txtProvinciaVettore.Text = stProv
                txtTelVettore.Text = stTel
                txtPivaVettore.Text = stPiva

                txtTargaVeicoloVettore.Text = stTarga
                Exit Sub
            End If

            ' If there are several rows, the last one's values stay in the boxes. With no rows,
            ' the boxes keep their current text.
            Dim dsAna As DataSet = SQL_DSAnagraficaVettore(intElementoSel, 4)

            ' CStr on a DBNull column raises an error. The Catch then ends the method with
            ' only the boxes filled so far and shows the error message.
            For intRig As Integer = 0 To dsAna.Tables(0).Rows.Count - 1

                txtVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("DescrizioneNominativo"))
                txtIndirizzoVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("Indirizzo"))
                txtComuneVettore.Text = dsAna.Tables(0).Rows(intRig).Item("Città")
                txtCapVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("Cap"))
                txtProvinciaVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("Provincia"))
                txtTelVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("Telefono"))
                txtPivaVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("Piva"))
                txtTargaVeicoloVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("TargaVettore"))

            Next

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the carrier boxes for a given carrier ID the same way as btnVettore_Click. There is no
    ''' Try here, so a missing column or a DBNull value raises an error to the caller.
    ''' </summary>
    Sub CaricaDatiVettore(intIDVettore As Integer)

        Dim dsAna As DataSet = SQL_DSAnagraficaVettore(intIDVettore, 4)

        ' As above, with several rows the last one wins, and with none the boxes are left
        ' untouched.
        For intRig As Integer = 0 To dsAna.Tables(0).Rows.Count - 1

            txtVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("DescrizioneNominativo"))
            txtIndirizzoVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("Indirizzo"))
            txtComuneVettore.Text = dsAna.Tables(0).Rows(intRig).Item("Città")
            txtCapVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("Cap"))
            txtProvinciaVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("Provincia"))
            txtTelVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("Telefono"))
            txtPivaVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("Piva"))
            txtTargaVeicoloVettore.Text = CStr(dsAna.Tables(0).Rows(intRig).Item("TargaVettore"))

        Next

    End Sub

    ''' <summary>
    ''' Every carrier and transport sheet box uses this pair: YellowColor on entry, and AliceBlue
    ''' set directly on leaving, whatever colour the box had before it got focus.
    ''' </summary>
    Private Sub txtVettore_GotFocus(sender As Object, e As EventArgs) Handles txtVettore.GotFocus
        YellowColor(txtVettore)
    End Sub

    Private Sub txtVettore_LostFocus(sender As Object, e As EventArgs) Handles txtVettore.LostFocus
        txtVettore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtIndirizzoVettore_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzoVettore.GotFocus
        YellowColor(txtIndirizzoVettore)
    End Sub

    Private Sub txtIndirizzoVettore_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzoVettore.LostFocus
        txtIndirizzoVettore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtComuneVettore_GotFocus(sender As Object, e As EventArgs) Handles txtComuneVettore.GotFocus
        YellowColor(txtComuneVettore)
    End Sub

    Private Sub txtComuneVettore_LostFocus(sender As Object, e As EventArgs) Handles txtComuneVettore.LostFocus
        txtComuneVettore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtCapVettore_GotFocus(sender As Object, e As EventArgs) Handles txtCapVettore.GotFocus
        YellowColor(txtCapVettore)
    End Sub

    Private Sub txtCapVettore_LostFocus(sender As Object, e As EventArgs) Handles txtCapVettore.LostFocus
        txtCapVettore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtProvinciaVettore_GotFocus(sender As Object, e As EventArgs) Handles txtProvinciaVettore.GotFocus
        YellowColor(txtProvinciaVettore)
    End Sub

    Private Sub txtProvinciaVettore_LostFocus(sender As Object, e As EventArgs) Handles txtProvinciaVettore.LostFocus
        txtProvinciaVettore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtPivaVettore_GotFocus(sender As Object, e As EventArgs) Handles txtPivaVettore.GotFocus
        YellowColor(txtPivaVettore)
    End Sub

    Private Sub txtPivaVettore_LostFocus(sender As Object, e As EventArgs) Handles txtPivaVettore.LostFocus
        txtPivaVettore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtTelVettore_GotFocus(sender As Object, e As EventArgs) Handles txtTelVettore.GotFocus
        YellowColor(txtTelVettore)
    End Sub

    Private Sub txtTelVettore_LostFocus(sender As Object, e As EventArgs) Handles txtTelVettore.LostFocus
        txtTelVettore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtTargaVeicoloVettore_GotFocus(sender As Object, e As EventArgs) Handles txtTargaVeicoloVettore.GotFocus
        YellowColor(txtTargaVeicoloVettore)
    End Sub

    Private Sub txtTargaVeicoloVettore_LostFocus(sender As Object, e As EventArgs) Handles txtTargaVeicoloVettore.LostFocus
        txtTargaVeicoloVettore.BackColor = Color.AliceBlue
    End Sub
    ''' <summary>
    ''' The Committente block of fields: company name, address, town, postal code, province, VAT
    ''' number and phone, each with the same focus pair.
    ''' </summary>
    Private Sub txtRagSocCommittente_GotFocus(sender As Object, e As EventArgs) Handles txtRagSocCommittente.GotFocus
        YellowColor(txtRagSocCommittente)
    End Sub

    Private Sub txtRagSocCommittente_LostFocus(sender As Object, e As EventArgs) Handles txtRagSocCommittente.LostFocus
        txtRagSocCommittente.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtIndirizzoCommittente_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzoCommittente.GotFocus
        YellowColor(txtIndirizzoCommittente)
    End Sub

    Private Sub txtIndirizzoCommittente_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzoCommittente.LostFocus
        txtIndirizzoCommittente.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtCOmuneCommittente_GotFocus(sender As Object, e As EventArgs) Handles txtCOmuneCommittente.GotFocus
        YellowColor(txtCOmuneCommittente)
    End Sub

    Private Sub txtCOmuneCommittente_LostFocus(sender As Object, e As EventArgs) Handles txtCOmuneCommittente.LostFocus
        txtCOmuneCommittente.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtCapCommittente_GotFocus(sender As Object, e As EventArgs) Handles txtCapCommittente.GotFocus
        YellowColor(txtCapCommittente)
    End Sub

    Private Sub txtCapCommittente_LostFocus(sender As Object, e As EventArgs) Handles txtCapCommittente.LostFocus
        txtCapCommittente.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtProvCommittente_GotFocus(sender As Object, e As EventArgs) Handles txtProvCommittente.GotFocus
        YellowColor(txtProvCommittente)
    End Sub

    Private Sub txtProvCommittente_LostFocus(sender As Object, e As EventArgs) Handles txtProvCommittente.LostFocus
        txtProvCommittente.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtPivaCommittente_GotFocus(sender As Object, e As EventArgs) Handles txtPivaCommittente.GotFocus
        YellowColor(txtPivaCommittente)
    End Sub

    Private Sub txtPivaCommittente_LostFocus(sender As Object, e As EventArgs) Handles txtPivaCommittente.LostFocus
        txtPivaCommittente.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtTelCommittente_GotFocus(sender As Object, e As EventArgs) Handles txtTelCommittente.GotFocus
        YellowColor(txtTelCommittente)
    End Sub

    Private Sub txtTelCommittente_LostFocus(sender As Object, e As EventArgs) Handles txtTelCommittente.LostFocus
        txtTelCommittente.BackColor = Color.AliceBlue
    End Sub

    ''' <summary>
    ''' The Caricatore block repeats the Committente fields one for one.
    ''' </summary>
    Private Sub txtRagSocCaricatore_GotFocus(sender As Object, e As EventArgs) Handles txtRagSocCaricatore.GotFocus
        YellowColor(txtRagSocCaricatore)
    End Sub

    Private Sub txtRagSocCaricatore_LostFocus(sender As Object, e As EventArgs) Handles txtRagSocCaricatore.LostFocus
        txtRagSocCaricatore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtIndirizzoCaricatore_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzoCaricatore.GotFocus
        YellowColor(txtIndirizzoCaricatore)
    End Sub

    Private Sub txtIndirizzoCaricatore_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzoCaricatore.LostFocus
        txtIndirizzoCaricatore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtComuneCaricatore_GotFocus(sender As Object, e As EventArgs) Handles txtComuneCaricatore.GotFocus
        YellowColor(txtComuneCaricatore)
    End Sub

    Private Sub txtComuneCaricatore_LostFocus(sender As Object, e As EventArgs) Handles txtComuneCaricatore.LostFocus
        txtComuneCaricatore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtCapCaricatore_GotFocus(sender As Object, e As EventArgs) Handles txtCapCaricatore.GotFocus
        YellowColor(txtCapCaricatore)
    End Sub

    Private Sub txtCapCaricatore_LostFocus(sender As Object, e As EventArgs) Handles txtCapCaricatore.LostFocus
        txtCapCaricatore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtProvCaricatore_GotFocus(sender As Object, e As EventArgs) Handles txtProvCaricatore.GotFocus
        YellowColor(txtProvCaricatore)
    End Sub

    Private Sub txtProvCaricatore_LostFocus(sender As Object, e As EventArgs) Handles txtProvCaricatore.LostFocus
        txtProvCaricatore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtPivaCaricatore_GotFocus(sender As Object, e As EventArgs) Handles txtPivaCaricatore.GotFocus
        YellowColor(txtPivaCaricatore)
    End Sub

    Private Sub txtPivaCaricatore_LostFocus(sender As Object, e As EventArgs) Handles txtPivaCaricatore.LostFocus
        txtPivaCaricatore.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtTelCaricatore_GotFocus(sender As Object, e As EventArgs) Handles txtTelCaricatore.GotFocus
        YellowColor(txtTelCaricatore)
    End Sub

    Private Sub txtTelCaricatore_LostFocus(sender As Object, e As EventArgs) Handles txtTelCaricatore.LostFocus
        txtTelCaricatore.BackColor = Color.AliceBlue
    End Sub

    ''' <summary>
    ''' The Proprietario block has the same seven fields and the same colour handling.
    ''' </summary>
    Private Sub txtRagSocProprietario_GotFocus(sender As Object, e As EventArgs) Handles txtRagSocProprietario.GotFocus
        YellowColor(txtRagSocProprietario)
    End Sub

    Private Sub txtRagSocProprietario_LostFocus(sender As Object, e As EventArgs) Handles txtRagSocProprietario.LostFocus
        txtRagSocProprietario.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtIndirizzoProprietario_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzoProprietario.GotFocus
        YellowColor(txtIndirizzoProprietario)
    End Sub

    Private Sub txtIndirizzoProprietario_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzoProprietario.LostFocus
        txtIndirizzoProprietario.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtComuneProprietario_GotFocus(sender As Object, e As EventArgs) Handles txtComuneProprietario.GotFocus
        YellowColor(txtComuneProprietario)
    End Sub

    Private Sub txtComuneProprietario_LostFocus(sender As Object, e As EventArgs) Handles txtComuneProprietario.LostFocus
        txtComuneProprietario.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtCapProprietario_GotFocus(sender As Object, e As EventArgs) Handles txtCapProprietario.GotFocus
        YellowColor(txtCapProprietario)
    End Sub

    Private Sub txtCapProprietario_LostFocus(sender As Object, e As EventArgs) Handles txtCapProprietario.LostFocus
        txtCapProprietario.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtProvProprietario_GotFocus(sender As Object, e As EventArgs) Handles txtProvProprietario.GotFocus
        YellowColor(txtProvProprietario)
    End Sub

    Private Sub txtProvProprietario_LostFocus(sender As Object, e As EventArgs) Handles txtProvProprietario.LostFocus
        txtProvProprietario.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtPivaProprietario_GotFocus(sender As Object, e As EventArgs) Handles txtPivaProprietario.GotFocus
        YellowColor(txtPivaProprietario)
    End Sub

    Private Sub txtPivaProprietario_LostFocus(sender As Object, e As EventArgs) Handles txtPivaProprietario.LostFocus
        txtPivaProprietario.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtTelProprietario_GotFocus(sender As Object, e As EventArgs) Handles txtTelProprietario.GotFocus
        YellowColor(txtTelProprietario)
    End Sub

    Private Sub txtTelProprietario_LostFocus(sender As Object, e As EventArgs) Handles txtTelProprietario.LostFocus
        txtTelProprietario.BackColor = Color.AliceBlue
    End Sub
    ''' <summary>
    ''' The compiler name and the loading place fields follow the same pattern. Changing the leave
    ''' colour means editing every LostFocus handler, since none of them calls a shared method.
    ''' </summary>
    Private Sub txtNominativoCompilatore_GotFocus(sender As Object, e As EventArgs) Handles txtNominativoCompilatore.GotFocus
        YellowColor(txtNominativoCompilatore)
    End Sub

    Private Sub txtNominativoCompilatore_LostFocus(sender As Object, e As EventArgs) Handles txtNominativoCompilatore.LostFocus
        txtNominativoCompilatore.BackColor = Color.AliceBlue
    End Sub

    Private Sub txtIndirizzoLuogoCarico_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzoLuogoCarico.GotFocus
        YellowColor(txtIndirizzoLuogoCarico)
    End Sub

    Private Sub txtIndirizzoLuogoCarico_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzoLuogoCarico.LostFocus
        txtIndirizzoLuogoCarico.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtComuneLuogoCarico_GotFocus(sender As Object, e As EventArgs) Handles txtComuneLuogoCarico.GotFocus
        YellowColor(txtComuneLuogoCarico)
    End Sub

    Private Sub txtComuneLuogoCarico_LostFocus(sender As Object, e As EventArgs) Handles txtComuneLuogoCarico.LostFocus
        txtComuneLuogoCarico.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtCapLuogoCarico_GotFocus(sender As Object, e As EventArgs) Handles txtCapLuogoCarico.GotFocus
        YellowColor(txtCapLuogoCarico)
    End Sub

    Private Sub txtCapLuogoCarico_LostFocus(sender As Object, e As EventArgs) Handles txtCapLuogoCarico.LostFocus
        txtCapLuogoCarico.BackColor = Color.AliceBlue
    End Sub
    Private Sub txtProvLuogoCarico_GotFocus(sender As Object, e As EventArgs) Handles txtProvLuogoCarico.GotFocus
        YellowColor(txtProvLuogoCarico)
    End Sub

    Private Sub txtProvLuogoCarico_LostFocus(sender As Object, e As EventArgs) Handles txtProvLuogoCarico.LostFocus
        txtProvLuogoCarico.BackColor = Color.AliceBlue
    End Sub


End Class
