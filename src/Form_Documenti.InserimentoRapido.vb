#Region "Imports"
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO.Path
Imports System.Data
Imports System.Runtime.CompilerServices
Imports VB = Microsoft.VisualBasic

#End Region

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

#Region "inizializzazione variabili a livello modulo"

    ''' <summary>
    ''' Read by ValorizzaVariabiliPrzManuali when looking up the customer's VAT settings; the shown
    ''' code only reads this field, and the code-lookup handler declares its own local of the same
    ''' name.
    ''' </summary>
    Dim intIDCliente As Integer
    ''' <summary>
    ''' Set to 1 only while AggiungiArticoloAssociato runs VerificaTipologiaArt, and 0 at all other
    ''' times.
    ''' </summary>
    Dim IntArticoloAssociato As Integer
    Dim intIDArtAssociato As Integer

    Public bitAvviaFiltro As Boolean

    Private intIDArticolo As Integer

    ''' <summary>
    ''' True only while AggiungiDaPannelloInsRapido is inserting; each exit path of that method sets
    ''' it back to False.
    ''' </summary>
    Private insPrzManuale As Boolean

    ''' <summary>
    ''' Results of ValorizzaVariabiliPrzManuali: the net price with full decimals and the gross
    ''' price, or 0 when their text boxes are empty.
    ''' </summary>
    Private valPrz4decManuale_textBox As Decimal
    Private valPrzManualeIvato As Decimal

#End Region

#Region "Gestione Prezzo IVATO"
    Private Sub txtPrezzoIvato_LostFocus(sender As Object, e As System.EventArgs) Handles txtPrezzoIvato.LostFocus
        VariabiliGlobali.WhiteColor(txtPrezzoIvato)
        ' Both separators are accepted: a dot is read as the decimal comma before the
        ' string-to-Decimal conversion below, unless the text is grouped in thousands.
        PuntoComeVirgolaDecimale(txtPrezzoIvato)

        Dim valPrezzo_TB As Decimal
        If Len2(txtPrezzoIvato.Text) Then
            ' A lone "," or "-" is what the KeyPress filter lets through before any digit, and it
            ' would not convert to a number, so it counts as 0.
            If txtPrezzoIvato.Text = "," Then
                valPrezzo_TB = 0
            Else
                If txtPrezzoIvato.Text = "-" Then
                    valPrezzo_TB = 0
                Else
                    valPrezzo_TB = txtPrezzoIvato.Text
                End If
            End If
        Else
            valPrezzo_TB = 0
        End If

        Dim intidArt As Integer
        ' With no article loaded, id 0 is passed to SQL_RecuperaIDCodIvaArt.
        If Len2(txtIDArticolo.Text) = 0 Then
            intidArt = 0
        Else
            intidArt = txtIDArticolo.Text
        End If

        Dim IntIDCodIVA As Integer = SQL_RecuperaIDCodIvaArt(intidArt)

        ' The typed gross value is redisplayed with SQL_intNumDecPrz decimals; for example "12.5"
        ' becomes "12,5", is parsed, and is shown again formatted.
        txtPrezzoIvato.Text = FormatNumber(valPrezzo_TB, SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)


#Region "Agg parametro SQL_ScorporoIVA(prezzoManuale, intIDCodIvaArt)"


        ' The net field shows the scorporoIVA result rounded for display, while txtPrz4Dec on the
        ' next line keeps the same result unrounded.
        txtPrezzo.Text = FormatNumber(scorporoIVA(valPrezzo_TB, IntIDCodIVA), SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
#End Region

        txtPrz4Dec.Text = scorporoIVA(valPrezzo_TB, IntIDCodIVA)
    End Sub

    Private Sub txtPrezzoIvato_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrezzoIvato.KeyPress
        ' ---------------------------------------------
        ' controllo digitazione numerica cifre e decimali
        Dim b As Short
        ' Keys are filtered by character code: digits 48-57, backspace 8, comma 44, minus 45,
        ' period 46 and the control codes 3, 22 and 24 for Ctrl+C, Ctrl+V and Ctrl+X pass; every
        ' other key becomes character 0.
        b = Asc(e.KeyChar)

        If b < 48 And b <> 24 And b <> 8 And b <> 44 And b <> 45 And b <> 46 And b <> 3 And b <> 22 Then
            b = 0
        Else
            If b > 57 Then
                b = 0
            End If
        End If
        ' accetta sia la , sia il . per la punteggiatura
        ' ---------------------------------------------
        If e.KeyChar = "." Then
            b = 44
        End If
        ' Only one comma and one minus sign are allowed; for example, typing "." into "12,5" first
        ' maps to 44 and is then rejected.
        If b = 44 And txtPrezzoIvato.Text.IndexOf(",") >= 0 Then b = 0
        If b = 45 And txtPrezzoIvato.Text.IndexOf("-") >= 0 Then b = 0

        ' Ctrl+V passes only when the whole clipboard text is numeric.
        If b = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then b = 0
        End If
        e.KeyChar = Chr(b)
    End Sub
#End Region

#Region "Gestione Prezzo NON IVATO"
    Private Sub txtPrezzo_GotFocus(sender As Object, e As System.EventArgs) Handles txtPrezzo.GotFocus
        YellowColor(txtPrezzo)
    End Sub

    Private Sub txtPrezzo_LostFocus(sender As Object, e As System.EventArgs) Handles txtPrezzo.LostFocus
        WhiteColor(txtPrezzo)
        PuntoComeVirgolaDecimale(txtPrezzo)

        Dim valPrezzo_TB As Decimal
        ' Same parsing rules as the gross field: empty text, a lone "," or a lone "-" gives 0.
        If Len2(txtPrezzo.Text) Then
            If txtPrezzo.Text = "," Then
                valPrezzo_TB = 0
            Else
                If txtPrezzo.Text = "-" Then
                    valPrezzo_TB = 0
                Else
                    valPrezzo_TB = txtPrezzo.Text
                End If
            End If
        Else
            valPrezzo_TB = 0
        End If

        Dim intidArt As Integer
        If Len2(txtIDArticolo.Text) = 0 Then
            intidArt = 0
        Else
            intidArt = txtIDArticolo.Text
        End If

        Dim IntIDCodIVA As Integer = SQL_RecuperaIDCodIvaArt(intidArt)

        ' When txtPrz4Dec has been cleared by typing in this field, the gross price is computed
        ' from the typed net value; otherwise the stored unrounded net is used, so that
        ' re-entering and leaving the field without typing loses no precision.
        If Len2(txtPrz4Dec.Text) = 0 Then
            txtPrezzoIvato.Text = FormatNumber(CalcoloIVA(valPrezzo_TB, IntIDCodIVA), SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Else
            txtPrezzoIvato.Text = FormatNumber(CalcoloIVA(txtPrz4Dec.Text, IntIDCodIVA), SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        End If

        txtPrezzo.Text = FormatNumber(valPrezzo_TB, SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        ' txtPrz4Dec is rebuilt from the rounded gross text, so after this step it follows the
        ' displayed gross price rather than the typed net one.
        txtPrz4Dec.Text = scorporoIVA(txtPrezzoIvato.Text, IntIDCodIVA)
    End Sub
#End Region

#Region "caricamento documento"

#Region "inserimento articolo da cod e afflusso descrArt e focus ptxQta"
    Private Sub txtCodArticolo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodArticolo.KeyDown
        ' Nothing happens until VerificaInserimentoNominativo returns True; an empty code only
        ' puts focus back on this field.
        If Not VerificaInserimentoNominativo() Then Exit Sub
        If Len2(txtCodArticolo.Text) = 0 Then
            txtCodArticolo.Focus()
            Exit Sub
        End If

        If e.KeyCode = 13 Then 'INVIO
            ' No exact code match: if some codes start with the typed text, the selection list
            ' opens filtered by price list and customer (0 when none is set); otherwise the user
            ' may register a new article with this code.
            If SQL_VerEsistenzaCodArt(Trim(txtCodArticolo.Text), Nothing) = False Then
                If SQL_VerEsistenzaCodArtCheIniziaPer(Trim(txtCodArticolo.Text)) Then
                    Dim intIDListino As Integer = Convert.ToInt32(cmbListino.SelectedValue)
                    ' This local shadows the form-level intIDCliente, so the field is left
                    ' unchanged here.
                    Dim intIDCliente As Integer
                    If Len2(txtIDAnagrafica.Text) = 0 Then
                        intIDCliente = 0
                    Else
                        intIDCliente = Convert.ToInt32(txtIDAnagrafica.Text)
                    End If
                    visArtInSelArt(Me, intTipoDocumento, opzInsPrzIvato.Checked, intIDListino, Trim(txtCodArticolo.Text), Nothing, intIDCliente)
                    txtCodArticolo.Focus()
                Else
                    If MessageBox.Show("Codice articolo non trovato. " & vbCrLf _
                                       & "Si desidera Registrare un Nuovo Articolo e inserirlo nel documento?" & vbCrLf _
                                       & "Si: Registra e inserisci " & vbCrLf _
                                       & "No: Chiudi", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        RegistraEInserisciArticoloInDocumento(Me, intTipoDocumento, Trim(txtCodArticolo.Text))
                        Exit Sub
                    End If
                End If
            Else
                ' Exact match: the panel gets the article id and its trimmed description, then
                ' txtInserimentorapido fills the rest and focus moves to quantity.
                intIDArticolo = SQL_RicavaIDDaCodArt(Trim(txtCodArticolo.Text))
                txtIDArticolo.Text = intIDArticolo
                txtDescrArticolo.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo & ""))
                txtInserimentorapido(intIDArticolo)
                txtQta.Focus()
                ' Records this field as the one to return to after the article is added.
                txtFocusSu.Text = "txtCodArticolo"
            End If
        End If
    End Sub
#End Region

#Region "premuta tasto invio aggiunta articolo"
    Private Sub txtQta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtQta.KeyDown
        ' Tab (code 9) explicitly moves focus on to the next control in tab order.
        If e.KeyCode = 9 Then
            Dim us = CType(sender, Control)
            SelectNextControl(us, True, True, True, True)
        End If

        ' Enter adds the article, then returns focus to the field named in txtFocusSu; the barcode
        ' field is emptied first so the next scan starts clean, and any other value falls back to
        ' the code field.
        If e.KeyCode = Keys.Enter Then
            ValorizzaVariabiliPrzManuali()
            AggiungiDaPannelloInsRapido()
            If txtFocusSu.Text = "txtCodArticolo" Then
                txtCodArticolo.Focus()
            ElseIf txtFocusSu.Text = "txtDescrArticolo" Then
                txtDescrArticolo.Focus()
            ElseIf txtFocusSu.Text = "txtBarcode" Then
                txtBarcode.Text = Nothing
                txtBarcode.Focus()
            Else
                txtCodArticolo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Enter and Tab behaviour as txtQta_KeyDown, so the article can be added straight from
    ''' the gross price field.
    ''' </summary>
    Private Sub txtPrezzoIvato_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPrezzoIvato.KeyDown
        If e.KeyCode = 9 Then
            Dim us = CType(sender, Control)
            SelectNextControl(us, True, True, True, True)
        End If

        If e.KeyCode = Keys.Enter Then
            ValorizzaVariabiliPrzManuali()
            AggiungiDaPannelloInsRapido()
            If txtFocusSu.Text = "txtCodArticolo" Then
                txtCodArticolo.Focus()
            ElseIf txtFocusSu.Text = "txtDescrArticolo" Then
                txtDescrArticolo.Focus()
            ElseIf txtFocusSu.Text = "txtBarcode" Then
                txtBarcode.Text = Nothing
                txtBarcode.Focus()
            Else
                txtCodArticolo.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same Enter and Tab behaviour as txtQta_KeyDown, for the net price field.
    ''' </summary>
    Private Sub txtPrezzo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPrezzo.KeyDown
        If e.KeyCode = 9 Then
            Dim us = CType(sender, Control)
            SelectNextControl(us, True, True, True, True)
        End If

        If e.KeyCode = Keys.Enter Then
            ValorizzaVariabiliPrzManuali()
            AggiungiDaPannelloInsRapido()
            If txtFocusSu.Text = "txtCodArticolo" Then
                txtCodArticolo.Focus()
            ElseIf txtFocusSu.Text = "txtDescrArticolo" Then
                txtDescrArticolo.Focus()
            ElseIf txtFocusSu.Text = "txtBarcode" Then
                txtBarcode.Text = Nothing
                txtBarcode.Focus()
            Else
                txtCodArticolo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Settles the final net and gross prices before every shown insertion; each caller runs it
    ''' just before AggiungiDaPannelloInsRapido. The VAT code comes from the customer when the
    ''' SelezionataIVA flag is set, otherwise from the document options through ClassUltimoPrezzo.
    ''' This is a different source from the one the LostFocus handlers use, which take the article's
    ''' own VAT code.
    ''' </summary>
    Sub ValorizzaVariabiliPrzManuali()
        Dim _123ptextPrezzo As Decimal
        Dim _123ptextPrezzoIvato As Decimal
        Dim _123idIvaPredef As Integer
        Dim _123intIDArt As Integer

        If Len2(txtIDArticolo.Text) = 0 Then
            _123intIDArt = 0
        Else
            _123intIDArt = txtIDArticolo.Text
        End If
        Dim _123intIDListino As Integer = Convert.ToInt32(cmbListino.SelectedValue)
        Dim _123BitIVAPredefinita As Boolean = cl.sqlScalar_bit("SELECT SelezionataIVA FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDCliente & "")
        If _123BitIVAPredefinita Then
            _123idIvaPredef = SQL_IvaPredefinitaCliente(intIDCliente)
        Else
            Dim _123objUltimoPrezzoArticolo As New ClassUltimoPrezzo

            _123objUltimoPrezzoArticolo.IntTipoDocumento = intTipoDocumento
            ' The same anagrafica id is set as both customer and supplier, so the lookup works for
            ' sales and purchase documents alike.
            _123objUltimoPrezzoArticolo.IntIDCliente = If(Len2(txtIDAnagrafica.Text) = 0, 0, Convert.ToInt32(txtIDAnagrafica.Text))
            _123objUltimoPrezzoArticolo.IntIDFornitore = If(Len2(txtIDAnagrafica.Text) = 0, 0, Convert.ToInt32(txtIDAnagrafica.Text))
            _123objUltimoPrezzoArticolo.IntIDArticolo = _123intIDArt
            _123objUltimoPrezzoArticolo.BitIVAPredefinita = _123BitIVAPredefinita
            _123objUltimoPrezzoArticolo.IntIDListino = _123intIDListino

            _123objUltimoPrezzoArticolo.RecuperaValoreIdCodIvaDaOpzDocumenti(intTipoDocumento)

            _123idIvaPredef = _123objUltimoPrezzoArticolo.IntIDCIva
        End If
        ' The checkbox picks which field is authoritative: in gross mode the net is derived
        ' through scorporoIVA, otherwise the typed net is copied unrounded into txtPrz4Dec and the
        ' gross is derived through CalcoloIVA.
        If opzInsPrzIvato.Checked Then
            If Len2(txtPrezzoIvato.Text) = 0 Then
                _123ptextPrezzoIvato = 0
            Else
                _123ptextPrezzoIvato = Convert.ToDecimal(txtPrezzoIvato.Text)
            End If

            txtPrz4Dec.Text = scorporoIVA(_123ptextPrezzoIvato, _123idIvaPredef)

            txtPrezzo.Text = FormatNumber(txtPrz4Dec.Text, SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Else
            If Len2(txtPrezzo.Text) = 0 Then
                _123ptextPrezzo = 0
            Else
                _123ptextPrezzo = txtPrezzo.Text
            End If
            txtPrz4Dec.Text = _123ptextPrezzo

            txtPrezzoIvato.Text = FormatNumber(CalcoloIVA(txtPrz4Dec.Text, _123idIvaPredef), SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        End If
        ' Empty boxes store 0 instead of attempting a conversion.
        If Len2(txtPrz4Dec.Text) = 0 Then
            valPrz4decManuale_textBox = 0
        Else
            valPrz4decManuale_textBox = Convert.ToDecimal(txtPrz4Dec.Text)
        End If
        If Len2(txtPrezzoIvato.Text) = 0 Then
            valPrzManualeIvato = 0
        Else
            valPrzManualeIvato = Convert.ToDecimal(txtPrezzoIvato.Text)
        End If
    End Sub

    Private Sub txtPrezzo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrezzo.KeyPress
        ' ---------------------------------------------
        ' controllo digitazione numerica cifre e decimali
        Dim b As Short
        b = Asc(e.KeyChar)

        If b < 48 And b <> 24 And b <> 8 And b <> 44 And b <> 45 And b <> 46 And b <> 3 And b <> 22 Then
            b = 0
        Else
            If b > 57 Then
                b = 0
            End If
        End If
        ' accetta sia la , sia il . per la punteggiatura
        ' ---------------------------------------------
        If e.KeyChar = "." Then
            b = 44
        End If
        If b = 44 And txtPrezzo.Text.IndexOf(",") >= 0 Then
            b = 0
        End If
        If b = 45 And txtPrezzo.Text.IndexOf("-") >= 0 Then
            b = 0
        End If

        If b = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then b = 0
        End If
        e.KeyChar = Chr(b)
        ' In net mode, any key press in this field clears txtPrz4Dec, so txtPrezzo_LostFocus then
        ' recomputes the gross price from the newly typed value.
        If opzInsPrzIvato.Checked = False Then
            txtPrz4Dec.Text = Nothing
        End If
    End Sub

    Private Sub cmbMagazzino_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbMagazzino.KeyDown
        ' Enter in the warehouse combo only moves focus on; it does not add the article.
        If e.KeyCode = 13 Then
            Dim us = CType(sender, Control)
            SelectNextControl(us, True, True, True, True)
        End If
    End Sub

    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As System.EventArgs) Handles btnAggiungiAlDoc.Click
        ' Button path: same steps as pressing Enter, but focus always goes to the description
        ' field.
        ValorizzaVariabiliPrzManuali()
        AggiungiDaPannelloInsRapido()
        txtDescrArticolo.Focus()
    End Sub

#Region "Aggiunta Articolo E associato quando viene selezionato da datagridview centrale alcuni"
    ''' <summary>
    ''' Adds an article associated with intIDArt by raising the form-level flags around
    ''' VerificaTipologiaArt. The flags are reset on both success and exception, so later ordinary
    ''' inserts never see them set. Any exception is swallowed.
    ''' </summary>
    Sub AggiungiArticoloAssociato(ByVal intIDArt As Integer, ByVal intIDMag As Integer, ByVal valQta As Single, ByVal _intIDArtAssociato As Integer)
        ' ---------------------------------------------
        ' Se una variabile è = a 1 allora è un Articolo Associato da Print_DataGridViewArticoli
        Try
            ' This check runs before the flags are set, so a failed check leaves them untouched.
            If Not VerificaInserimentoNominativo() Then Exit Sub
            IntArticoloAssociato = 1
            intIDArtAssociato = _intIDArtAssociato

            VerificaTipologiaArt(intIDArt, intIDMag, valQta)
            IntArticoloAssociato = 0
            intIDArtAssociato = 0

        Catch ex As Exception
            IntArticoloAssociato = 0
            intIDArtAssociato = 0
        End Try
        ' ---------------------------------------------
    End Sub
