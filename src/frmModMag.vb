Imports System.Data.SqlClient

Public Class frmModMag

    ''' <summary>
    ''' ID of the MovimentazioneArticoli row this dialog edits. The caller must set it before the
    ''' form loads, because Load reads the row by it and btnUpdate_Click writes back to it.
    ''' </summary>
    Public intIDMovArticoli As Integer
    ''' <summary>
    ''' Name of the owner form, captured at load. btnUpdate_Click compares it with "Form_Articoli"
    ''' to decide whether to push the new values back into that form's grid.
    ''' </summary>
    Dim FormChiamante As String

    ''' <summary>
    ''' Me.Owner is dereferenced at once, so the form must be shown with an owner. The combos are
    ''' bound before the row is read so that the SelectedValue assignments below can find matching
    ''' items. The loop fills the controls from each returned row, so with several rows the last one
    ''' wins; with none the controls keep their designer defaults.
    ''' </summary>
    Private Sub frmMofMag_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        FormChiamante = Me.Owner.Name.ToString

        ' Nothing is passed as the tipologia, so DS_Tab_TipoConto receives no tipologia filter and
        ' the same value is kept for the lookup button.
        PopolaComboBox(Nothing)

        Dim dsMovimenti As New DataSet
        dsMovimenti = cl._DataSet("SELECT * FROM MovimentazioneArticoli WHERE IDMovArticoli = '" & intIDMovArticoli & "'", "MovimentazioneArticoli")
        Dim row As Integer
        For row = 0 To dsMovimenti.Tables(0).Rows.Count - 1 Step +1
            ' Stays 0 when TipoMovimento is neither "SCARICO" nor "CARICO", so the quantity box
            ' then shows zero.
            Dim fMov As Single

            dteDataOperazione.Value = dsMovimenti.Tables(0).Rows(row).Item("DataOperazione")

            If dsMovimenti.Tables(0).Rows(row).Item("CodiceArticolo") Is System.DBNull.Value Then
                txtCodArt.Text = Nothing
            Else
                txtCodArt.Text = Trim(dsMovimenti.Tables(0).Rows(row).Item("CodiceArticolo"))
            End If

            txtDescrizione.Text = Trim(dsMovimenti.Tables(0).Rows(row).Item("Descrizione")).ToString


            cmbMagazzino.SelectedValue = dsMovimenti.Tables(0).Rows(row).Item("IDMagazzino")

            ' When there is no account type, the field becomes 0 (Nothing for an Integer), and the
            ' combo and the tipologia box are cleared rather than left showing a stale value.
            If dsMovimenti.Tables(0).Rows(row).Item("IDTipoConto") Is System.DBNull.Value Then
                intIDTipoCOnto = Nothing
                cmbTipoConto.SelectedValue = 0
                txtTipologia.Text = Nothing
            Else
                intIDTipoCOnto = dsMovimenti.Tables(0).Rows(row).Item("IDTipoConto")
                cmbTipoConto.SelectedValue = intIDTipoCOnto
                txtTipologia.Text = SQL_RicavaTipologiaConto(intIDTipoCOnto)
            End If
            Dim intIVA As Integer = dsMovimenti.Tables(0).Rows(row).Item("IDAliqIva")
            cmbCodiceIVA.SelectedValue = intIVA

            ' Kept in a field because btnUpdate_Click uses it to choose which quantity column to
            ' fill.
            strTipoMovimento = dsMovimenti.Tables(0).Rows(row).Item("TipoMovimento")

            If strTipoMovimento = "SCARICO" Then
                fMov = dsMovimenti.Tables(0).Rows(row).Item("Scaricato")
            ElseIf strTipoMovimento = "CARICO" Then
                fMov = dsMovimenti.Tables(0).Rows(row).Item("Caricato")
            End If

            txtQtà.Text = FormatNumber(fMov, SQL_intNumDecQta)

            Dim decPrezzoUnitario As Decimal

            decPrezzoUnitario = dsMovimenti.Tables(0).Rows(row).Item("PrezzoUnitario")
            ' The hidden box keeps the unit price at 4 decimals, while txtImporto shows it rounded
            ' to SQL_intNumDecPrz. For example, 10.12345 is held as "10.1235" formatted in the
            ' current culture. btnUpdate_Click saves the price from this box, not from the visible
            ' one.
            txtPrzAcq4Dec.Text = FormatNumber(decPrezzoUnitario, 4)
            txtImporto.Text = FormatNumber(decPrezzoUnitario, SQL_intNumDecPrz)
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(decPrezzoUnitario, intIVA), SQL_intNumDecPrz)

        Next
    End Sub

    ''' <summary>
    ''' Stores the tipologia in strTipologiaCOnto so that later account-type lookups reuse the same
    ''' filter, then rebinds all three combos.
    ''' </summary>
    Sub PopolaComboBox(ByVal strTipologia As String)
        strTipologiaCOnto = strTipologia

        PopolaTipoConto(strTipologiaCOnto)
        PopolaCmbIva()
        PopolaCmbMagazzino()

    End Sub
    ''' <summary>
    ''' Rebinding replaces the list and resets the selection, which is why btnMagazzino_Click saves
    ''' the text first. It also overrides the designer's DisplayMember "Magazzino" with
    ''' "Descrizione".
    ''' </summary>
    Sub PopolaCmbMagazzino()

        Dim dsMag As DataSet
        dsMag = SQL_DSTabMagazzini(Nothing)
        cmbMagazzino.DataSource = dsMag.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub

    ''' <summary>
    ''' Binds with ValueMember "IDTipoConto", replacing the designer's "CodiceRegistro", so
    ''' SelectedValue holds the ID that Load assigns and btnUpdate_Click saves.
    ''' </summary>
    Public Sub PopolaTipoConto(ByVal strTipologiaconto As String)
        Dim dsContrario As DataSet = DS_Tab_TipoConto(Nothing, strTipologiaconto)
        cmbTipoConto.DataSource = dsContrario.Tables("Tab_TipoConto")
        cmbTipoConto.DisplayMember = "Descrizione"
        cmbTipoConto.ValueMember = "IDTipoConto"
    End Sub

    ''' <summary>
    ''' Rebinding can raise SelectedIndexChanged, which recomputes the gross amount.
    ''' </summary>
    Public Sub PopolaCmbIva()

        Dim dsIva As DataSet
        dsIva = SQL_DSTabellaCodiciIva(Nothing)
        cmbCodiceIVA.DataSource = dsIva.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"
    End Sub

    Public intIDDettagliDoc As Integer

    ''' <summary>
    ''' Row index in the owner's dgVendite grid that btnUpdate_Click overwrites after saving.
    ''' </summary>
    Public _numRIga As Integer

    ''' <summary>
    ''' Account-type ID, set from the row at load and from the combo at save.
    ''' </summary>
    Dim intIDTipoCOnto As Integer

    ''' <summary>
    ''' intElementoSel is a shared variable: it is reset to 0, and the lookup window may set it to
    ''' the chosen ID. The current text is remembered, then the list is rebound so new entries
    ''' appear. If nothing was chosen (0; Nothing compares equal to 0 for an Integer) the old text
    ''' is restored, otherwise the chosen ID is selected. Any exception is swallowed and leaves the
    ''' combo as it was.
    ''' </summary>
    Private Sub btnMagazzino_Click(sender As Object, e As EventArgs) Handles btnMagazzino.Click
        Try
            intElementoSel = 0
            Dim strMoneyCode As String

            strMoneyCode = cmbMagazzino.Text
            visTabMagazzini()
            PopolaCmbMagazzino()
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strMoneyCode) = 0 Then
                    cmbMagazzino.Text = Nothing
                Else
                    cmbMagazzino.Text = strMoneyCode
                End If
            Else
                cmbMagazzino.SelectedValue = intElementoSel

            End If

        Catch ex As Exception

        End Try
    End Sub

    Dim strTipologiaCOnto As String
    Private Sub btnTipoConto_Click(sender As Object, e As EventArgs)
        Try
            intElementoSel = 0
            Dim strContrario As String

            visTipoConto(strTipologiaCOnto, Me)

            strContrario = cmbTipoConto.Text
            PopolaTipoConto(strTipologiaCOnto)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strContrario) = 0 Then
                    cmbTipoConto.Text = Nothing
                Else
                    cmbTipoConto.Text = strContrario
                End If
            Else
                cmbTipoConto.SelectedValue = intElementoSel
                txtTipologia.Text = SQL_RicavaTipologiaConto(intElementoSel)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same lookup, rebind and restore-or-select sequence as btnMagazzino_Click,
    ''' passing Me to the VAT-code lookup.
    ''' </summary>
    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click
        Try
            intElementoSel = 0
            Dim strDescIva As String

            strDescIva = cmbCodiceIVA.Text
            visCodiciIva(Me)
            PopolaCmbIva()
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strDescIva) = 0 Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = strDescIva
                End If
            Else
                cmbCodiceIVA.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the gross unit amount whenever the VAT code changes, including while binding and
    ''' at load. An empty selection uses ID 0. Text in txtImporto that cannot convert to Single
    ''' throws, and the exception is swallowed, leaving the gross box unchanged.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCodiceIVA.SelectedIndexChanged
        Try
            Dim intID As Integer
            If Len2(cmbCodiceIVA.Text) = 0 Then
                intID = 0
            Else
                intID = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
                Dim decAliquota As Decimal = SQL_RicavaAliqIva(intID)
            End If

            Dim importo As Single = txtImporto.Text

            txtImportoIvato.Text = FormatNumber(CalcoloIVA(importo, intID), SQL_intNumDecPrz)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Here the combo text is read after the lookup window closes. A choice also refreshes
    ''' txtTipologia from the chosen ID.
    ''' </summary>
    Private Sub btnTipoConto_Click_1(sender As Object, e As EventArgs) Handles btnTipoConto.Click
        Try
            intElementoSel = 0
            Dim strContrario As String

            visTipoConto(strTipologiaCOnto, Me)

            strContrario = cmbTipoConto.Text
            PopolaTipoConto(strTipologiaCOnto)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strContrario) = 0 Then
                    cmbTipoConto.Text = Nothing
                Else
                    cmbTipoConto.Text = strContrario
                End If
            Else
                cmbTipoConto.SelectedValue = intElementoSel
                txtTipologia.Text = SQL_RicavaTipologiaConto(intElementoSel)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtImporto_GotFocus(sender As Object, e As EventArgs) Handles txtImporto.GotFocus
        YellowColor(txtImporto)
    End Sub

    ''' <summary>
    ''' Normalises the net amount when it loses focus. Empty text, a lone "," or a lone "-" count as
    ''' 0.
    ''' </summary>
    Private Sub txtImporto_LostFocus(sender As Object, e As EventArgs) Handles txtImporto.LostFocus
        WhiteColor(txtImporto)

        PuntoComeVirgolaDecimale(txtImporto)
        Dim decImporto As Decimal

        If Len2(txtImporto.Text) = 0 Then
            decImporto = Nothing
        ElseIf txtImporto.Text = "," Or txtImporto.Text = "-" Then
            decImporto = Nothing
        Else
            decImporto = txtImporto.Text
        End If

        Dim intIVA As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)

        ' txtImporto_KeyPress empties the hidden 4-decimal price whenever the user types. If it is
        ' empty, the gross is computed from the typed net; if not, focus passed through without
        ' edits and the more precise stored price is used.
        If Len2(txtPrzAcq4Dec.Text) = 0 Then
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(decImporto, intIVA), SQL_intNumDecPrz)
        Else
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(txtPrzAcq4Dec.Text, intIVA), SQL_intNumDecPrz)
        End If

        txtImporto.Text = FormatNumber(decImporto, SQL_intNumDecPrz)


        ' When the net amount was retyped, the hidden price takes it at 4 decimals; otherwise the
        ' stored price is kept. That is the value btnUpdate_Click will save.
        If Len2(txtPrzAcq4Dec.Text) = 0 Then txtPrzAcq4Dec.Text = FormatNumber(decImporto, 4)
    End Sub

    ''' <summary>
    ''' Digits, backspace (8), character 24, "." and "," keep their value; every other key becomes
    ''' Chr(0). "." is turned into "," so either key gives the comma separator. A comma is blocked
    ''' as the first character, and also when one already appears past index 0. For example, typing
    ''' 1 2 . 5 yields "12,5". "-" is blocked, so negative values cannot be typed.
    ''' </summary>
    Private Sub txtImporto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporto.KeyPress
        Dim intkeyC As Int16 = Asc(e.KeyChar)
        If (intkeyC < 48 And intkeyC <> 24 And intkeyC <> 8 And e.KeyChar <> "." And e.KeyChar <> ",") Then
            intkeyC = Nothing
        ElseIf intkeyC > 57 Then
            intkeyC = Nothing
        End If
        If e.KeyChar = "." Then
            intkeyC = 44
        End If
        If txtImporto.TextLength = 0 And (intkeyC = 44) Then
            intkeyC = CShort(0)
        End If
        If intkeyC = 44 And txtImporto.Text.IndexOf(",") > 0 Then
            intkeyC = CShort(0)
        End If
        e.KeyChar = Chr(intkeyC)
        ' Clearing the hidden price tells txtImporto_LostFocus that the user retyped the net
        ' amount.
        txtPrzAcq4Dec.Text = Nothing
    End Sub

    Private Sub txtImportoIvato_GotFocus(sender As Object, e As EventArgs) Handles txtImportoIvato.GotFocus
        YellowColor(txtImportoIvato)
    End Sub

    ''' <summary>
    ''' Applies the same character filter as txtImporto_KeyPress. It leaves the hidden price
    ''' untouched.
    ''' </summary>
    Private Sub txtImportoIvato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImportoIvato.KeyPress
        Dim intkeyC As Int16 = Asc(e.KeyChar)
        If (intkeyC < 48 And intkeyC <> 24 And intkeyC <> 8 And e.KeyChar <> "." And e.KeyChar <> ",") Then
            intkeyC = Nothing
        ElseIf intkeyC > 57 Then
            intkeyC = Nothing
        End If
        If e.KeyChar = "." Then
            intkeyC = 44
        End If
        If txtImportoIvato.TextLength = 0 And (intkeyC = 44) Then
            intkeyC = CShort(0)
        End If
        If intkeyC = 44 And txtImportoIvato.Text.IndexOf(",") > 0 Then
            intkeyC = CShort(0)
        End If
        e.KeyChar = Chr(intkeyC)
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the quantity column matching the movement type is filled; the other is saved as 0. The
    ''' totals are unit price times quantity. Example for "CARICO": price 2.5000 and quantity 4 give
    ''' ImportoTotale 10, and ImportoTotIvato is CalcoloIVA(10, IVA ID). If the type is neither
    ''' value, both quantities and both totals stay 0. Text converts using the current culture.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Dim intIDMag As Integer = cmbMagazzino.SelectedValue
        Dim strMagazzino As String = cmbMagazzino.Text
        Dim intIDAliqIva As Integer = cmbCodiceIVA.SelectedValue
        Dim strCodIva As String = cmbCodiceIVA.Text
        Dim decAliquotaIva As Decimal = SQL_RicavaAliqIva(intIDAliqIva)

        intIDTipoCOnto = cmbTipoConto.SelectedValue
        Dim strTipologiaConto As String = txtTipologia.Text
        Dim decPrezzoUnitario As Decimal
        ' An empty hidden price saves 0.
        If Len2(txtPrzAcq4Dec.Text) = 0 Then
            decPrezzoUnitario = Nothing
        Else
            decPrezzoUnitario = Convert.ToDecimal(txtPrzAcq4Dec.Text)
        End If

        Dim decQtaCaricato As Decimal
        Dim decQtaScaricato As Decimal

        Dim decImportoTotale As Decimal
        Dim decImportoIvato As Decimal

        If strTipoMovimento = "CARICO" Then
            If Len2(txtQtà.Text) = 0 Then
                decQtaCaricato = Nothing
            Else
                decQtaCaricato = txtQtà.Text
            End If

            decQtaScaricato = Nothing
            decImportoTotale = decPrezzoUnitario * decQtaCaricato
            decImportoIvato = CalcoloIVA(decImportoTotale, intIDAliqIva)
        ElseIf strTipoMovimento = "SCARICO" Then
            If Len2(txtQtà.Text) = 0 Then
                decQtaScaricato = Nothing
            Else
                decQtaScaricato = txtQtà.Text
            End If

            decQtaCaricato = Nothing
            decImportoTotale = decPrezzoUnitario * decQtaScaricato
            decImportoIvato = CalcoloIVA(decImportoTotale, intIDAliqIva)
        End If

        Dim Query As String
        ' Every value goes in as a parameter, and the WHERE clause limits the update to this
        ' movement.
        Query = "UPDATE MovimentazioneArticoli SET " &
            "[IDMagazzino] = @IDMagazzino " &
            ",[Magazzino] = @Magazzino " &
            ",[IDTipoConto] = @IDTipoConto " &
            ",[TipologiaConto] = @TipologiaConto " &
            ",[Caricato] = @Caricato " &
            ",[Scaricato] = @Scaricato " &
            ",[IDAliqIva] = @IDAliqIva " &
            ",[AliqIva] = @AliqIva " &
            ",[PrezzoUnitario] = @PrezzoUnitario " &
            ",[PrzUnitarioIvato] = @PrzUnitarioIvato " &
            ",[ImportoTotale] = @ImportoTotale " &
            ",[ImportoTotIvato] = @ImportoTotIvato " &
 " WHERE IDMovArticoli = @IDMovArticoli"


        ' A database error is shown in a message box and the dialog stays open, skipping the grid
        ' update and the confirmation below.
        Using conn As New SqlConnection(GetConnectionString)
            Dim command As New SqlCommand(Query, conn)

            command.Parameters.AddWithValue("@IDMagazzino", intIDMag)
            command.Parameters.AddWithValue("@Magazzino", Trim(strMagazzino))
            command.Parameters.AddWithValue("@IDTipoConto", intIDTipoCOnto)
            command.Parameters.AddWithValue("@TipologiaConto", strTipologiaConto)
            command.Parameters.AddWithValue("@Caricato", decQtaCaricato)
            command.Parameters.AddWithValue("@Scaricato", decQtaScaricato)
            command.Parameters.AddWithValue("@IDAliqIva", intIDAliqIva)
            command.Parameters.AddWithValue("@AliqIva", decAliquotaIva)
            command.Parameters.AddWithValue("@PrezzoUnitario", decPrezzoUnitario)
            command.Parameters.AddWithValue("@PrzUnitarioIvato", CalcoloIVA(decPrezzoUnitario, intIDAliqIva))
            command.Parameters.AddWithValue("@ImportoTotale", decImportoTotale)
            command.Parameters.AddWithValue("@ImportoTotIvato", decImportoIvato)
            command.Parameters.AddWithValue("@IDMovArticoli", intIDMovArticoli)


            Try
                conn.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                conn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End Using


        ' The owner is cast to Form_Articoli only when its name matches. Just six cells of row
        ' _numRIga are refreshed; totals and the account type are not written to the grid.
        If FormChiamante = "Form_Articoli" Then
            Dim x As Form_Articoli = Me.Owner
            x.dgVendite.Item("IDMagazzino_VenditeEAcquisti", _numRIga).Value = intIDMag
            x.dgVendite.Item("Scaricato_VenditeEAcquisti", _numRIga).Value = decQtaScaricato
            x.dgVendite.Item("Caricato_VenditeEAcquisti", _numRIga).Value = decQtaCaricato
            x.dgVendite.Item("PrezzoUnitario_VenditeEAcquisti", _numRIga).Value = decPrezzoUnitario
            x.dgVendite.Item("AliqIva_VenditeEAcquisti", _numRIga).Value = decAliquotaIva
            x.dgVendite.Item("IDAliqIva_VenditeEAcquisti", _numRIga).Value = intIDAliqIva
        End If

        MessageBox.Show("Modifica effettuata!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Applies the same filter as txtImporto_KeyPress to the quantity box.
    ''' </summary>
    Private Sub txtQtà_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtà.KeyPress
        Dim intkeyC As Int16 = Asc(e.KeyChar)
        If (intkeyC < 48 And intkeyC <> 24 And intkeyC <> 8 And e.KeyChar <> "." And e.KeyChar <> ",") Then
            intkeyC = Nothing
        ElseIf intkeyC > 57 Then
            intkeyC = Nothing
        End If
        If e.KeyChar = "." Then
            intkeyC = 44
        End If
        If txtQtà.TextLength = 0 And (intkeyC = 44) Then
            intkeyC = CShort(0)
        End If
        If intkeyC = 44 And txtQtà.Text.IndexOf(",") > 0 Then
            intkeyC = CShort(0)
        End If
        e.KeyChar = Chr(intkeyC)
    End Sub

    Private Sub txtQtà_GotFocus(sender As Object, e As EventArgs) Handles txtQtà.GotFocus
        YellowColor(txtQtà)
    End Sub

    ''' <summary>
    ''' Empty text becomes 0. Convert.ToDecimal follows the current culture, so the comma inserted
    ''' by the key filter parses as the decimal separator under a culture that uses it. The value is
    ''' then redisplayed with SQL_intNumDecQta decimals.
    ''' </summary>
    Private Sub txtQtà_LostFocus(sender As Object, e As EventArgs) Handles txtQtà.LostFocus
        WhiteColor(txtQtà)

        Dim decQta As Decimal

        If Len2(txtQtà.Text) = 0 Then
            decQta = Nothing
        Else
            decQta = Convert.ToDecimal(txtQtà.Text)
        End If

        txtQtà.Text = FormatNumber(decQta, SQL_intNumDecQta)
    End Sub

    Dim strTipoMovimento As String

    ''' <summary>
    ''' ID of the source document that btnVisDoc opens; the caller sets it.
    ''' </summary>
    Public ValintIDDocumento As Integer
    ''' <summary>
    ''' Type code that chooses which opener is called. Codes without their own case open as a sales
    ''' document.
    ''' </summary>
    Public ValintIDTipoDocumento As Integer

    ''' <summary>
    ''' Shows the wait cursor and the Attendere window, then calls the opener for the type. Both the
    ''' normal path and the exception path restore the cursor and close Attendere, so neither stays
    ''' up after an error.
    ''' </summary>
    Private Sub btnModifica_Click(sender As Object, e As EventArgs) Handles btnVisDoc.Click
        Try
            Cursor = Cursors.WaitCursor
            Attendere.Show()
            Dim va As Integer = ValintIDTipoDocumento


            Select Case va
                Case 12 '*** FAR
                    ApriDocumentoDiVendita(Me, ValintIDDocumento, ValintIDTipoDocumento, Nothing)

                Case 2
                    ' Type 2 first looks up the invoice type and passes it to
                    ' ApriDocumentoDiVendita; the other sales cases pass Nothing.
                    Dim strTipoFatt As String = SQL_RicavaTipoFatt(ValintIDDocumento)
                    ApriDocumentoDiVendita(Me, ValintIDDocumento, ValintIDTipoDocumento, strTipoFatt)

                Case 8
                    ApriVenditaBanco(Me, ValintIDDocumento)
                Case 10
                    ApriRegFattCarico(Me, ValintIDDocumento, ValintIDTipoDocumento)
                Case 15
                    ApriMovCaricoNonFiscale(Me, ValintIDDocumento, ValintIDTipoDocumento)

                Case 11
                    ApriDDTDaFornitore(Me, ValintIDDocumento)
                    '*** APERTURA FATTURA DA FORNITORE ***
                Case 3
                    ApriFatturaFornitore(Me, ValintIDDocumento)

                Case 13
                    ApriRegNotaAccFornitore(Me, ValintIDDocumento)

                Case 16 '*** RESO CLIENTE
                    ApriResoDaCliente(Me, ValintIDDocumento, ValintIDTipoDocumento)

                Case 20 '*** TRASFERIMENTO
                    ApriDocSpostamentoMagazzino(Me, ValintIDDocumento, False)

                Case 21
                    ApriDocScarico_NonFiscale(Me, ValintIDDocumento, ValintIDTipoDocumento)

                Case Else
                    ApriDocumentoDiVendita(Me, ValintIDDocumento, ValintIDTipoDocumento, Nothing)

            End Select

            Cursor = Cursors.Default
            Attendere.Close()

        Catch ex As Exception
            Cursor = Cursors.Default
            Attendere.Close()
        End Try
    End Sub

End Class
