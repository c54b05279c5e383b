Imports System.Text
Imports System.Data.SqlClient
Partial Public Class InsArticoliManuale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lookup pattern shared by the unit, VAT, category and brand buttons: reset intElementoSel to
    ''' 0, open the dialog, and reload the combo so its list matches the table after the dialog
    ''' closes. Then select the returned ID or, if none came back, restore the previous text;
    ''' rebinding DataSource replaces the selection, hence the saved text.
    ''' </summary>
    Private Sub btnViewUM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewUM.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Call AperturaForm.visUM()

            ' Here the text is read after the dialog closes, whereas the VAT button reads it
            ' before opening its dialog.
            Dim cmbValue As String = cmbUM.Text
            Call PopolacmbUM()

            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then
                If Len2(cmbValue) = 0 Then
                    cmbUM.Text = Nothing
                Else
                    cmbUM.Text = cmbValue
                End If
            Else
                cmbUM.SelectedValue = VariabiliGlobali.intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reformats both sale prices to SQL_intNumDecPrz decimals through a Single. Both boxes must
    ''' hold numeric text; with 2 decimals and a comma-decimal culture, "12,5" becomes "12,50".
    ''' </summary>
    Sub FormattaCampi()
        Dim valore As Single
        valore = txtPrezzoVendita.Text
        txtPrezzoVendita.Text = FormatNumber(valore, SQL_intNumDecPrz)
        valore = txtPrzVenditaIVATO.Text
        txtPrzVenditaIVATO.Text = FormatNumber(valore, SQL_intNumDecPrz)
    End Sub
    ''' <summary>
    ''' Loads every unit of measure, shown by UM and valued by IDUnitaMisura, and Fill opens and
    ''' closes the connection itself. It uses _connectStringBelbeRel, whereas the category and
    ''' subcategory loaders use DB_connessione.GetConnectionString.
    ''' </summary>
    Sub PopolacmbUM()
        Dim cn As SqlConnection
        cn = New SqlConnection(_connectStringBelbeRel())
        Dim cmd As SqlCommand
        cmd = New SqlCommand("SELECT * FROM TabellaUnitaMIsura " & _
                             "Order by Descrizione", cn)
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(cmd)
        Dim ds As DataSet
        ds = New DataSet
        da.Fill(ds, "TabellaUnitaMIsura")
        cmbUM.DataSource = ds.Tables("TabellaUnitaMIsura")
        cmbUM.DisplayMember = "UM"
        cmbUM.ValueMember = "IDUnitaMisura"
    End Sub

    ''' <summary>
    ''' Loads all categories, shown by categoria and valued by IDcategorie. Callers that must keep a
    ''' selection save the text first, because rebinding replaces it.
    ''' </summary>
    Sub PopolaCategorie()
        ''popola il combo con le categorie
        Dim cn As SqlConnection
        cn = New SqlConnection(DB_connessione.GetConnectionString)
        Dim cmd As SqlCommand
        cmd = New SqlCommand("SELECT * FROM CATEGORIE Order by categoria", cn)
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter(cmd)
        Dim ds As DataSet
        ds = New DataSet
        da.Fill(ds, "CATEGORIE")
        cmbCategoria.DataSource = ds.Tables("CATEGORIE")
        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"
    End Sub


    ''' <summary>
    ''' Same lookup pattern as the unit button, but the current text is captured before the dialog
    ''' opens, and the dialog receives this form.
    ''' </summary>
    Private Sub btnDescIVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDescIVA.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Dim cmbValue As String = cmbCodiceIVA.Text
            Call AperturaForm.visCodiciIva(Me)

            Call PopolaCmbIva()
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then
                If Len2(cmbValue) = 0 Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = cmbValue
                End If
            Else
                cmbCodiceIVA.SelectedValue = VariabiliGlobali.intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Category lookup; setting the selected category changes the combo text, which raises
    ''' TextChanged and reloads the subcategory list.
    ''' </summary>
    Private Sub btnViewCat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewCat.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Call AperturaForm.visCategoria()
            Dim cmbcat As String = cmbCategoria.Text
            Call PopolaCategorie()

            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then
                If Len2(cmbcat) = 0 Then
                    cmbCategoria.Text = Nothing
                Else

                    cmbCategoria.Text = cmbcat
                End If

            Else
                cmbCategoria.SelectedValue = VariabiliGlobali.intElementoSel
            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Focused fields turn yellow and go back to white on leaving, the same convention used by the
    ''' price and account boxes.
    ''' </summary>
    Private Sub cmbCategoria_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCategoria.GotFocus
        VariabiliGlobali.YellowColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCategoria.LostFocus
        VariabiliGlobali.WhiteColor(cmbCategoria)
    End Sub

    Private Sub opzNota_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzNota.Click
        VerificaInserimentoNota()
    End Sub

    ''' <summary>
    ''' When checked, clears the account, VAT, unit, sale price, discount and quantity fields, so
    ''' the line carries little more than its description; the 4-decimal sale price is set to 0
    ''' rather than left blank. When unchecked, reruns Visualizza with the saved context to restore
    ''' defaults, then calls puliscicampi.
    ''' </summary>
    Sub VerificaInserimentoNota()

        If opzNota.Checked = True Then
            'annota NON nei movimenti contabili
            txtCodConto.Text = Nothing
            txtDescrizioneConto.Text = Nothing
            txtIDConto.Text = Nothing
            cmbCodiceIVA.Text = Nothing
            cmbUM.Text = Nothing
            txtPrezzoVendita.Text = Nothing
            txtPrzVenditaIVATO.Text = Nothing
            txtPrzVen4Dec.Text = FormatNumber(0, 4)
            txtScontoAcq1.Text = Nothing
            txtScontoAcq2.Text = Nothing
            txtScontoAcq3.Text = Nothing
            txtQtà.Text = Nothing

        Else

            Visualizza(intIDDocAttivo, intIDTipoDocAttivo, intIDCliente, intAnnoDocumento)
            puliscicampi()

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for the net purchase price. Digits, Backspace, comma, period, minus and the
    ''' control codes 3, 22 and 24 (Ctrl+C, Ctrl+V, Ctrl+X) pass the first test, and any rejected
    ''' key is replaced by Chr(0).
    ''' </summary>
    Private Sub txtPrzAcqIvaEscl_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrzAcqIvaEscl.KeyPress

        Dim InputAsciiValue As Short
        InputAsciiValue = Asc(e.KeyChar)
        If InputAsciiValue < Keys.D0 And Not InputAsciiValue = 24 And Not InputAsciiValue = Keys.Back And Not InputAsciiValue = 44 And Not InputAsciiValue = 46 And Not InputAsciiValue = 45 And Not InputAsciiValue = 3 And Not InputAsciiValue = 22 Then
            InputAsciiValue = 0
        ElseIf InputAsciiValue > Keys.D9 Then
            InputAsciiValue = 0
        End If

        ' A period becomes a comma so either key enters the decimal separator; typing "12.5" gives
        ' "12,5".
        If e.KeyChar = "." Then InputAsciiValue = 44

        ' Only one comma is accepted, so a second separator, typed as comma or period, is
        ' rejected.
        If InputAsciiValue = 44 And txtPrzAcqIvaEscl.Text.IndexOf(",") >= 0 Then
            InputAsciiValue = 0
        End If

        If InputAsciiValue = 45 And txtPrzAcqIvaEscl.Text.IndexOf("-") >= 0 Then
            InputAsciiValue = 0
        End If

        ' Minus is accepted only while the box has no minus and at most one character: after "7"
        ' it is kept, after "75" it is rejected.
        If InputAsciiValue = 45 And txtPrzAcqIvaEscl.TextLength > 1 Then
            InputAsciiValue = 0
        End If

        ' Ctrl+V passes only when the clipboard text satisfies IsNumeric.
        If InputAsciiValue = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                InputAsciiValue = 0
            End If
        End If

        e.KeyChar = Chr(InputAsciiValue)
        ' Clearing the 4-decimal price on every key marks the net price as retyped, so LostFocus
        ' computes the VAT-included price from this box rather than from the stored 4-decimal
        ' value.
        txtPrzAcq4Dec.Text = Nothing

    End Sub

    Private Sub txtPrzAcqIvaEscl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrzAcqIvaEscl.GotFocus
        VariabiliGlobali.YellowColor(txtPrzAcqIvaEscl)
    End Sub

    ''' <summary>
    ''' Leaving the net price box recomputes the VAT-included and 4-decimal prices. The VAT code
    ''' comes from cmbCodiceIVA, and Convert.ToInt32 turns a missing selection (Nothing) into 0.
    ''' </summary>
    Private Sub txtPrzAcqIvaEscl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrzAcqIvaEscl.LostFocus
        Dim PrzSenzaIVA As Decimal
        Dim PrzIvaIncluso As Decimal
        Dim intIDIva As Integer

        'bianca
        WhiteColor(txtPrzAcqIvaEscl)

        PuntoComeVirgolaDecimale(txtPrzAcqIvaEscl)

        ' Empty text, a lone comma or a lone minus counts as 0. Any other text is converted
        ' implicitly, so it must parse as a Decimal in the current culture.
        If Len2(txtPrzAcqIvaEscl.Text) = 0 Then
            PrzSenzaIVA = 0
        ElseIf txtPrzAcqIvaEscl.Text = "," Or txtPrzAcqIvaEscl.Text = "-" Then
            PrzSenzaIVA = 0
        Else
            PrzSenzaIVA = txtPrzAcqIvaEscl.Text
        End If

        intIDIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)

        ' An empty txtPrzAcq4Dec, or one that does not round to the typed net price, means the user
        ' typed here, so the gross price comes from the typed net price. Otherwise the 4-decimal
        ' value is used, so passing through without editing reuses it instead of the rounded display.
        If Len2(txtPrzAcq4Dec.Text) = 0 OrElse Math.Round(CDec(txtPrzAcq4Dec.Text), SQL_intNumDecPrz, MidpointRounding.AwayFromZero) <> PrzSenzaIVA Then

            'prezzo iva inclusa
            PrzIvaIncluso = CalcoloIVA(PrzSenzaIVA, intIDIva)
            txtPrzAcqIvaIncl.Text = FormatNumber(PrzIvaIncluso, SQL_intNumDecPrz)
        Else

            'prezzo iva inclusa
            PrzIvaIncluso = CalcoloIVA(txtPrzAcq4Dec.Text, intIDIva)
            txtPrzAcqIvaIncl.Text = FormatNumber(PrzIvaIncluso, SQL_intNumDecPrz)

        End If

        ' The net price is reformatted to SQL_intNumDecPrz decimals. The 4-decimal net price is
        ' then rederived by scorporoIVA from the gross text just written, so all three boxes rest
        ' on the same gross figure.
        txtPrzAcqIvaEscl.Text = FormatNumber(PrzSenzaIVA, SQL_intNumDecPrz)

        'prezzo a 4 decimali senza iva

        txtPrzAcq4Dec.Text = FormatNumber(scorporoIVA(txtPrzAcqIvaIncl.Text, intIDIva), 4)


    End Sub

    ''' <summary>
    ''' Same keystroke filter as the net price box, but it leaves txtPrzAcq4Dec alone, because
    ''' leaving this box always rebuilds the 4-decimal value from the gross price.
    ''' </summary>
    Private Sub txtPrzAcqIvaIncl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrzAcqIvaIncl.KeyPress
        Dim InputAsciiValue As Short
        InputAsciiValue = Asc(e.KeyChar)
        If InputAsciiValue < Keys.D0 And Not InputAsciiValue = 24 And Not InputAsciiValue = Keys.Back And Not InputAsciiValue = 44 And Not InputAsciiValue = 46 And Not InputAsciiValue = 45 And Not InputAsciiValue = 3 And Not InputAsciiValue = 22 Then
            InputAsciiValue = 0
        ElseIf InputAsciiValue > Keys.D9 Then
            InputAsciiValue = 0
        End If

        If e.KeyChar = "." Then InputAsciiValue = 44

        If InputAsciiValue = 44 And txtPrzAcqIvaIncl.Text.IndexOf(",") >= 0 Then
            InputAsciiValue = 0
        End If

        If InputAsciiValue = 45 And txtPrzAcqIvaIncl.Text.IndexOf("-") >= 0 Then
            InputAsciiValue = 0
        End If

        If InputAsciiValue = 45 And txtPrzAcqIvaIncl.TextLength > 1 Then
            InputAsciiValue = 0
        End If


        If InputAsciiValue = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                InputAsciiValue = 0
            End If
        End If

        e.KeyChar = Chr(InputAsciiValue)

    End Sub

    Private Sub txtPrzAcqIvaIncl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrzAcqIvaIncl.GotFocus
        VariabiliGlobali.YellowColor(txtPrzAcqIvaIncl)
    End Sub

    ''' <summary>
    ''' Leaving the VAT-included box makes it the source. It is reformatted, and scorporoIVA derives
    ''' from it both the displayed net price at SQL_intNumDecPrz decimals and txtPrzAcq4Dec at four
    ''' decimals.
    ''' </summary>
    Private Sub txtPrzAcqIvaIncl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrzAcqIvaIncl.LostFocus

        Dim PrzIvaIncluso As Decimal
        Dim PrzSenzaIVA As Decimal
        Dim intIDIva As Integer
        'bianca
        WhiteColor(txtPrzAcqIvaIncl)

        PuntoComeVirgolaDecimale(txtPrzAcqIvaIncl)

        ' Same handling of empty text, a lone comma or a lone minus as in the net price box.
        If Len2(txtPrzAcqIvaIncl.Text) = 0 Then
            PrzIvaIncluso = 0
        ElseIf txtPrzAcqIvaIncl.Text = "," Or txtPrzAcqIvaIncl.Text = "-" Then
            PrzIvaIncluso = 0
        Else
            PrzIvaIncluso = txtPrzAcqIvaIncl.Text
        End If

        intIDIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)

        txtPrzAcqIvaIncl.Text = FormatNumber(PrzIvaIncluso, SQL_intNumDecPrz)

        'prezzo senza iva
        PrzSenzaIVA = scorporoIVA(PrzIvaIncluso, intIDIva)
        txtPrzAcqIvaEscl.Text = FormatNumber(PrzSenzaIVA, SQL_intNumDecPrz)

        'prezzo a 4 decimali

        txtPrzAcq4Dec.Text = FormatNumber(scorporoIVA(PrzIvaIncluso, intIDIva), 4)

    End Sub
    ''' <summary>
    ''' The purchase price boxes are editable only while this option is checked; disabling them
    ''' leaves their values as they are.
    ''' </summary>
    Private Sub chkGestisciCosti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGestisciCosti.Click

        If chkGestisciCosti.Checked = True Then
            txtPrzAcqIvaEscl.Enabled = True
            txtPrzAcqIvaIncl.Enabled = True
        Else
            txtPrzAcqIvaEscl.Enabled = False
            txtPrzAcqIvaIncl.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Focus takes effect only once the form is visible, which is why this runs on Shown.
    ''' </summary>
    Private Sub InsArticoliManuale_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtDescrizione.Focus()

    End Sub

    ''' <summary>
    ''' Subcategory lookup. Unlike the other lookups, it saves the selected ID rather than the text,
    ''' and it does not reload the list before restoring that ID.
    ''' </summary>
    Private Sub btnViewSottoCat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewSottoCat.Click

        Try
            VariabiliGlobali.intElementoSel = 0

            DlgSottocategorie.ShowDialog()

            Dim cmbValue As Integer

            If Len2(cmbSottoCat.Text) = 0 Then
                cmbValue = 0
            Else
                cmbValue = cmbSottoCat.SelectedValue

            End If

            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then
                If cmbValue = 0 Then
                    cmbSottoCat.Text = Nothing

                Else
                    cmbSottoCat.SelectedValue = cmbValue
                End If

            Else
                'trova categoria
                Dim id As Integer
                ' For a returned subcategory, its parent category is read from SOTTOCATEGORIE and
                ' selected. The subcategory list is then reloaded for that category before the ID
                ' is selected, so the chosen item exists in the bound list.
                id = cl._sqlScalar_int("SELECT IDcategorie FROM SOTTOCATEGORIE WHERE IDSottoCategoria = '" & VariabiliGlobali.intElementoSel & "'", Nothing)
                cmbCategoria.SelectedValue = id

                Call PopolaSottocategoria(id) 'sottocategoria
                cmbSottoCat.SelectedValue = VariabiliGlobali.intElementoSel
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Brand lookup following the same pattern, but with no Try block, so an exception from the
    ''' dialog or the query is not caught here.
    ''' </summary>
    Private Sub BtnMarcaArt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMarcaArt.Click
        VariabiliGlobali.intElementoSel = 0

        DlgMarche.ShowDialog() ': vis form

        Dim cmbValue As String

        cmbValue = cmbMarca.Text

        Call PopolaCmbMarcaArticolo()

        If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then
            If Len2(cmbValue) = 0 Then
                cmbMarca.Text = Nothing
            Else

                cmbMarca.Text = cmbValue
            End If

        Else
            cmbMarca.SelectedValue = VariabiliGlobali.intElementoSel

        End If

    End Sub
    ''' <summary>
    ''' Loads brands through cl._DataSet, shown by Marca and valued by IDMarca; the text is blanked
    ''' so no brand is preselected.
    ''' </summary>
    Sub PopolaCmbMarcaArticolo()
        Dim ds As DataSet
        ds = cl._DataSet("SELECT * FROM Tab_Marche " & _
                         "ORDER BY Marca", "Tab_Marche")

        cmbMarca.DataSource = ds.Tables("Tab_Marche")
        cmbMarca.DisplayMember = "Marca"
        cmbMarca.ValueMember = "IDMarca"
        cmbMarca.Text = Nothing
    End Sub

    ''' <summary>
    ''' A committed category choice reloads the subcategories; empty category text uses ID 0.
    ''' </summary>
    Private Sub cmbCat_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCategoria.SelectionChangeCommitted
        Try

            Dim intIdCat As Integer
            If Len2(cmbCategoria.Text) = 0 Then
                intIdCat = 0
            Else
                intIdCat = cmbCategoria.SelectedValue
            End If

            Call PopolaSottocategoria(intIdCat)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the subcategories of one category, ordered by SottoCategoria, and blanks the text so
    ''' nothing is preselected. Any error is swallowed, leaving the previous list bound.
    ''' </summary>
    Sub PopolaSottocategoria(ByVal intIdCateg As Integer)

        Try

            Dim sb As New StringBuilder
            sb.Append("SELECT * FROM SOTTOCATEGORIE WHERE")
            sb.Append(" IDcategorie = '" & intIdCateg & "'")
            sb.Append(" order by SottoCategoria")
            Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim da As New SqlDataAdapter(sb.ToString, cn)
            Dim ds As New DataSet

            cn.Open()

            Try
                da.Fill(ds, "SOTTOCATEGORIE")
            Finally
                cn.Close()
            End Try

            cmbSottoCat.DataSource = ds.Tables("SOTTOCATEGORIE")
            cmbSottoCat.DisplayMember = "SottoCategoria"
            cmbSottoCat.ValueMember = "IDSottoCategoria"
            cmbSottoCat.Text = Nothing

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Also fires when code changes the category, as in Visualizza or the subcategory lookup, so
    ''' the subcategory list follows every category change.
    ''' </summary>
    Private Sub cmbCat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCategoria.TextChanged
        Try
            Dim intIdCat As Integer
            If Len2(cmbCategoria.Text) = 0 Then
                intIdCat = 0
            Else
                intIdCat = cmbCategoria.SelectedValue

            End If

            Call PopolaSottocategoria(intIdCat)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form for one document: it stores the document, type, customer and year for
    ''' later reloads and zeroes all prices. It then loads the VAT, unit and category lists, picks a
    ''' default ledger account and sets a default unit.
    ''' </summary>
    Sub Visualizza(ByVal intIDDoc As Integer, ByVal intIDTipoDoc As Integer, ByVal int_IDCliente As Integer, ByVal intIDAnnoDOc As Integer)
        intIDCliente = int_IDCliente
        intAnnoDocumento = intIDAnnoDOc
        intIDTipologiaArticolo = 0

        intIDDocAttivo = intIDDoc
        intIDTipoDocAttivo = intIDTipoDoc

        'pulisce i campi
        txtPrezzoVendita.Text = FormatNumber(0, SQL_intNumDecPrz)
        txtPrzVenditaIVATO.Text = FormatNumber(0, SQL_intNumDecPrz)

        txtPrzVen4Dec.Text = FormatNumber(0, 4)
        txtPrzAcqIvaEscl.Text = FormatNumber(0, SQL_intNumDecPrz)
        txtPrzAcqIvaIncl.Text = FormatNumber(0, SQL_intNumDecPrz)

        txtPrzAcq4Dec.Text = FormatNumber(0, 4)

        'popola il comboAliquote IVA
        Call PopolaCmbIva()

        'popola il combo UM
        Call PopolacmbUM()

        'popola il combo con le categorie
        Call PopolaCategorie()


        'determina il conto in base al tipo di documento
        Select Case intIDTipoDocAttivo
            ' Document types 4, 10 and 11 take the account from cl.idAcquistoMerce; every other
            ' type takes it from cl.idVenditaMerce.
            Case 4, 10, 11
                intIDConto = cl.idAcquistoMerce()
            Case Else
                intIDConto = cl.idVenditaMerce()
        End Select
        ' An account of 0 leaves the account boxes as they were. Otherwise its code and
        ' description are read from Tab_TipoConto and the error label is hidden.
        If intIDConto <> 0 Then
            'inserisce il conto in base
            txtIDConto.Text = intIDConto
            txtCodConto.Text = cl.sqlScalar_str("SELECT CodConto FROM  Tab_TipoConto " & _
                                                "WHERE IDTipoConto = '" & intIDConto & "'")
            txtDescrizioneConto.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto " & _
                                                        "WHERE IDTipoConto = '" & intIDConto & "'")
            lblErr.Visible = False
        End If

        'popola i dati dell' iva del cliente
        Call VerificaIvaCl(intIDCliente)

        cmbCategoria.Text = Nothing

        ' The stored default unit ID is selected when the parameter evaluates as true; otherwise
        ' the unit text is set to PZ.
        If SQL_ValoreIntabParametri("IDUmPredef") Then
            cmbUM.SelectedValue = SQL_ValoreIntabParametri("IDUmPredef")

        Else
            cmbUM.Text = "PZ"
        End If
    End Sub


    ''' <summary>
    ''' Opens the account list. A returned ID goes into intIDConto, and the three account boxes are
    ''' filled the same way Visualizza fills them.
    ''' </summary>
    Private Sub btnApriElenco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApriElenco.Click

        Call AperturaForm.visTipoConto("", Me)
        If VariabiliGlobali.intElementoSel <> 0 Or VariabiliGlobali.intElementoSel <> Nothing Then
            'inserisce il conto in base
            intIDConto = VariabiliGlobali.intElementoSel
            txtIDConto.Text = intIDConto
            txtCodConto.Text = cl.sqlScalar_str("SELECT CodConto FROM  Tab_TipoConto " & _
                                                "WHERE IDTipoConto = '" & intIDConto & "'")
            txtDescrizioneConto.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto " & _
                                                        "WHERE IDTipoConto = '" & intIDConto & "'")
            lblErr.Visible = False
        End If

    End Sub

    Private Sub btnApriDlgConti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApriDlgConti.Click
        ApriDLgRicerca()
    End Sub
    ''' <summary>
    ''' Opens the account search only when VerificaFormAperto reports no form named dlgPianoConti.
    ''' intElementoSel is reset first, and strCarattere seeds the search text.
    ''' </summary>
    Sub ApriDLgRicerca(Optional ByVal strCarattere As String = Nothing)

        Dim blnAperto As Boolean

        blnAperto = VerificaFormAperto("dlgPianoConti")

        If blnAperto = False Then

            VariabiliGlobali.intElementoSel = 0
            VisualizzaFormDlgConti(strCarattere)
            'Apre form elenco

        End If


    End Sub
    ''' <summary>
    ''' Shows dlgPianoConti without blocking, owned by this form. The typed character is preloaded
    ''' with the caret after it, and the dialog is sized to the description box width by 300 high.
    ''' It is placed at the coordinates Recuperacoordinate_Oggetto returns for that box, and
    ''' Visualizza(Me) runs before Show.
    ''' </summary>
    Sub VisualizzaFormDlgConti(ByVal strCarattere As String)

        Dim f As New dlgPianoConti
        f.txtCercaXDescr.Text = strCarattere & ""
        f.txtCercaXDescr.SelectionStart = f.txtCercaXDescr.Text.Length
        Dim x As String = Recuperacoordinate_Oggetto(txtDescrizioneConto, "X")
        Dim y As String = Recuperacoordinate_Oggetto(txtDescrizioneConto, "Y")


        Dim pnlW As Integer = Me.txtDescrizioneConto.Width
        'descrizione
        f.ClientSize = New System.Drawing.Size(pnlW, 300)

        f.Owner = Me
        f.Location = New Point(x, y)

        f.Visualizza(Me)

        f.Show()

    End Sub
    Private Sub txtDescrizioneConto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizioneConto.GotFocus
        YellowColor(txtDescrizioneConto)
    End Sub

    Private Sub txtDescrizioneConto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizioneConto.LostFocus
        WhiteColor(txtDescrizioneConto)
    End Sub
    ''' <summary>
    ''' Backspace clears the whole account rather than one character, so the three account boxes are
    ''' emptied together.
    ''' </summary>
    Private Sub txtDescrizione_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescrizioneConto.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtDescrizioneConto.Text = Nothing
                txtIDConto.Text = Nothing
                txtCodConto.Text = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Any other key except space opens the account search with that character already typed;
    ''' pressing "m" opens it with "m" in its search box.
    ''' </summary>
    Private Sub txtDescrizione_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescrizioneConto.KeyPress
        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then

            ApriDLgRicerca(e.KeyChar)

        End If

    End Sub

    Private Sub txtDescrizione_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizioneConto.TextChanged

    End Sub

    ''' <summary>
    ''' When the code box is empty, it only keeps focus. On Enter, the trimmed code, with quotes
    ''' doubled, is looked up in Tab_TipoConto; an ID of 0 means no such code, which shows lblErr
    ''' and leaves the description unchanged.
    ''' </summary>
    Private Sub txtConto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodConto.KeyDown


        If Len2(txtCodConto.Text) = 0 Then txtCodConto.Focus() : Exit Sub
        lblErr.Visible = False


        If e.KeyCode = Keys.Enter Then

            'trova l'ID tipo conto
            Dim intID As Integer
            intID = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto " & _
                                      "WHERE CodConto ='" & Replace(Trim(txtCodConto.Text), "'", "''") & "'", Nothing)
            If intID = 0 Then
                lblErr.Visible = True
                Exit Sub  'codice inesistente
            Else
                txtIDConto.Text = intID

            End If

            Dim strDescrConto As String
            strDescrConto = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto " & _
                                             "WHERE CodConto ='" & Replace(Trim(txtCodConto.Text), "'", "''") & "'")

            txtDescrizioneConto.Text = Trim(strDescrConto)
        End If
    End Sub

    Private Sub txtConto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodConto.GotFocus
        YellowColor(txtCodConto)
    End Sub

    Private Sub txtConto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodConto.LostFocus
        WhiteColor(txtCodConto)

    End Sub

    ''' <summary>
    ''' Emptying the code also clears the ID and description and hides the error.
    ''' </summary>
    Private Sub txtConto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodConto.TextChanged
        If Len2(txtCodConto.Text) = 0 Then
            lblErr.Visible = False
            txtDescrizioneConto.Text = Nothing
            txtIDConto.Text = Nothing
        End If

    End Sub

    ''' <summary>
    ''' The account dialog was placed at screen coordinates taken from this form when it opened, so
    ''' moving the form closes that dialog.
    ''' </summary>
    Private Sub InsArticoliManuale_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgPianoConti") = True Then

            ChiusuraForm_PerNome("dlgPianoConti")

        End If
    End Sub
End Class