#End Region

#Region "Aggiunta Articolo da pannello Inserimento Rapido"
    ''' <summary>
    ''' Validates the panel, passes article, warehouse and quantity to VerificaTipologiaArt, then
    ''' resets the panel for the next entry. A missing description or article id shows an
    ''' auto-closing message and stops the insert before anything is added.
    ''' </summary>
    Sub AggiungiDaPannelloInsRapido()
        If Not VerificaInserimentoNominativo() Then Exit Sub
        insPrzManuale = True
        Dim intIDArt As Integer
        Dim valQta As Single
        Dim intIDMag As Integer

        If Len2(txtDescrArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Inserire la descrizione!", "attenzione")
            txtDescrArticolo.Focus()
            insPrzManuale = False
            Exit Sub
        Else
            If Len2(txtIDArticolo.Text) = 0 Then
                MessageBoxAutoClose.Show("Articolo non caricato correttamente, Provare a selezionarlo dall'elenco a discesa!", "attenzione")
                txtDescrArticolo.Focus()
                insPrzManuale = False
                Exit Sub
            End If
        End If

        intIDMag = cmbMagazzino.SelectedValue

        ' An empty quantity is passed as 0. A non-numeric one, or an error while inserting, shows
        ' the message and stops the insert with insPrzManuale reset.
        Try
            If Len2(txtQta.Text) = 0 Then
                valQta = 0
            Else
                valQta = Convert.ToSingle(txtQta.Text)
            End If
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
            intIDArt = intIDArticolo

            VerificaTipologiaArt(intIDArt, intIDMag, valQta)
        Catch ex As Exception
            insPrzManuale = False
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        txtCodArticolo.Text = Nothing
        ' bitAvviaFiltro stays False while the code and description boxes are emptied, and is set
        ' back to True once the reset is done.
        bitAvviaFiltro = False
        txtDescrArticolo.Text = Nothing
        txtIDArticolo.Text = Nothing
        ' Defaults after the reset: net and gross price 0 with SQL_intNumDecPrz decimals, and
        ' quantity 1.
        txtPrz4Dec.Text = 0
        txtPrezzo.Text = FormatNumber(0, SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtPrezzoIvato.Text = FormatNumber(0, SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtQta.Text = "1"
        txtDescrArticolo.Focus()

        insPrzManuale = False
        bitAvviaFiltro = True
        'ricarico il predefinito
        Dim ArtMagPred As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
        If ArtMagPred <> 0 Then
            cmbMagazzino.SelectedValue = ArtMagPred

        Else
            cmbMagazzino.SelectedValue = 1
        End If
    End Sub
#End Region

#End Region

#End Region

#Region "GESTIONE INFO CLIENTE"
    ''' <summary>
    ''' Fills the first delivery address from the municipality chosen in Elenco_ComuniRegistrati,
    ''' which reports its choice through intElementoSel. The country is always set to the
    ''' description stored for ISO code IT. Any error is shown, leaving whatever was filled so far.
    ''' </summary>
    Private Sub btnComuneD1_Click(sender As Object, e As System.EventArgs) Handles btnComuneD1.Click
        Try
            ' intElementoSel is reset first so a dialog closed without a choice reads as 0; in
            ' that case the previously typed town is restored and nothing else changes.
            intElementoSel = 0

            Dim txtComuneAnt As String = Trim(txtCittà_D.Text)

            Elenco_ComuniRegistrati.ShowDialog()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                txtCittà_D.Text = txtComuneAnt
                Exit Sub
            End If

            Dim dsComune As DataSet = DSFiltraDatiComune("", intElementoSel)

            ' If several rows come back, each overwrites the previous one, so the last row's town,
            ' postcode and province remain.
            For i = 0 To dsComune.Tables(0).Rows.Count - 1

                txtCittà_D.Text = dsComune.Tables(0).Rows(i).Item("Comune")
                txtCap_D.Text = dsComune.Tables(0).Rows(i).Item("CAP")
                txtProvincia_D.Text = dsComune.Tables(0).Rows(i).Item("Sigla") 'provincia

            Next

            Dim stringaNazione As String = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = 'IT'"))
            cmbNazione_D.Text = stringaNazione

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' ------------------------------------------

    End Sub

    ''' <summary>
    ''' Same steps as btnComuneD1_Click, applied to the second delivery address fields.
    ''' </summary>
    Private Sub btnComuneD2_Click(sender As Object, e As EventArgs) Handles btnComuneD2.Click
        Try
            intElementoSel = 0
            Dim txtComuneAnt As String = Trim(txtCittà_D2.Text)

            Elenco_ComuniRegistrati.ShowDialog()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                txtCittà_D2.Text = txtComuneAnt
                Exit Sub
            End If

            Dim dsComune As DataSet = DSFiltraDatiComune("", intElementoSel)
            For i = 0 To dsComune.Tables(0).Rows.Count - 1

                txtCittà_D2.Text = dsComune.Tables(0).Rows(i).Item("Comune")
                txtCap_D2.Text = dsComune.Tables(0).Rows(i).Item("CAP")
                txtProvincia_D2.Text = dsComune.Tables(0).Rows(i).Item("Sigla") 'provincia

            Next

            Dim stringaNazione As String = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = 'IT'"))
            cmbNazione_D2.Text = stringaNazione
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

#End Region

    ''' <summary>
    ''' Thin public entry point that passes the id straight to SQLVIsualizzaDocumento, so other
    ''' forms can open a document in this editor.
    ''' </summary>
    Public Sub VIsualizzaDocumento(intIDDocumento As Integer)
        SQLVIsualizzaDocumento(intIDDocumento)
    End Sub


End Class
