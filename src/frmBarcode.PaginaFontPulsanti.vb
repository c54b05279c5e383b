Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Data.DataTable
Imports System.Data
Partial Public Class frmBarcode
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the printer's paper size whose name is the one selected in the combo; with no such
    ''' size the paper stays as it was. It then reads the four saved margins, passes each through CP
    ''' and stores it.
    ''' Any exception is swallowed silently, so the settings applied before the failing step stay in
    ''' place. Call this before printing so the margins are in effect.
    ''' </summary>
    Public Sub ImpostaPagina()
        Try

            'Definisce il formato ed imposta e orientamento della Pagina
            Dim pdCorrente As New PrintDocument

            Dim intMisuraCarta As Integer

            intMisuraCarta = comboPaperSize.SelectedValue

            ' The paper is identified by its name from the combo and taken from the printer's own
            ' sizes, so it keeps its width and height.
            For Each psStampante As PaperSize In prnBarcodeDaStampare.PrinterSettings.PaperSizes
                If psStampante.PaperName = comboPaperSize.Text Then
                    prnBarcodeDaStampare.DefaultPageSettings.PaperSize = psStampante
                    Exit For
                End If
            Next

            Dim singleTopMargin As Single
            Dim singleBottomMargin As Single
            Dim singleLeftMargin As Single
            Dim singleRightMargin As Single

            ' Margins come from the stored layout getters, not from any control on this form.
            singleTopMargin = _DimTop()
            singleBottomMargin = _DimBottom()
            singleLeftMargin = _DimLeft()
            singleRightMargin = _DimRight()

            prnBarcodeDaStampare.DefaultPageSettings.Margins.Top = CP(singleTopMargin)
            prnBarcodeDaStampare.DefaultPageSettings.Margins.Bottom = CP(singleBottomMargin)
            prnBarcodeDaStampare.DefaultPageSettings.Margins.Left = CP(singleLeftMargin)
            prnBarcodeDaStampare.DefaultPageSettings.Margins.Right = CP(singleRightMargin)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five element radio buttons. It reloads the position and font editors
    ''' for whichever element is now checked.
    ''' </summary>
    Private Sub opzFontCarattere_Click(sender As System.Object, e As System.EventArgs) Handles opzDescrizione.Click, opzPrezzo.Click, opzCodAcq.Click, opzIntestazAzienda.Click, opzImgBarcode.Click
        FIltraFontECarattere()
    End Sub
    ''' <summary>
    ''' Fills the shared X/Y, font-size, font-name and style editors with the stored values of the
    ''' checked element. Each element reads its own key ("Descrizione", "Prezzo", "CodiceAcquisto",
    ''' "NomeAzienda"), and these keys must match the ones the values were saved under. Because one
    ''' set of editors serves every element, the caption text is the only thing that tells the user
    ''' which element is being edited.
    ''' </summary>
    Public Sub FIltraFontECarattere()
        Dim styFont As String

        If opzDescrizione.Checked Then
            PanElementi.Text = "Posiz. Elemento: Descrizione"
            grp_FontCarattere.Text = "Font  e dimensione carattere: Descrizione"
            txtY.Text = _posYDescr()
            txtX.Text = _posXDescr()
            cmbDimFont.Text = _DimFont("Descrizione")
            cmbElencoFont.Text = _NomeFontCarattere("Descrizione")
            styFont = _StyleFont("Descrizione")
        ElseIf opzPrezzo.Checked Then
            PanElementi.Text = "Posiz. Elemento: Prezzo"
            grp_FontCarattere.Text = "Font  e dimensione carattere: Prezzo"
            txtY.Text = _posYPrezzo()
            txtX.Text = _posXPrezzo()
            cmbDimFont.Text = _DimFont("Prezzo")
            cmbElencoFont.Text = _NomeFontCarattere("Prezzo")
            styFont = _StyleFont("Prezzo")
        ElseIf opzCodAcq.Checked Then
            PanElementi.Text = "Posiz. Elemento: Codice Acquisto"
            grp_FontCarattere.Text = "Font  e dimensione carattere: Codice Acquisto"
            txtY.Text = _posYCodiceAcquisto()
            txtX.Text = _posXCodiceAcquisto()
            cmbDimFont.Text = _DimFont("CodiceAcquisto")
            cmbElencoFont.Text = _NomeFontCarattere("CodiceAcquisto")
            styFont = _StyleFont("CodiceAcquisto")
        ElseIf opzIntestazAzienda.Checked Then
            PanElementi.Text = "Posiz. Elemento: Nome Azienda"
            grp_FontCarattere.Text = "Font  e dimensione carattere: Nome Azienda"
            txtY.Text = _posYnomeAzienda()
            txtX.Text = _posXnomeAzienda()
            cmbDimFont.Text = _DimFont("NomeAzienda")
            cmbElencoFont.Text = _NomeFontCarattere("NomeAzienda")
            styFont = _StyleFont("NomeAzienda")
        ElseIf opzImgBarcode.Checked Then
            PanElementi.Text = "Posiz. Elemento: Img Barcode"
            grp_FontCarattere.Text = "Font  e dimensione carattere: "
            ' The barcode image has only a position. styFont stays Nothing here, and the font
            ' fields keep the values of the previously shown element.
            txtY.Text = _posYBarcode()
            txtX.Text = _posXBarcode()
        End If

        ' Only the three style names below map to a radio button. Any other value, including
        ' Nothing, leaves the current style selection unchanged.
        Select Case styFont
            Case "Regular"
                opzNormale.Checked = True
            Case "Bold"
                opzGrassetto.Checked = True
            Case "Italic"
                opzCorsivo.Checked = True
        End Select
    End Sub
    Public Sub ApriElencoStampanti()

        ' Opened modally with this form as owner. The call returns only after the printer list is
        ' closed.
        Dim frmSelStampante As New frmStampantiSistema

        frmSelStampante.Owner = Me
        frmSelStampante.ShowDialog()
        frmSelStampante.Dispose()

    End Sub

    Private Sub cmbBarcode_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cmbBarcode.SelectionChangeCommitted
        ' The fields are refreshed even when the combo is empty, which leaves them cleared. Only
        ' the preview is skipped in that case.
        AggiornaTextBarcodeCorrente()


        If Len2(cmbBarcode.Text) = 0 Then
            Exit Sub
        End If

        AnteprimaBarcodeSelezionato()


    End Sub
    ''' <summary>
    ''' Clears the fields and the print checkbox, then refills them for the barcode in the combo. In
    ''' article mode it filters Table1's DefaultView on the trimmed barcode and copies every
    ''' matching row into the controls, so with several matches the last row wins. With no match,
    ''' the loop does nothing and the fields stay empty with printing unchecked. In fidelity-card
    ''' mode there is no lookup: quantity is 1, the ID is 0 and printing is checked.
    ''' </summary>
    Public Sub AggiornaTextBarcodeCorrente()

        Dim strBarcodeCorrente As String

        Dim intIDArticolo As Integer
        Dim strDescrizione As String
        Dim decPrezzoListino As Decimal

        strBarcodeCorrente = Trim(cmbBarcode.Text)

        txtDescrizione.Clear()
        txtTaglia.Clear()
        txtColore.Clear()
        txtPrezzoListino.Text = Nothing

        ' This sets Checked in code, which raises CheckedChanged but not Click. chkStampa_Click
        ' therefore does not write this reset back to the dataset.
        chkStampa.Checked = False

        If _StampaEtichetteFidelityCard = False Then

            Dim intIDListino As Integer = Convert.ToInt32(cmbListino.SelectedValue)
            Dim strFiltro As String

            strFiltro = "Barcode = '" & Trim(strBarcodeCorrente).Replace("'", "''") & "'"

            Dim d As New DataView
            d = _DSEtichette.Tables("Table1").DefaultView
            ' The filter is left on the table's DefaultView after the method returns. Any other
            ' reader of that view sees only the rows for this barcode.
            d.RowFilter = strFiltro

            For i = 0 To d.Count - 1
                intIDArticolo = d(i).Item("IDArticolo")
                strDescrizione = d(i).Item("Descrizione")

                ' The colour box and its label are shown only when the row has a colour. The same
                ' rule is applied to size below.
                If Len2(d(i).Item("Colore")) <> 0 Then
                    txtColore.Text = d(i).Item("Colore")
                    txtColore.Visible = True
                    Label_Colore.Visible = True
                Else
                    txtColore.Visible = False
                    Label_Colore.Visible = False
                End If

                If Len2(d(i).Item("Taglia")) <> 0 Then
                    txtTaglia.Text = d(i).Item("Taglia")
                    txtTaglia.Visible = True
                    Label_Taglia.Visible = True
                Else
                    txtTaglia.Visible = False
                    Label_Taglia.Visible = False
                End If

                txtQta.Text = d(i).Item("nEticDaStampare")

                decPrezzoListino = d(i).Item("PrezzoUnitario")
                ' The price goes through ArrotondaPerDifettoDec with SQL_intNumDecPrz and is
                ' formatted with exactly that many decimals. For example, 2 builds the format
                ' string "F2".
                txtPrezzoListino.Text = ArrotondaPerDifettoDec(decPrezzoListino, SQL_intNumDecPrz).ToString("F" & SQL_intNumDecPrz)


                txtIDArticolo.Text = intIDArticolo
                txtDescrizione.Text = strDescrizione
                ' The checkbox mirrors the row's stored selection flag. This assignment does not
                ' raise Click, so nothing is written back.
                chkStampa.Checked = d(i).Item("SelezionatoPerStampa")
            Next
        Else
            txtQta.Text = 1

            ' decPrezzoListino is never assigned in this branch and keeps its default of 0. The
            ' box shows zero with SQL_intNumDecPrz decimals.
            txtPrezzoListino.Text = ArrotondaPerDifettoDec(decPrezzoListino, SQL_intNumDecPrz).ToString("F" & SQL_intNumDecPrz)


            txtIDArticolo.Text = 0
            chkStampa.Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Uses Click rather than CheckedChanged, so only user clicks write the selection flag back to
    ''' Table1.
    ''' </summary>
    Private Sub chkStampa_Click(sender As Object, e As System.EventArgs) Handles chkStampa.Click
        Dim strBarcode As String
        Dim bitValoreInCol As Boolean

        If Len2(cmbBarcode.Text) = 0 Then
            Exit Sub
        End If

        strBarcode = Trim(cmbBarcode.Text)

        If chkStampa.Checked = True Then
            bitValoreInCol = True
        Else
            bitValoreInCol = False
        End If

        AggiornaStampaEtic(bitValoreInCol, strBarcode)
    End Sub

    ''' <summary>
    ''' Finds the Table1 row by the article ID in txtIDArticolo plus the barcode, sets
    ''' SelezionatoPerStampa, commits, then refreshes the selected-count label. txtIDArticolo must
    ''' hold an integer and a matching row must exist, otherwise the conversion or the (0) index
    ''' throws.
    ''' </summary>
    Public Sub AggiornaStampaEtic(ByVal bitValoreInCol_V As Boolean, ByVal strBarcode As String)

        Dim intIDArticolo As Integer
        intIDArticolo = txtIDArticolo.Text
        Dim strFiltro As String

        ' Single quotes in the barcode are doubled, so a barcode containing an apostrophe stays
        ' one string literal inside the filter expression.
        strFiltro = "IDArticolo = '" & intIDArticolo & "' AND Barcode = '" & Trim(strBarcode).Replace("'", "''") & "'"

        _DSEtichette.Tables("Table1").Select(strFiltro)(0)("SelezionatoPerStampa") = bitValoreInCol_V
        _DSEtichette.AcceptChanges()

        AggiornaLabelBarcodeSelezionati()


    End Sub



    ''' <summary>
    ''' Same row lookup as AggiornaStampaEtic, but it also sets the label count. It does not refresh
    ''' the selected-count label, so a caller that needs the label updated must do that itself.
    ''' </summary>
    Public Sub _AggiornaStampaEtic(ByVal bitValoreInCol_V As Boolean, ByVal strBarcode As String, ByVal nEtichette As Integer)
        Dim intIDArticolo As Integer
        intIDArticolo = txtIDArticolo.Text
        Dim strFiltro As String

        strFiltro = "IDArticolo = '" & intIDArticolo & "' AND Barcode = '" & Trim(strBarcode).Replace("'", "''") & "'"

        Dim dr() As DataRow = _DSEtichette.Tables("Table1").Select(strFiltro)
        dr(0)("SelezionatoPerStampa") = bitValoreInCol_V
        dr(0)("nEticDaStampare") = nEtichette
        _DSEtichette.AcceptChanges()
    End Sub

    Private Sub txtQta_GotFocus(sender As Object, e As System.EventArgs) Handles txtQta.GotFocus
        YellowColor(txtQta)
    End Sub

    Private Sub txtQta_LostFocus(sender As Object, e As System.EventArgs) Handles txtQta.LostFocus
        WhiteColor(txtQta)
        ' An emptied quantity box is put back to 1 when it loses focus.
        If Len2(txtQta.Text) = 0 Then txtQta.Text = 1
    End Sub
    ''' <summary>
    ''' Stores the quantity in the current row's nEticDaStampare. Validated can fire before
    ''' LostFocus, for example when focus moves by mouse, so the empty case is handled here too and
    ''' becomes 1. Non-numeric text throws in the implicit conversion, because this handler has no
    ''' Try.
    ''' </summary>
    Private Sub txtQta_Validated(sender As Object, e As System.EventArgs) Handles txtQta.Validated
        Dim intIDArticolo As Integer
        Dim strFiltro As String
        Dim intQtyVal As Integer

        If Len2(cmbBarcode.Text) = 0 Then
            Exit Sub
        End If


        intIDArticolo = txtIDArticolo.Text
        If Len2(txtQta.Text) = 0 Then
            intQtyVal = 1
        Else
            intQtyVal = txtQta.Text
        End If

        strFiltro = "IDArticolo = '" & intIDArticolo & "' AND Barcode = '" & Trim(cmbBarcode.Text).Replace("'", "''") & "'"
        _DSEtichette.Tables("Table1").Select(strFiltro)(0)("nEticDaStampare") = intQtyVal
        _DSEtichette.AcceptChanges()

    End Sub
    ''' <summary>
    ''' Writes the trimmed description back to the current row. It is skipped in fidelity-card mode,
    ''' when no barcode is selected, and when the box is empty, so clearing the box never erases the
    ''' stored description. Errors are shown in a message box.
    ''' </summary>
    Private Sub txtDescrizione_Validated(sender As Object, e As System.EventArgs) Handles txtDescrizione.Validated
        Try
            Dim strDescrizioneArt As String
            Dim intIDArticolo As Integer
            Dim strFiltro As String

            If _StampaEtichetteFidelityCard = True Then
                Exit Sub
            End If

            If Len2(cmbBarcode.Text) = 0 Then
                Exit Sub
            End If

            intIDArticolo = txtIDArticolo.Text
            If Len2(txtDescrizione.Text) = 0 Then
                Exit Sub
            Else
                strDescrizioneArt = Trim(txtDescrizione.Text)
            End If

            strFiltro = "IDArticolo = '" & intIDArticolo & "' AND Barcode = '" & Trim(cmbBarcode.Text).Replace("'", "''") & "'"
            _DSEtichette.Tables("Table1").Select(strFiltro)(0)("Descrizione") = strDescrizioneArt
            _DSEtichette.AcceptChanges()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the price back to PrezzoUnitario; an empty box is stored as 0. Convert.ToDecimal
    ''' reads the text in the current culture. e.Cancel is never set, so after an error message
    ''' focus still leaves the box.
    ''' </summary>
    Private Sub txtPrezzoListino_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtPrezzoListino.Validating
        Try

            If Len2(cmbBarcode.Text) = 0 Then
                Exit Sub
            End If

            If _StampaEtichetteFidelityCard = True Then
                Exit Sub
            End If

            Dim intIDArticolo As Integer
            Dim decPrezzo As Decimal
            Dim strFiltro As String

            intIDArticolo = txtIDArticolo.Text

            If Len2(txtPrezzoListino.Text) = 0 Then
                decPrezzo = 0
            Else
                decPrezzo = Convert.ToDecimal(txtPrezzoListino.Text)
            End If

            strFiltro = "IDArticolo = '" & intIDArticolo & "' AND Barcode = '" & Trim(cmbBarcode.Text).Replace("'", "''") & "'"
            _DSEtichette.Tables("Table1").Select(strFiltro)(0)("PrezzoUnitario") = decPrezzo
            _DSEtichette.AcceptChanges()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies a new barcode zoom for the selected article. With "CODE128 B" the 40 x 25 mm
    ''' template is removed from the list and 60 x 45 mm is selected. With "EAN 13" the 40 x 25 mm
    ''' template is re-added at the end of the list if missing. The zoom is then saved and the
    ''' preview redrawn.
    ''' </summary>
    Private Sub cmbPercIngrBarcode_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cmbPercIngrBarcode.SelectionChangeCommitted

        If Len2(cmbBarcode.Text) = 0 Or Len2(txtIDArticolo.Text) = 0 Then
            Exit Sub
        End If

        If Len2(cmbBarcode.Text) <> 0 Then

            If cmbTipoCodifica.Text = "CODE128 B" Then
                Me.cmbModelloEtichette.Items.Remove("Etichette 40 x 25 mm")
                Me.cmbModelloEtichette.Text = "Etichette 60 x 45 mm"
            ElseIf cmbTipoCodifica.Text = "EAN 13" Then
                If Not cmbModelloEtichette.Items.Contains("Etichette 40 x 25 mm") Then
                    Me.cmbModelloEtichette.Items.Add("Etichette 40 x 25 mm")
                End If
            End If

            _AggiornaPercIngrandimentoBarcode(cmbPercIngrBarcode.Text)
            AnteprimaBarcodeSelezionato()

        End If
    End Sub

    ''' <summary>
    ''' Reads the VAT number of company intIDAziendaCorrente and the licence activation key. The
    ''' purchase-code controls are shown and pre-checked only when either value equals one of the
    ''' fixed values listed. Otherwise the panel is hidden, the purchase-code option is unchecked,
    ''' and the copies panel moves to x = 112 while keeping its Y.
    ''' </summary>
    Public Sub MostraOggettiEticCodAcq()
        Dim strPIVA As String

        strPIVA = cl.sqlScalar_str("SELECT PartitaIVA FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "'")

        Dim strChiaveAttivazione As String
        strChiaveAttivazione = _LeggiCodAttivazLicenza()

        If strPIVA = "01234567890" Or
           strPIVA = "09876543210" Or
           strChiaveAttivazione = "ACTIVATION_KEY_PLACEHOLDER_1" Or
           strChiaveAttivazione = "ACTIVATION_KEY_PLACEHOLDER_2" Then

            panGestEtcCodAcquisto.Visible = True
            chkEticConCodAcquisto.Visible = True
            chkEticConCodAcquisto.Checked = True

            opzStampaIntest.Visible = True
            opzStampaIntest.Checked = True
            opzCodAcq.Visible = True
        Else
            panNumeroCopieDaStampare.Location = New Point(112, panNumeroCopieDaStampare.Location.Y)
            panGestEtcCodAcquisto.Visible = False
            chkEticConCodAcquisto.Visible = False
            chkEticConCodAcquisto.Checked = False

        End If
    End Sub
    ''' <summary>
    ''' Builds the code as supplier code, two-digit invoice year, reversed rounded cost, then
    ''' two-digit invoice month. Example: price 10.00 with VAT 22 gives 2.20 VAT and 12.20 gross. A
    ''' transport share of 5% adds 0.61, for 12.81. That rounds to 13 and reverses to "31", so
    ''' supplier "AB" in month 3 yields "AB" &amp; year &amp; "31" &amp; "03".
    ''' </summary>
    Public Function CalcolaCodAcquisto(ByVal strCodFornitore As String, ByVal valPrzAcq As Decimal, ByVal valAliqIva As Decimal) As String
        Dim DataManFattura As Date = _DataFattura

        Dim intMeseFatt As Integer = DataManFattura.Month
        Dim strAnnoFatt As String = Format(DataManFattura, "yy")

        Dim strMM_FattAcq As String

        strMM_FattAcq = Convert.ToString(intMeseFatt)
        If Len2(strMM_FattAcq) < 2 Then
            strMM_FattAcq = "0" & strMM_FattAcq
        End If

        Dim decPercCodAcquisto As Decimal
        If Len2(txtPercTrasporto.Text) = 0 Then
            decPercCodAcquisto = 0
        Else
            ' Implicit conversion of the text in the current culture. Text that does not parse
            ' throws here, and this function has no Try.
            decPercCodAcquisto = txtPercTrasporto.Text
        End If

        Dim decValUnitarioIva As Decimal
        Dim decValUnitarioIvato As Decimal
        Dim decPercSpeseTrasporto As Decimal
        Dim decSpeseTrasporto As Decimal
        Dim decValUnitarioDeflazionato As Decimal
        Dim strCostoDeflazionato As String

        decValUnitarioIva = (valPrzAcq * valAliqIva) / 100
        decValUnitarioIvato = valPrzAcq + decValUnitarioIva
        decPercSpeseTrasporto = decPercCodAcquisto

        ' The transport percentage is applied to the VAT-inclusive cost, not to the net price.
        decSpeseTrasporto = (decValUnitarioIvato * decPercSpeseTrasporto) / 100

        decValUnitarioDeflazionato = decValUnitarioIvato + decSpeseTrasporto

        ' Math.Round on a Decimal uses banker's rounding by default, so 12.5 becomes "12" and 13.5
        ' becomes "14".
        strCostoDeflazionato = Math.Round(decValUnitarioDeflazionato, 0)

        strCostoDeflazionato = ReverseOrder(strCostoDeflazionato)

        CalcolaCodAcquisto = strCodFornitore & strAnnoFatt & strCostoDeflazionato & strMM_FattAcq

    End Function
    ''' <summary>
    ''' Reverses the characters of the string, so "130" becomes "031" and an empty string stays
    ''' empty.
    ''' </summary>
    Public Function ReverseOrder(ByVal textInput As String) As String
        Dim arrChar() As Char
        arrChar = textInput.ToCharArray()
        Array.Reverse(arrChar)
        ReverseOrder = New String(arrChar)
    End Function
    ''' <summary>
    ''' Filters keystrokes for the transport percentage. It allows digits, backspace, character code
    ''' 24 and one decimal separator, and turns '.' into ','. Rejected keys are replaced by
    ''' character code 0. A separator is also rejected as the first character or when the text
    ''' already contains a comma.
    ''' </summary>
    Private Sub txtPercTrasporto_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercTrasporto.KeyPress
        Dim wlcar As Short = Asc(e.KeyChar)
        ' '.' and ',' are both below '0', so they must be excluded explicitly here or they would
        ' be rejected.
        If wlcar < Asc("0") And wlcar <> 24 And wlcar <> Asc(vbBack) And e.KeyChar <> "." And e.KeyChar <> "," Then
            wlcar = 0
        ElseIf wlcar > Asc("9") Then
            wlcar = 0
        End If

        If e.KeyChar = "." Then wlcar = 44

        If txtPercTrasporto.TextLength = 0 And wlcar = 44 Then
            wlcar = 0
        End If

        If wlcar = 44 And txtPercTrasporto.Text.IndexOf(",") > 0 Then
            wlcar = 0
        End If
        e.KeyChar = Chr(wlcar)
    End Sub

    ''' <summary>
    ''' Normalises the transport percentage when leaving the box: empty becomes 0, and the value is
    ''' shown with one decimal through FormatNumber. The preview is then redrawn so the purchase
    ''' code reflects the new share.
    ''' </summary>
    Private Sub txtPercTrasporto_LostFocus(sender As Object, e As System.EventArgs) Handles txtPercTrasporto.LostFocus
        PuntoComeVirgolaDecimale(txtPercTrasporto)

        Dim decSpeseTrasporto As Decimal
        If Len2(txtPercTrasporto.Text) = 0 Then
            decSpeseTrasporto = 0
        Else
            decSpeseTrasporto = txtPercTrasporto.Text
        End If

        txtPercTrasporto.Text = FormatNumber(decSpeseTrasporto, 1)

        AnteprimaStampa()
    End Sub

    ''' <summary>
    ''' Shared Click handler for the five print-option checkboxes. It tells them apart by control
    ''' Name, so renaming a control breaks its branch. The barcode checkbox shows or hides the
    ''' barcode-text option, and the header checkbox shows or hides the header text box. Each branch
    ''' stores the box's new checked state through _Agg_StatoCheckBox, and then the preview is
    ''' redrawn.
    ''' </summary>
    Private Sub opzStampaBarcode_Click(sender As Object, e As System.EventArgs) Handles opzStampaPrezzo.Click, opzStampaDescrizione.Click, chkStringa.Click, opzStampaIntest.Click, opzStampaBarcode.Click
        Dim chk As CheckBox = TryCast(sender, CheckBox)
        Dim bitValoreInCol As Boolean

        If chk IsNot Nothing Then
            If chk.Name = "opzStampaBarcode" Then
                If opzStampaBarcode.Checked = True Then
                    chkStringa.Visible = True
                    bitValoreInCol = True
                Else
                    chkStringa.Visible = False
                    bitValoreInCol = False

                End If
            End If
            If chk.Name = "opzStampaIntest" Then
                If opzStampaIntest.Checked = True Then
                    txtIntestazione.Visible = True
                    bitValoreInCol = True
                Else
                    txtIntestazione.Visible = False
                    bitValoreInCol = False

                End If
            End If

            If chk.Name = "opzStampaPrezzo" Then
                If opzStampaPrezzo.Checked = True Then
                    bitValoreInCol = True
                Else
                    bitValoreInCol = False
                End If
            End If
            If chk.Name = "opzStampaDescrizione" Then
                If opzStampaDescrizione.Checked = True Then
                    bitValoreInCol = True
                Else
                    bitValoreInCol = False
                End If
            End If

            If chk.Name = "chkStringa" Then
                If chkStringa.Checked = True Then
                    bitValoreInCol = True
                Else
                    bitValoreInCol = False
                End If
            End If
            _Agg_StatoCheckBox(chk.Name, "", bitValoreInCol)


            AnteprimaBarcodeSelezionato()

        End If
    End Sub

    ''' <summary>
    ''' Redraws the preview so turning the purchase code on or off shows at once.
    ''' </summary>
    Private Sub chkEticConCodAcquisto_Click(sender As System.Object, e As System.EventArgs) Handles chkEticConCodAcquisto.Click
        AnteprimaBarcodeSelezionato()
    End Sub

    Private Sub btnCloseArt_Click(sender As Object, e As EventArgs) Handles btnCloseArt.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints the label document once after the user confirms the print dialog.
    ''' </summary>
    Private Sub btnPrintDialog_Click(sender As Object, e As System.EventArgs) Handles btnPrintDialog.Click
        If Me.PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.PrintDialog1.Document = prnBarcodeDaStampare
            Me.PrintDialog1.Document.Print()
        End If
    End Sub

    ''' <summary>
    ''' In article mode, printing needs at least one row marked SelezionatoPerStampa. With none, the
    ''' user is told and the selection list opens instead. After confirmation, the cached label
    ''' fields are cleared and StampaBarcodeSelezionati runs. In fidelity-card mode, only
    ''' confirmation is asked before StampaBarcodeFidelityCard.
    ''' </summary>
    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles btnStampa.Click

        If _StampaEtichetteFidelityCard = False Then
            ' Counts the non-null flags among rows whose flag is True, so a result of 0 means
            ' nothing is selected.
            If dsT.Compute("Count(SelezionatoPerStampa)", "SelezionatoPerStampa = True") = 0 Then

                MessageBox.Show("Selezionare un barcode dall'elenco", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Dim frmElencoEtic As New ElencoEticPerStampa

                frmElencoEtic.Owner = Me
                frmElencoEtic.DSEtichetteDaStampare = _DSEtichette
                frmElencoEtic.ShowDialog()
                frmElencoEtic.Dispose()

            Else

                Dim DialogResult As DialogResult = MessageBox.Show("Procedere con la stampa?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If DialogResult = Windows.Forms.DialogResult.Yes Then
                    _strBArcodeSelezionato = Nothing : _strDescrizione = Nothing : _strTaglia = Nothing : _strColore = Nothing : _strPrezzoListinoIvato = Nothing

                    StampaBarcodeSelezionati()
                End If

            End If
        Else
            Dim DialogResult As DialogResult = MessageBox.Show("Procedere con la stampa?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If DialogResult = Windows.Forms.DialogResult.Yes Then
                StampaBarcodeFidelityCard()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints the fidelity-card barcode. The quantity (empty means 1) becomes the printer copy
    ''' count. The image is built and printed only when StampaBarcodeOK returns True for the cached
    ''' barcode, description, size and colour.
    ''' </summary>
    Public Sub StampaBarcodeFidelityCard()
        Dim intQty As Integer
        Dim strTipoCodBarcode As String

        If Len2(txtQta.Text) = 0 Then
            intQty = 1
        Else
            intQty = txtQta.Text
        End If

        strTipoCodBarcode = Trim(cmbTipoCodifica.Text)

        Dim EsitoOK As Boolean
        EsitoOK = StampaBarcodeOK(_strBArcodeSelezionato, _strDescrizione, _strTaglia, _strColore)

        If EsitoOK = True Then
            CreaImmagineBarcode(txtIDArticolo.Text, _strBArcodeSelezionato)
            ' All copies go out as one print job through PrinterSettings.Copies, rather than by
            ' printing in a loop.
            prnBarcodeDaStampare.PrinterSettings.Copies = intQty
            ' As in StampaBarcodeSelezionati: Windows' default controller again after a preview.
            prnBarcodeDaStampare.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController)
            prnBarcodeDaStampare.Print()
        End If

    End Sub
    Private Sub btnAnteprima_Click(sender As System.Object, e As System.EventArgs) Handles btnAnteprima.Click

        If Len2(cmbBarcode.Text) = 0 Then
            Exit Sub
        End If

        AnteprimaBarcodeSelezionato()

    End Sub

    ''' <summary>
    ''' The list form receives the same DataSet object, so its changes land in Table1. The current
    ''' fields are reloaded afterwards to show them.
    ''' </summary>
    Private Sub btnElencoEtic_Click(sender As Object, e As EventArgs) Handles btnElencoEtic.Click
        Dim frmElencoEtic As New ElencoEticPerStampa

        frmElencoEtic.Owner = Me
        frmElencoEtic.DSEtichetteDaStampare = _DSEtichette
        frmElencoEtic.ShowDialog()
        frmElencoEtic.Dispose()


        AggiornaTextBarcodeCorrente()

    End Sub

    ''' <summary>
    ''' Only redraws the preview; no stored value changes.
    ''' </summary>
    Private Sub chkFormattaPrzBarcodeDueDecimali_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFormattaPrzBarcodeDueDecimali.CheckedChanged
        If Len2(cmbBarcode.Text) = 0 Then
            Exit Sub
        End If

        AnteprimaBarcodeSelezionato()
    End Sub
    ''' <summary>
    ''' Saves the X/Y text to the setters of the checked element, with one pair of setters per
    ''' element, and then redraws the preview. The text is passed unconverted, so parsing is left to
    ''' those setters.
    ''' </summary>
    Private Sub btnSalvaPosizione_Click(sender As Object, e As EventArgs) Handles btnSalvaPosizione.Click
        If opzDescrizione.Checked = True Then
            _AggiornaPosX_Descr(txtX.Text)
            _AggiornaPosY_Descr(txtY.Text)
        ElseIf opzPrezzo.Checked = True Then
            _AggiornaPosX_Prezzo(txtX.Text)
            _AggiornaPosY_Prezzo(txtY.Text)
        ElseIf opzImgBarcode.Checked = True Then
            _AggiornaPosX_Barcode(txtX.Text)
            _AggiornaPosY_Barcode(txtY.Text)
        ElseIf opzCodAcq.Checked = True Then
            _AggiornaPosX_CodAcq(txtX.Text)
            _AggiornaPosY_CodAcq(txtY.Text)
        ElseIf opzIntestazAzienda.Checked = True Then
            _AggiornaPosX_nomeAzienda(txtX.Text)
            _AggiornaPosY_nomeAzienda(txtY.Text)
        End If

        AnteprimaStampa()

    End Sub

End Class
