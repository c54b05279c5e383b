' Collects a width and height, a quantity and up to five percentage discounts for one article row,
' recalculates the measure and prices as the user types, and writes the result into a row of the
' owning document's detail grid. The caller fills the public fields, sets an owning Form_Documenti
' and shows the form, and Load copies those fields into the controls. Text changes in the
' dimension and discount boxes, and Enter in the dimension and price boxes, all lead to
' CalcoloMisuraTot. That method fills the computed boxes and calls TipoMisura to label the measure
' as linear or square. InserisciInDoc then reads those computed boxes, optionally applies the
' minimum billable measure, writes description, discounts, quantity and prices into grid row
' numRiga and closes the form. KeyPress handlers restrict the numeric boxes to digits and a single
' comma, and LostFocus handlers reformat the text, which raises TextChanged again.
Imports System.Math

''' <summary>
''' The public fields must be set before the form is shown, because Load reads them once. Owner must
''' be a Form_Documenti, since InserisciInDoc casts Owner to that type to reach its dgDettagli grid.
''' </summary>
Public Class insMisureArt
    '####################################################################################################################################################################################################################################################################################################
    ' proprieta pubbliche per lesterno del form         
    Public intIDArt As Integer
    ''' <summary>
    ''' VAT code id passed to every CalcoloIVA and scorporoIVA call in this form, so gross and net
    ''' prices are all derived with the same rate.
    ''' </summary>
    Public intIDCodIva As Integer
    ''' <summary>
    ''' Shown trimmed in the article label. The grid description written by InserisciInDoc is
    ''' instead re-read from the ARTICOLI table using intIDArt.
    ''' </summary>
    Public strDescriz As String
    ''' <summary>
    ''' Minimum billable measure. CalcoloMisuraTot flags any total below it, and InserisciInDoc
    ''' offers to bill this amount instead of the entered one.
    ''' </summary>
    Public valMInFatt As Single
    ''' <summary>
    ''' Starts as the caller's net list price. CalcoloMisuraTot overwrites it with whatever the list
    ''' price box holds on each recalculation, so after any edit it reflects the box rather than the
    ''' caller's value.
    ''' </summary>
    Public valPrzListinoUnit As Decimal
    ''' <summary>
    ''' Read only by Load, to fill the gross list price box.
    ''' </summary>
    Public valPrzListinoIvato As Decimal
    ''' <summary>
    ''' Zero-based row index in the owner's dgDettagli grid that InserisciInDoc overwrites.
    ''' </summary>
    Public numRiga As Integer
    '####################################################################################################################################################################################################################################################################################################################################################################################################################################################################################################################################################
    Private Sub insMisureArt_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Width is the first field to fill. Its Enter key then moves on to height, and height's
        ' Enter moves on to quantity.
        txtMIsuraL.Focus()
    End Sub

    '########################################################################################################################################################################################################################################################################################################
    Private Sub insMisureArt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Load only copies values into the boxes and does not call CalcoloMisuraTot. The computed
        ' price and total boxes stay unfilled until a dimension or discount box changes or Enter
        ' is pressed in a dimension or price box.
        lblDescrArticolo.Text = Trim(strDescriz)

        ' The Single is converted implicitly to text, unlike the prices below, which are formatted
        ' to SQL_intNumDecPrz decimals.
        txtMisuraMinimDaFatt.Text = valMInFatt
        txtPrzListinoUnit.Text = FormatNumber(valPrzListinoUnit, SQL_intNumDecPrz)
        txtPrzListinoIvato.Text = FormatNumber(valPrzListinoIvato, SQL_intNumDecPrz)

        ' Both checkbox states are restored from persisted settings by name. The click handlers at
        ' the end save them with the same names, so the names must stay identical in both places.
        chkRiportaDimensInDescrArt.Checked = _VisStatoCheckBox("chkRiportaDimensInDescrArt", "")
        chkRiportaPrzScontInDescrArt.Checked = _VisStatoCheckBox("chkRiportaPrzScontInDescrArt", "")

    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        ' Closes without touching the grid, so the row keeps the values it had before the form
        ' opened.
        Me.Close()
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtMIsuraH_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMIsuraH.KeyPress
        ' Keystroke filter for height. It keeps digits (codes 48–57), backspace (8), code 24
        ' (Ctrl+X), period and comma. Every other key, including Ctrl+C (3) and Ctrl+V (22),
        ' becomes code 0, so the keystroke adds nothing.
        Dim k As Short = Asc(e.KeyChar)
        If k < 48 And k <> 24 And k <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If

        ' Typing a period is turned into a comma (44), so the box only ever holds a comma as the
        ' decimal separator. The later parsing relies on that.
        If e.KeyChar = "." Then
            k = 44
        End If
        ' A comma cannot be the first character. For example, pressing "." in an empty box is
        ' dropped rather than producing ",".
        If txtMIsuraH.TextLength = 0 And k = 44 Then
            k = 0
        End If

        ' A second comma is dropped. IndexOf > 0 is enough here because the rule above already
        ' prevents a comma at position 0 when typing.
        If k = 44 And txtMIsuraH.Text.IndexOf(",") > 0 Then
            k = 0
        End If
        ' Writing the adjusted code back makes the TextBox insert either the original character, a
        ' comma in place of a period, or nothing.
        e.KeyChar = Chr(k)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtMIsuraL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMIsuraL.KeyPress
        ' Width filter with the same rules as height: digits, backspace, Ctrl+X, one comma that is
        ' never first, and period turned into comma. Copy and paste keystrokes are rejected.
        Dim k As Short = Asc(e.KeyChar)
        If k < 48 And k <> 24 And k <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If

        If e.KeyChar = "." Then
            k = 44
        End If
        If txtMIsuraL.TextLength = 0 And k = 44 Then
            k = 0
        End If

        If k = 44 And txtMIsuraL.Text.IndexOf(",") > 0 Then
            k = 0
        End If
        e.KeyChar = Chr(k)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtMIsuraL_GotFocus(sender As Object, e As EventArgs) Handles txtMIsuraL.GotFocus
        ' YellowColor and WhiteColor are paired on GotFocus and LostFocus, so the focused box is
        ' highlighted.
        YellowColor(txtMIsuraL)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtMIsuraL_LostFocus(sender As Object, e As EventArgs) Handles txtMIsuraL.LostFocus
        ' An empty box is left empty, and CalcoloMisuraTot reads an empty dimension as 1. A
        ' non-empty box is reformatted to three decimals.
        WhiteColor(txtMIsuraL)
        Dim misura As Single
        If Len2(txtMIsuraL.Text) = 0 Then
            misura = 0
        Else
            ' The text was filtered to digits and one comma, so CType parses it as a decimal
            ' number. For example, "2,5" becomes 2.5.
            misura = CType(txtMIsuraL.Text, Single)
            ' Changing the text here raises TextChanged, which runs CalcoloMisuraTot again with
            ' the reformatted value.
            txtMIsuraL.Text = FormatNumber(misura, 3)
        End If
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtMIsuraH_GotFocus(sender As Object, e As EventArgs) Handles txtMIsuraH.GotFocus
        YellowColor(txtMIsuraH)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtMIsuraH_LostFocus(sender As Object, e As EventArgs) Handles txtMIsuraH.LostFocus
        ' Same normalisation as width: empty stays empty, anything else is rewritten to three
        ' decimals, which raises TextChanged and a recalculation.
        WhiteColor(txtMIsuraH)

        Dim misura As Single
        If Len2(txtMIsuraH.Text) = 0 Then
            misura = 0
        Else
            ' For example, "1,2" becomes 1.2 and is shown again with three decimals.
            misura = CType(txtMIsuraH.Text, Single)
            txtMIsuraH.Text = FormatNumber(misura, 3)
        End If

    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtQuantità_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuantità.KeyDown
        ' Enter in the quantity box commits the row, exactly as the insert button does.
        If e.KeyCode = Keys.Enter Then
            InserisciInDoc()
        End If
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub btnInsInDoc_Click(sender As Object, e As EventArgs) Handles btnInsInDoc.Click
        ' The button and Enter in quantity share InserisciInDoc, so validation and grid writing
        ' live in a single place.
        Me.InserisciInDoc()
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Public Sub InserisciInDoc()

        ' Set when at least one of the five discounts is non-zero. It only decides whether the
        ' printed price line is marked as discounted.
        Dim ScApplicato As Boolean = False
        Dim valSc1 As Decimal
        Dim valSc2 As Decimal
        Dim valSc3 As Decimal
        Dim valSc4 As Decimal
        Dim valSc5 As Decimal
        Dim descrStampa As String
        Dim descrizioneFinaleDaStampare As String

        Dim misura As Single
        Dim prezzo As Decimal
        ' lblMisura holds "Lineare", "metro quadro" or "", as last set by TipoMisura during
        ' CalcoloMisuraTot. It is embedded in the description written to the grid.
        Dim stringRiportoL_H As String = lblMisura.Text ' riproto la tipologia della misura inserita
        '##################################################################################################

        'Verifico se è stata inserita una misura
        If Len2(txtMIsuraH.Text) = 0 And Len2(txtMIsuraL.Text) = 0 Then
            ' At least one dimension is required. The width or height alone is enough, because
            ' CalcoloMisuraTot treats the other as 1.
            MessageBox.Show("Inserire una misura", "Campo obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMIsuraH.Focus()
            Exit Sub
        End If

        'Verifico se è stata inserita la quantita
        If Len2(txtQuantità.Text) = 0 Then
            ' Quantity is mandatory. It is written to the grid as text and plays no part in the
            ' price computed here.
            MessageBox.Show("Inserire la quantità", "Campo obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtQuantità.Focus()
            Exit Sub
        End If

        ' Empty discount boxes count as zero. After LostFocus each box normally holds a formatted
        ' number, so Convert.ToDecimal receives numeric text.
        If Len2(txtSconto1.Text) = 0 Then
            valSc1 = 0
        Else
            valSc1 = Convert.ToDecimal(txtSconto1.Text)
        End If

        If Len2(txtSconto2.Text) = 0 Then
            valSc2 = 0
        Else
            valSc2 = Convert.ToDecimal(txtSconto2.Text)
        End If

        If Len2(txtSconto3.Text) = 0 Then
            valSc3 = 0
        Else
            valSc3 = Convert.ToDecimal(txtSconto3.Text)
        End If

        If Len2(txtSconto4.Text) = 0 Then
            valSc4 = 0
        Else
            valSc4 = Convert.ToDecimal(txtSconto4.Text)
        End If

        If Len2(txtSconto5.Text) = 0 Then
            valSc5 = 0
        Else
            valSc5 = Convert.ToDecimal(txtSconto5.Text)
        End If

        'Verifico se l'articolo analizzato (riga selezionata) è stato scontato ---------------------------------------
        If valSc1 <> 0 Or valSc2 <> 0 Or valSc3 <> 0 Or valSc4 <> 0 Or valSc5 <> 0 Then ScApplicato = True

        'verifico se sto inserendo una misura
        If Len2(txtMisuraTotInserita.Text) = 0 Then
            misura = 0
        Else
            ' The total comes from the box that CalcoloMisuraTot fills with width × height, not
            ' from the dimension boxes themselves.
            misura = Convert.ToSingle(txtMisuraTotInserita.Text)
        End If

        'CADICO AL FORM PRINCIPALE LA DESCRZIONE DELL'ARTICOLO
        Dim strDescrArt As String = cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI where IDArticolo = '" & intIDArt & "'")
        '#######################################################################################

        stringRiportoL_H = "misura" & "(" & stringRiportoL_H & ")" & ": "

        Dim strDescrScontato As String

        ' Below the minimum billable measure the user chooses Yes to keep the entered measure, or
        ' No to bill the minimum. At or above the minimum the entered measure is used directly.
        If misura < valMInFatt Then
            'la misura è inferiore a quella minima da fatturare per l'articolo analizzato  
            If MessageBox.Show("La misura totale inserita è inferiore alla misura minima da fatturare. " & vbNewLine & vbNewLine & _
                "Scegliere si per proseguire e lasciare le misure inserite." & vbNewLine & _
                "Scegliere no per aggiornare le misure al minimo fatturato.", "Attenzione", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                ' Keeps the undiscounted price for the actual measure that CalcoloMisuraTot put in
                ' txtPrzVenditaNoSc, already rounded to SQL_intNumDecPrz decimals. For example,
                ' list 10 and measure 0.5 give 5.
                prezzo = (txtPrzVenditaNoSc.Text)

            Else
                'devo applicare il minimo fatturato
                Dim PrzListinoUnit As Decimal

                ' An empty list price box makes the minimum-billed price zero.
                If Len2(txtPrzListinoUnit.Text) = 0 Then
                    PrzListinoUnit = 0
                Else
                    PrzListinoUnit = txtPrzListinoUnit.Text
                End If

                ' The price becomes list price × minimum measure. For example, list 10 and minimum
                ' 1 with an entered measure of 0.5 give 10 instead of 5.
                prezzo = (PrzListinoUnit) * valMInFatt
                ' The description line then states that the minimum was billed, for example "Min.
                ' Fatturato (Lineare) applicato: ".
                stringRiportoL_H = "Min. Fatturato" & " (" & lblMisura.Text & ") " & "applicato" & ": "
                ' Replacing the measure makes the description report the billed minimum rather
                ' than the entered total.
                misura = valMInFatt
            End If
        Else
            ' Normal case: the undiscounted list price times the entered measure, as computed by
            ' CalcoloMisuraTot.
            prezzo = (txtPrzVenditaNoSc.Text)
        End If

        ' The extra price line is built only when this checkbox is ticked. Otherwise it is an
        ' empty string, so the description ends at the measure.
        If chkRiportaPrzScontInDescrArt.Checked = True Then
            If ScApplicato = True Then
                ' The "(Scontato) " tag is added whenever any of the five discounts is non-zero.
                strDescrScontato = "(Scontato) "
            Else
                strDescrScontato = Nothing
            End If

            ' The label wording depends on the measure type that TipoMisura wrote into lblMisura.
            If lblMisura.Text = "metro quadro" Then
                descrStampa = "Prz al metro quadro"
            ElseIf lblMisura.Text = "Lineare" Then
                descrStampa = "Prz Lineare"
            End If

            ' The printed price is the discounted unit price from txtPrzUniScontato, i.e. per unit
            ' of measure and not multiplied by the measure, on a new line after the measure.
            descrizioneFinaleDaStampare = vbNewLine & descrStampa & strDescrScontato & ": " & FormatNumber(txtPrzUniScontato.Text, SQL_intNumDecPrz)
        Else
            descrizioneFinaleDaStampare = ""
        End If

        ' With the box ticked, the row description becomes three lines. For example: the article
        ' description, then "misure: L = 2,000 H = 1,500", then "misura(metro quadro): 3",
        ' followed by the optional price line. With it unticked the description cell is left
        ' unchanged.
        If chkRiportaDimensInDescrArt.Checked Then
            '#######################################################################################
            CType(Owner, Form_Documenti).dgDettagli.Item("Descrizione", numRiga).Value = strDescrArt & vbNewLine & "misure: L = " & txtMIsuraL.Text & " H = " & txtMIsuraH.Text & vbNewLine & stringRiportoL_H & misura & descrizioneFinaleDaStampare
            '#######################################################################################
        End If

        'Riporto dentro la griglia anche gli eventuali sconti applicati indipendetemente dalla misura scelta

        CType(Owner, Form_Documenti).dgDettagli.Item("Sconto1", numRiga).Value = valSc1
        ' The discounts are written whatever the dimension checkbox says, so the grid row always
        ' receives all five values, zeros included.
        CType(Owner, Form_Documenti).dgDettagli.Item("Sconto2", numRiga).Value = valSc2
        CType(Owner, Form_Documenti).dgDettagli.Item("Sconto3", numRiga).Value = valSc3
        CType(Owner, Form_Documenti).dgDettagli.Item("Sconto4", numRiga).Value = valSc4
        CType(Owner, Form_Documenti).dgDettagli.Item("Sconto5", numRiga).Value = valSc5

        'riporto dentro alla griglia dei dettagli anche la quantità inserita senza misure
        CType(Owner, Form_Documenti).dgDettagli.Item("Quantità", numRiga).Value = Convert.ToString(txtQuantità.Text)

        ' The undiscounted total for the whole measure goes in both net price columns. The
        ' discount percentages stay in their own columns rather than being applied here.
        CType(Owner, Form_Documenti).dgDettagli.Item("PrzUnit4dec", numRiga).Value = prezzo

        'PREZZO UNITARIO NO SCONTO IVATO --------------------------------------------
        Dim przUnit As Decimal = prezzo
        ' The same value as PrzUnit4dec: the price before discounts for the billed measure.
        CType(Owner, Form_Documenti).dgDettagli.Item("PrzIvaEscl", numRiga).Value = przUnit
        '#######################################################################################
        'Calcolo dell'Iva sul prezzo di Vendita non scontato
        Dim PrzIvaIncl As Decimal = CalcoloIVA(przUnit, intIDCodIva)
        ' The gross price is computed from the net value with the article's VAT code through
        ' CalcoloIVA.
        CType(Owner, Form_Documenti).dgDettagli.Item("PrzIvaIncl", numRiga).Value = PrzIvaIncl
        '#######################################################################################

        Me.Close()

    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Public Function CalcPrzUnitScontato(ByVal przUnitario As Decimal, ByVal valSc1 As Decimal, _
                                 ByVal valsc2 As Decimal, ByVal valsc3 As Decimal, ByVal valsc4 As Decimal, _
                                 ByVal valsc5 As Decimal) As Decimal

        ' The discounts cascade, each applied to the price left by the previous one. For example,
        ' 100 with 10% then 5% gives 90 and then 85.5, not 85. Zero discounts leave the price
        ' unchanged.
        Dim przAdopp1 As Decimal = przUnitario - ((przUnitario * valSc1) / 100)
        Dim przAdopp2 As Decimal = przAdopp1 - ((przAdopp1 * valsc2) / 100)
        Dim przAdopp3 As Decimal = przAdopp2 - ((przAdopp2 * valsc3) / 100)
        Dim przAdopp4 As Decimal = przAdopp3 - ((przAdopp3 * valsc4) / 100)
        ' The fifth step yields the final net unit price. CalcoloMisuraTot then multiplies it by
        ' the measure.
        Dim prezzoFinale As Decimal = przAdopp4 - ((przAdopp4 * valsc5) / 100)

        Return prezzoFinale
    End Function
    '########################################################################################################################################################################################################################################################################################################
    Public Function TipoMisura() As String

        ' Empty boxes count as 0 here, unlike CalcoloMisuraTot, which uses 1. Here zero means the
        ' dimension is missing.
        Dim misurax As Single
        If Len2(txtMIsuraH.Text) <> 0 Then
            misurax = txtMIsuraH.Text
        Else
            misurax = 0
        End If

        Dim misuray As Single
        If Len2(txtMIsuraL.Text) <> 0 Then
            misuray = txtMIsuraL.Text
        Else
            misuray = 0
        End If

        ' Both dimensions empty or both zero hides the labels and clears lblMisura. Exactly one
        ' non-zero dimension gives "Lineare", and two non-zero dimensions give "metro quadro".
        If Len2(txtMIsuraH.Text) = 0 And Len2(txtMIsuraL.Text) = 0 Then
            lblTipoMIsura.Visible = False
            lblMisura.Visible = False
            lblMisura.Text = ""
        ElseIf misurax = 0 And misuray = 0 Then
            lblTipoMIsura.Visible = False
            lblMisura.Visible = False
            lblMisura.Text = ""
        ElseIf misurax = 0 And misuray <> 0 Then
            ' For example, H empty and L = 3 gives "Lineare", the one-dimensional measure.
            lblTipoMIsura.Visible = True
            lblMisura.Visible = True
            lblMisura.Text = "Lineare"
        ElseIf misurax <> 0 And misuray = 0 Then
            lblTipoMIsura.Visible = True
            lblMisura.Visible = True
            lblMisura.Text = "Lineare"
        ElseIf Len2(txtMIsuraH.Text) = 0 And Len2(txtMIsuraL.Text) <> 0 Then
            lblTipoMIsura.Visible = True
            lblMisura.Visible = True
            lblMisura.Text = "Lineare"
        ElseIf Len2(txtMIsuraH.Text) <> 0 And Len2(txtMIsuraL.Text) = 0 Then
            lblTipoMIsura.Visible = True
            lblMisura.Visible = True
            lblMisura.Text = "Lineare"
        ElseIf Len2(txtMIsuraH.Text) <> 0 And Len2(txtMIsuraL.Text) <> 0 Then
            ' For example, H = 2 and L = 3 gives "metro quadro". InserisciInDoc reads this text to
            ' choose its "Prz al metro quadro" wording.
            lblTipoMIsura.Visible = True
            lblMisura.Visible = True
            lblMisura.Text = "metro quadro"
        End If
    End Function
    '########################################################################################################################################################################################################################################################################################################
    Public Sub CalcoloMisuraTot()

        ' The list price is re-read from its box on every recalculation, and the public field is
        ' overwritten with it.
        If Len2(txtPrzListinoUnit.Text) = 0 Then
            valPrzListinoUnit = 0
        Else
            valPrzListinoUnit = txtPrzListinoUnit.Text
        End If

        Dim valSc1 As Decimal
        ' A lone comma counts as zero. Discount boxes accept a leading comma while typing, and
        ' Convert.ToDecimal would not accept that text.
        If Len2(txtSconto1.Text) = 0 Or txtSconto1.Text = "," Then
            valSc1 = 0
        Else
            valSc1 = Convert.ToDecimal(txtSconto1.Text)
        End If

        Dim valSc2 As Decimal
        If Len2(txtSconto2.Text) = 0 Or txtSconto2.Text = "," Then
            valSc2 = 0
        Else
            valSc2 = Convert.ToDecimal(txtSconto2.Text)
        End If

        Dim valSc3 As Decimal
        If Len2(txtSconto3.Text) = 0 Or txtSconto3.Text = "," Then
            valSc3 = 0
        Else
            valSc3 = Convert.ToDecimal(txtSconto3.Text)
        End If

        Dim valSc4 As Decimal
        If Len2(txtSconto4.Text) = 0 Or txtSconto4.Text = "," Then
            valSc4 = 0
        Else
            valSc4 = Convert.ToDecimal(txtSconto4.Text)
        End If

        Dim valSc5 As Decimal
        If Len2(txtSconto5.Text) = 0 Or txtSconto5.Text = "," Then
            valSc5 = 0
        Else
            valSc5 = Convert.ToDecimal(txtSconto5.Text)
        End If

        'Calcolo del prezzo unitario scontato - - - - - - - - - - - - - - - - - - - - - -
        Dim valUnitScontato As Decimal
        ' Cascaded discounts applied to the net list unit price. For example, list 20 with a 10%
        ' first discount gives 18.
        valUnitScontato = CalcPrzUnitScontato(valPrzListinoUnit, valSc1, valSc2, valSc3, valSc4, valSc5)

        Dim valUnitScIvato As Decimal
        ' The VAT-inclusive value of that discounted unit price, shown next to it.
        valUnitScIvato = CalcoloIVA(valUnitScontato, intIDCodIva)

        'Visualizzo il prezzo unitario scontato nella casella di testo in euro e in ivato - - - - -
        txtPrzUniScontato.Text = FormatNumber(valUnitScontato, SQL_intNumDecPrz)
        txtPrzScIvato.Text = FormatNumber(valUnitScIvato, SQL_intNumDecPrz)
        '##########################################################################
        Dim valueh As Single
        If Len2(txtMIsuraH.Text) = 0 Then
            ' A missing height becomes 1, so the width alone is taken as a linear measure. For
            ' example, L = 2.5 with H empty gives 2.5.
            valueh = 1
        Else
            valueh = txtMIsuraH.Text
        End If

        Dim valueL As Single
        ' Likewise, a missing width becomes 1. With both empty the total is 1.
        If Len2(txtMIsuraL.Text) = 0 Then
            valueL = 1
        Else
            valueL = txtMIsuraL.Text
        End If

        ' The total measure is width × height. For example, H = 2 and L = 1.5 give 3.
        Dim ree As Single = (valueh * valueL)
        '############################################################################################
        Dim misura As Single = ree
        '############################################################################################
        'VISUALIZZO LA MISURA TOTALE INSERITA
        txtMisuraTotInserita.Text = misura
        '############################################################################################
        '#### verifico se la misura inserita dall'operatore è inferiore a quella minima da fatturare un avvertimento
        If misura < valMInFatt Then
            ' The ErrorProvider only flags the total box. The actual choice about the minimum is
            ' made in InserisciInDoc.
            ErrorProvider1.SetError(Me.txtMisuraTotInserita, "Misura inferiore a quelle minime da fatturare")
        Else
            ErrorProvider1.SetError(Me.txtMisuraTotInserita, "")
        End If
        '############################################################################################
        'PREZZO UNITARIO SCONTATO------------------------------------------------------------------------------------------
        Dim strValPrzScont As Decimal
        Dim przUnitScont As Decimal
        strValPrzScont = valUnitScontato
        ' Discounted price for the whole measure. For example, a unit price of 18 and a measure of
        ' 3 give 54.
        przUnitScont = strValPrzScont * misura

        'Calcolo dell'Iva sul prezzo di Vendita unitario scontato
        Dim przScontIvato As Decimal
        przScontIvato = CalcoloIVA(przUnitScont, intIDCodIva)

        '###################################################################################################
        txtPrzUnitVendita.Text = FormatNumber(przUnitScont, SQL_intNumDecPrz)
        txtPrzUnitVenditaIvato.Text = FormatNumber(przScontIvato, SQL_intNumDecPrz)
        '###################################################################################################
        'VISUALIZZO IL PREZZo DI LISTINO UNITARIO AL METRO QUADRO NON SCONTATO -------------
        '###################################################################################################
        Dim strValPrzNoSc As Decimal
        Dim przUnitNoSc As Decimal
        strValPrzNoSc = valPrzListinoUnit
        ' Undiscounted price for the whole measure, for example 20 × 3 = 60. InserisciInDoc uses
        ' this box as the row price.
        przUnitNoSc = strValPrzNoSc * misura

        Dim przScIvatoNoSc As Decimal
        przScIvatoNoSc = CalcoloIVA(przUnitNoSc, intIDCodIva)

        ' These boxes are formatted to SQL_intNumDecPrz decimals, so the value InserisciInDoc
        ' reads back is the rounded figure.
        txtPrzVenditaNoSc.Text = FormatNumber(przUnitNoSc, SQL_intNumDecPrz)
        txtPrzVenditaIvatoNoSc.Text = FormatNumber(przScIvatoNoSc, SQL_intNumDecPrz)

        'FINE CALCOLO DEL PREZZO UNITARIO SCONTATO -----------------------------------------------------------------------------------

        TipoMisura()
        '###################################################################################################

    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtMisuraTotInserita_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMisuraTotInserita.KeyPress
        ' The total box uses the same keystroke rules as the dimension boxes: digits, backspace,
        ' Ctrl+X, a single non-leading comma, and period turned into comma.
        Dim k As Short = Asc(e.KeyChar)
        If k < 48 And k <> 24 And k <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        If e.KeyChar = "." Then
            k = 44
        End If
        If txtMisuraTotInserita.TextLength = 0 And k = 44 Then
            k = 0
        End If
        If k = 44 And txtMisuraTotInserita.Text.IndexOf(",") > 0 Then
            k = 0
        End If
        e.KeyChar = Chr(k)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtMIsuraL_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMIsuraL.KeyDown
        ' Enter moves on to height and recalculates. Moving focus first runs this box's LostFocus
        ' handler, which normalises the text.
        If e.KeyCode = Keys.Enter Then
            txtMIsuraH.Focus()
            CalcoloMisuraTot()
        End If

        ' Tab also recalculates, without moving focus explicitly.
        If e.KeyCode = Keys.Tab Then
            CalcoloMisuraTot()
        End If
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtMIsuraH_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMIsuraH.KeyDown
        ' Enter in height moves on to quantity, whose own Enter then commits the row.
        If e.KeyCode = Keys.Enter Then
            txtQuantità.Focus()
            CalcoloMisuraTot()
        End If
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtMIsuraH_TextChanged(sender As Object, e As EventArgs) Handles txtMIsuraH.TextChanged
        ' Every change to a dimension, including the reformatting done by LostFocus, refreshes the
        ' total, the prices and the measure label.
        CalcoloMisuraTot()
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtMIsuraL_TextChanged(sender As Object, e As EventArgs) Handles txtMIsuraL.TextChanged
        ' The same immediate recalculation is done for width.
        CalcoloMisuraTot()
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtQuantità_GotFocus(sender As Object, e As EventArgs) Handles txtQuantità.GotFocus
        ' Highlight on focus, cleared again in LostFocus.
        YellowColor(txtQuantità)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtQuantità_LostFocus(sender As Object, e As EventArgs) Handles txtQuantità.LostFocus
        ' Unlike the dimension boxes, quantity is not reformatted on leaving, so it is written to
        ' the grid exactly as typed.
        WhiteColor(txtQuantità)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtQuantità_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantità.KeyPress
        ' Quantity accepts digits, backspace, Ctrl+X and one non-leading comma, and a period is
        ' turned into a comma. Copy and paste keystrokes are rejected.
        Dim k As Short = Asc(e.KeyChar)
        'Consenti solo numeri e virgola -----------------------------------------------------
        If k < 48 And k <> 24 And k <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        'Mtasto . lo trasforno in virgola ---------------------------------------------------
        If e.KeyChar = "." Then
            k = 44
        End If
        ' A leading comma is refused, so quantity never starts with ",".
        If txtQuantità.TextLength = 0 And k = 44 Then
            k = 0
        End If
        'non consento di inserire la virgola più di una volta -------------------------------
        If k = 44 And txtQuantità.Text.IndexOf(",") > 0 Then
            ' A second comma is dropped.
            k = 0
        End If
        e.KeyChar = Chr(k)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto1_TextChanged(sender As Object, e As EventArgs) Handles txtSconto1.TextChanged
        ' Each discount change triggers a full recalculation, so the discounted and VAT-inclusive
        ' boxes follow every keystroke.
        CalcoloMisuraTot()
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto2_TextChanged(sender As Object, e As EventArgs) Handles txtSconto2.TextChanged
        ' Same as the first discount: every change recalculates.
        CalcoloMisuraTot()
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto3_TextChanged(sender As Object, e As EventArgs) Handles txtSconto3.TextChanged
        ' Same as the first discount: every change recalculates.
        CalcoloMisuraTot()
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto4_TextChanged(sender As Object, e As EventArgs) Handles txtSconto4.TextChanged
        ' Same as the first discount: every change recalculates.
        CalcoloMisuraTot()
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto5_TextChanged(sender As Object, e As EventArgs) Handles txtSconto5.TextChanged
        ' Same as the first discount: every change recalculates.
        CalcoloMisuraTot()
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto1.KeyPress
        ' Discount boxes also let through Ctrl+C (3) and Ctrl+V (22), and they accept a comma or
        ' period as the first character. That is why CalcoloMisuraTot and LostFocus treat a lone
        ' "," as zero.
        Dim k As Short = Asc(e.KeyChar)
        'Consenti solo numeri e virgola -----------------------------------------------------
        If k < 48 And k <> 24 And k <> 8 And k <> 44 And k <> 46 And k <> 3 And k <> 22 Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        'Mtasto . lo trasforno in virgola ---------------------------------------------------
        If e.KeyChar = "." Then
            ' A period is turned into a comma, as in the other numeric boxes.
            k = 44
        End If
        'non consento di inserire la virgola più di una volta -------------------------------
        If k = 44 And txtSconto1.Text.IndexOf(",") >= 0 Then
            ' Here ">= 0" also blocks a second comma when the first one is at position 0, which
            ' can happen because a leading comma is allowed in these boxes.
            k = 0
        End If
        'Tasto incolla sconto . lo trasforno in virgola o lo accetto se è un numero intero -------------------------------
        'my.Computer.Clipboard.GetText.ToString = trasforma il "detto" negli appunti in tipo stringa
        If k = 22 Then
            ' The paste keystroke passes only when the clipboard text is numeric. Otherwise it is
            ' replaced by code 0.
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then
                k = 0
            End If
        End If
        '-------------------------------------
        e.KeyChar = Chr(k)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto2.KeyPress
        ' The same filter as the first discount box: digits, editing and copy/paste keys, one
        ' comma, and paste only of numeric text.
        Dim k As Short = Asc(e.KeyChar)
        'Consenti solo numeri e virgola -----------------------------------------------------
        If k < 48 And k <> 24 And k <> 8 And k <> 44 And k <> 46 And k <> 3 And k <> 22 Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        'Mtasto . lo trasforno in virgola ---------------------------------------------------
        If e.KeyChar = "." Then
            k = 44
        End If
        'non consento di inserire la virgola più di una volta -------------------------------
        If k = 44 And txtSconto2.Text.IndexOf(",") >= 0 Then
            k = 0
        End If
        'Tasto incolla sconto . lo trasforno in virgola o lo accetto se è un numero intero -------------------------------
        'my.Computer.Clipboard.GetText.ToString = trasforma il "detto" negli appunti in tipo stringa
        If k = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then
                k = 0
            End If
        End If
        '-------------------------------------
        e.KeyChar = Chr(k)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto3.KeyPress
        ' The same filter as the first discount box.
        Dim k As Short = Asc(e.KeyChar)
        'Consenti solo numeri e virgola -----------------------------------------------------
        If k < 48 And k <> 24 And k <> 8 And k <> 44 And k <> 46 And k <> 3 And k <> 22 Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        'Mtasto . lo trasforno in virgola ---------------------------------------------------
        If e.KeyChar = "." Then
            k = 44
        End If
        'non consento di inserire la virgola più di una volta -------------------------------
        If k = 44 And txtSconto3.Text.IndexOf(",") >= 0 Then
            k = 0
        End If
        'Tasto incolla sconto . lo trasforno in virgola o lo accetto se è un numero intero -------------------------------
        'my.Computer.Clipboard.GetText.ToString = trasforma il "detto" negli appunti in tipo stringa
        If k = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then
                k = 0
            End If
        End If
        '-------------------------------------
        e.KeyChar = Chr(k)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto4.KeyPress
        ' The same filter as the first discount box.
        Dim k As Short = Asc(e.KeyChar)
        'Consenti solo numeri e virgola -----------------------------------------------------
        If k < 48 And k <> 24 And k <> 8 And k <> 44 And k <> 46 And k <> 3 And k <> 22 Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        'Mtasto . lo trasforno in virgola ---------------------------------------------------
        If e.KeyChar = "." Then
            k = 44
        End If
        'non consento di inserire la virgola più di una volta -------------------------------
        If k = 44 And txtSconto4.Text.IndexOf(",") >= 0 Then
            k = 0
        End If
        'Tasto incolla sconto . lo trasforno in virgola o lo accetto se è un numero intero -------------------------------
        'my.Computer.Clipboard.GetText.ToString = trasforma il "detto" negli appunti in tipo stringa
        If k = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then
                k = 0
            End If
        End If
        '-------------------------------------
        e.KeyChar = Chr(k)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto5.KeyPress
        ' The same filter as the first discount box.
        Dim k As Short = Asc(e.KeyChar)
        'Consenti solo numeri e virgola -----------------------------------------------------
        If k < 48 And k <> 24 And k <> 8 And k <> 44 And k <> 46 And k <> 3 And k <> 22 Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        'Mtasto . lo trasforno in virgola ---------------------------------------------------
        If e.KeyChar = "." Then
            k = 44
        End If
        'non consento di inserire la virgola più di una volta -------------------------------
        If k = 44 And txtSconto5.Text.IndexOf(",") >= 0 Then
            k = 0
        End If
        'Tasto incolla sconto . lo trasforno in virgola o lo accetto se è un numero intero -------------------------------
        'my.Computer.Clipboard.GetText.ToString = trasforma il "detto" negli appunti in tipo stringa
        If k = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then
                k = 0
            End If
        End If
        '-------------------------------------
        e.KeyChar = Chr(k)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto1_GotFocus(sender As Object, e As EventArgs) Handles txtSconto1.GotFocus
        ' Highlight on entering the first discount box.
        YellowColor(txtSconto1)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto1_LostFocus(sender As Object, e As EventArgs) Handles txtSconto1.LostFocus
        ' After PuntoComeVirgolaDecimale runs on the box, the text is parsed defensively. Empty, a
        ' lone comma or non-numeric text all become zero.
        WhiteColor(txtSconto1)
        'qui verifico se è stata inserita la virgola come separatore decimale al posto del punto
        PuntoComeVirgolaDecimale(txtSconto1)

        ' A non-numeric value can still get in, for example through pasted text, so IsNumeric is
        ' checked before the implicit conversion.
        Dim DecSconto As Decimal
        If Len2(txtSconto1.Text) = 0 Then
            DecSconto = 0
        ElseIf txtSconto1.Text = "," Then
            DecSconto = 0
        ElseIf IsNumeric(txtSconto1.Text) Then
            DecSconto = txtSconto1.Text
        Else
            DecSconto = 0
        End If

        ' The box always ends up holding a number formatted to _NumDecSconti decimals, so an empty
        ' discount shows as zero. The change raises TextChanged and a recalculation.
        txtSconto1.Text = FormatNumber(DecSconto, _NumDecSconti)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto2_GotFocus(sender As Object, e As EventArgs) Handles txtSconto2.GotFocus
        YellowColor(txtSconto2)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto2_LostFocus(sender As Object, e As EventArgs) Handles txtSconto2.LostFocus
        ' The same normalisation as the first discount box: empty, lone comma or non-numeric text
        ' become zero.
        WhiteColor(txtSconto2)
        'qui verifico se è stata inserita la virgola come separatore decimale al posto del punto
        PuntoComeVirgolaDecimale(txtSconto2)

        Dim DecSconto As Decimal
        If Len2(txtSconto2.Text) = 0 Then
            DecSconto = 0
        ElseIf txtSconto2.Text = "," Then
            DecSconto = 0
        ElseIf IsNumeric(txtSconto2.Text) Then
            DecSconto = txtSconto2.Text
        Else
            DecSconto = 0
        End If
        ' Reformatting raises TextChanged, which recalculates the prices.
        txtSconto2.Text = FormatNumber(DecSconto, _NumDecSconti)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto3_GotFocus(sender As Object, e As EventArgs) Handles txtSconto3.GotFocus
        YellowColor(txtSconto3)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto3_LostFocus(sender As Object, e As EventArgs) Handles txtSconto3.LostFocus
        ' The same normalisation as the first discount box.
        WhiteColor(txtSconto3)
        'qui verifico se è stata inserita la virgola come separatore decimale al posto del punto
        PuntoComeVirgolaDecimale(txtSconto3)

        Dim DecSconto As Decimal
        If Len2(txtSconto3.Text) = 0 Then
            DecSconto = 0
        ElseIf txtSconto3.Text = "," Then
            DecSconto = 0
        ElseIf IsNumeric(txtSconto3.Text) Then
            DecSconto = txtSconto3.Text
        Else
            DecSconto = 0
        End If
        ' Reformatting raises TextChanged, which recalculates the prices.
        txtSconto3.Text = FormatNumber(DecSconto, _NumDecSconti)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto4_GotFocus(sender As Object, e As EventArgs) Handles txtSconto4.GotFocus
        YellowColor(txtSconto4)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto4_LostFocus(sender As Object, e As EventArgs) Handles txtSconto4.LostFocus
        ' The same normalisation as the first discount box.
        WhiteColor(txtSconto4)
        'qui verifico se è stata inserita la virgola come separatore decimale al posto del punto
        PuntoComeVirgolaDecimale(txtSconto4)

        Dim DecSconto As Decimal
        If Len2(txtSconto4.Text) = 0 Then
            DecSconto = 0
        ElseIf txtSconto4.Text = "," Then
            DecSconto = 0
        ElseIf IsNumeric(txtSconto4.Text) Then
            DecSconto = txtSconto4.Text
        Else
            DecSconto = 0
        End If
        ' Reformatting raises TextChanged, which recalculates the prices.
        txtSconto4.Text = FormatNumber(DecSconto, _NumDecSconti)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto5_GotFocus(sender As Object, e As EventArgs) Handles txtSconto5.GotFocus
        YellowColor(txtSconto5)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtSconto5_LostFocus(sender As Object, e As EventArgs) Handles txtSconto5.LostFocus
        ' The same normalisation as the first discount box.
        WhiteColor(txtSconto5)
        'qui verifico se è stata inserita la virgola come separatore decimale al posto del punto
        PuntoComeVirgolaDecimale(txtSconto5)

        Dim DecSconto As Decimal
        If Len2(txtSconto5.Text) = 0 Then
            DecSconto = 0
        ElseIf txtSconto5.Text = "," Then
            DecSconto = 0
        ElseIf IsNumeric(txtSconto5.Text) Then
            DecSconto = txtSconto5.Text
        Else
            DecSconto = 0
        End If
        ' Reformatting raises TextChanged, which recalculates the prices.
        txtSconto5.Text = FormatNumber(DecSconto, _NumDecSconti)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtPrzListinoUnit_GotFocus(sender As Object, e As EventArgs) Handles txtPrzListinoUnit.GotFocus
        ' Highlight on entering the net list price box.
        YellowColor(txtPrzListinoUnit)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtPrzListinoUnit_LostFocus(sender As Object, e As EventArgs) Handles txtPrzListinoUnit.LostFocus
        ' On leaving, the net list price is parsed and the gross price box is rebuilt from it. No
        ' recalculation happens here, because that runs only through the Enter and Tab handling in
        ' KeyDown.
        WhiteColor(txtPrzListinoUnit)
        'Qui verifico se è stata inserita la virgola come separatore decimale al posto del punto
        PuntoComeVirgolaDecimale(txtPrzListinoUnit)

        Dim decPrz As Decimal

        ' Empty text, a lone comma or a lone minus sign all count as zero. Other text is converted
        ' implicitly.
        If Len2(txtPrzListinoUnit.Text) = 0 Then
            decPrz = 0
        ElseIf txtPrzListinoUnit.Text = "," Or txtPrzListinoUnit.Text = "-" Then
            ' The KeyPress filter allows a leading "-", so a box holding only "-" must be caught
            ' here.
            decPrz = 0
        Else
            ' Negative list prices such as "-5" are accepted.
            decPrz = txtPrzListinoUnit.Text
        End If

        'calcolo del prezzo ivato ---------------------------------------------
        If Len2(txtPrzVen4Dec.Text) = 0 Then
            'se in txtPrzVen4Dec non è presente nulla lavoro con il valore inserito dal client in txtPrzListinoUnit
            txtPrzListinoIvato.Text = FormatNumber(CalcoloIVA(decPrz, intIDCodIva), SQL_intNumDecPrz)
        Else
            'se in txtPrzVen4Dec è presente un valore allora lavoro su questo "il valore 4 decimali" e non su quello presente in txtPrzListinoUnit
            'perchè se cosi non fosse perderei precisione (arrotonderebbe a due decimali il valore 4digit messi dalla funzione crossSelling
            txtPrzListinoIvato.Text = FormatNumber(CalcoloIVA(txtPrzVen4Dec.Text, intIDCodIva), SQL_intNumDecPrz)
        End If

        ' The net box is shown rounded to SQL_intNumDecPrz decimals. The four-decimal copy below
        ' keeps a more precise value, taken back from the gross price.
        txtPrzListinoUnit.Text = FormatNumber(decPrz, SQL_intNumDecPrz)
        ' txtPrzVen4Dec is recomputed by removing VAT from the gross box, so it and
        ' txtPrzListinoIvato stay consistent until the next keystroke in the net box clears it.
        txtPrzVen4Dec.Text = FormatNumber(scorporoIVA(txtPrzListinoIvato.Text, intIDCodIva), 4)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtPrzListinoUnitIvato_GotFocus(sender As Object, e As EventArgs) Handles txtPrzListinoIvato.GotFocus
        ' Highlight on entering the gross list price box.
        YellowColor(txtPrzListinoIvato)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtPrzListinoUnitIvato_LostFocus(sender As Object, e As EventArgs) Handles txtPrzListinoIvato.LostFocus
        ' On leaving, the gross price is normalised and the net price is derived from it with
        ' scorporoIVA.
        WhiteColor(txtPrzListinoIvato)
        'Qui verifico se è stata inserita la virgola come separatore decimale al posto del punto
        PuntoComeVirgolaDecimale(txtPrzListinoIvato)

        Dim decPrz As Decimal

        If Len2(txtPrzListinoIvato.Text) = 0 Then
            decPrz = 0
        ElseIf txtPrzListinoIvato.Text = "," Or txtPrzListinoIvato.Text = "-" Then
            decPrz = 0
        Else
            ' As for the net box, empty text, a lone comma or a lone "-" become zero first.
            decPrz = txtPrzListinoIvato.Text
        End If

        ' The gross box is shown rounded to SQL_intNumDecPrz decimals.
        txtPrzListinoIvato.Text = FormatNumber(decPrz, SQL_intNumDecPrz)

        'calcolo del prezzo unitario di listino non scontato senza iva
        txtPrzListinoUnit.Text = FormatNumber(scorporoIVA(decPrz, intIDCodIva), SQL_intNumDecPrz)
        ' The net value is kept to four decimals in txtPrzVen4Dec. The net box's LostFocus then
        ' prefers this value over the rounded net box when recomputing the gross price.
        txtPrzVen4Dec.Text = FormatNumber(scorporoIVA(decPrz, intIDCodIva), 4)

    End Sub
    '########################################################################################################################################################################################################################################################################################################

    Private Sub txtPrzListinoUnit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrzListinoUnit.KeyPress
        ' The net list price box also accepts a minus sign (45) along with digits, comma, period
        ' and the editing, copy and paste keys.
        Dim k As Short = Asc(e.KeyChar)
        'Consenti solo numeri e virgola -----------------------------------------------------
        If k < 48 And k <> 24 And k <> 8 And k <> 44 And k <> 46 And k <> 45 And k <> 3 And k <> 22 Then
            ' Anything else below "0", and anything above "9", is dropped.
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        'Mtasto . lo trasforno in virgola ---------------------------------------------------
        If e.KeyChar = "." Then
            k = 44
        End If

        'non consento di inserire la virgola più di una volta -------------------------------
        If k = 44 And txtPrzListinoUnit.Text.IndexOf(",") >= 0 Then
            k = 0
        End If
        '###################################################################################
        'non consento di inserire il meno più di una volta -------------------------------
        If k = 45 And txtPrzListinoUnit.Text.IndexOf("-") >= 0 Then
            ' Only one minus sign is allowed.
            k = 0
        End If
        'non consento di inserire il meno solo se è primo carattere -------------------------
        'consente l'inserimento di un valore negativo solamente all'inizio e non nel mezzo o alla fine
        If k = 45 And txtPrzListinoUnit.TextLength > 1 Then
            ' A minus sign is also refused once the box holds more than one character.
            k = 0
        End If
        'Tasto incolla prezzo . lo trasforno in virgola o lo accetto se è un numero intero -------------------------------
        'my.Computer.Clipboard.GetText.ToString = trasforma il "detto" negli appunti in tipo stringa
        If k = 22 Then
            ' As in the discount boxes, paste passes only when the clipboard text is numeric.
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then
                k = 0
            End If
        End If
        '-------------------------------------
        e.KeyChar = Chr(k)

        ' Any keystroke here, even a rejected one, clears the four-decimal net value. LostFocus
        ' then computes the gross price from the typed net price instead of the older precise
        ' value.
        txtPrzVen4Dec.Text = Nothing

    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub txtPrzListinoUnitIvato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrzListinoIvato.KeyPress
        ' The gross price box uses the same rules as the net box: digits, one comma, period turned
        ' into comma, a limited minus sign, and numeric-only paste. It does not clear
        ' txtPrzVen4Dec.
        Dim k As Short = Asc(e.KeyChar)
        'Consenti solo numeri e virgola -----------------------------------------------------
        If k < 48 And k <> 24 And k <> 8 And k <> 44 And k <> 46 And k <> 45 And k <> 3 And k <> 22 Then
            k = 0
        ElseIf k > 57 Then
            k = 0
        End If
        'Mtasto . lo trasforno in virgola ---------------------------------------------------
        If e.KeyChar = "." Then
            k = 44
        End If
        'non consento di inserire la virgola più di una volta -------------------------------
        If k = 44 And txtPrzListinoIvato.Text.IndexOf(",") >= 0 Then
            k = 0
        End If
        '###################################################################################
        'non consento di inserire il meno più di una volta -------------------------------
        If k = 45 And txtPrzListinoIvato.Text.IndexOf("-") >= 0 Then
            k = 0
        End If
        'non consento di inserire il meno solo se è primo carattere -------------------------
        'consente l'inserimento di un valore negativo solamente all'inizio e non nel mezzo o alla fine
        If k = 45 And txtPrzListinoIvato.TextLength > 1 Then
            k = 0
        End If
        'Tasto incolla prezzo . lo trasforno in virgola o lo accetto se è un numero intero -------------------------------
        'my.Computer.Clipboard.GetText.ToString = trasforma il "detto" negli appunti in tipo stringa
        If k = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then
                k = 0
            End If
        End If
        '-------------------------------------
        e.KeyChar = Chr(k)
    End Sub
    '########################################################################################################################################################################################################################################################################################################

    Private Sub txtPrzListinoUnit_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrzListinoUnit.KeyDown
        ' Enter moves on to the gross box and recalculates. The focus change runs this box's
        ' LostFocus first, so the net text is normalised before CalcoloMisuraTot reads it.
        If e.KeyCode = Keys.Enter Then
            ' Leaving the net box also rebuilds the gross price and the four-decimal net value.
            txtPrzListinoIvato.Focus()
            CalcoloMisuraTot()
        End If

        ' Tab recalculates without moving focus explicitly.
        If e.KeyCode = Keys.Tab Then
            CalcoloMisuraTot()
        End If
    End Sub
    ''' <summary>
    ''' Enter or Tab in the gross box recalculates. CalcoloMisuraTot reads the net box, which the
    ''' gross box's LostFocus fills when focus eventually leaves.
    ''' </summary>
    Private Sub txtPrzListinoIvato_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrzListinoIvato.KeyDown
        ' No focus move happens on Enter here.
        If e.KeyCode = Keys.Enter Then
            CalcoloMisuraTot()
        End If

        If e.KeyCode = Keys.Tab Then
            CalcoloMisuraTot()
        End If
    End Sub

    '########################################################################################################################################################################################################################################################################################################
    Private Sub chkRiportaDimensInDescrArt_Click(sender As Object, e As EventArgs) Handles chkRiportaDimensInDescrArt.Click
        ' Each click saves the new checkbox state under the same name that Load uses to restore
        ' it.
        Dim vStatoCheckBox As Boolean

        If chkRiportaDimensInDescrArt.Checked = True Then
            vStatoCheckBox = True
        Else
            vStatoCheckBox = False
        End If
        ' The empty second argument matches the one passed to _VisStatoCheckBox in Load.
        _Agg_StatoCheckBox("chkRiportaDimensInDescrArt", "", vStatoCheckBox)
    End Sub
    '########################################################################################################################################################################################################################################################################################################
    Private Sub chkRiportaPrzScontInDescrArt_Click(sender As Object, e As EventArgs) Handles chkRiportaPrzScontInDescrArt.Click
        ' The same persistence as the dimensions checkbox, for the discounted-price line option.
        Dim vStatoCheckBox As Boolean

        If chkRiportaPrzScontInDescrArt.Checked = True Then
            vStatoCheckBox = True
        Else
            vStatoCheckBox = False
        End If
        ' The name string must match the one read in Load, or the saved state will not be
        ' restored.
        _Agg_StatoCheckBox("chkRiportaPrzScontInDescrArt", "", vStatoCheckBox)
    End Sub
    '########################################################################################################################################################################################################################################################################################################

End Class
