Public Class frmAddCampi
    Public intIDRiga As Integer
    Public intIndex As Integer
    Public _TipoDettaglio As String
    Public intIDDocumento As Integer
    Dim _StatoInModificaTab As Boolean

    Dim clFatt As New ClDatiDocumento

    ''' <summary>
    ''' Runs after the caller has set intIDDocumento, intIDRiga, intIndex and _TipoDettaglio, since
    ''' every query and the tab choice below read them.
    ''' </summary>
    Private Sub frmAddCampi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Setto i tab
        TabAltriCampi.Appearance = TabAppearance.FlatButtons
        ' With flat buttons, fixed sizing and a one-pixel item height the tab headers are hidden,
        ' so the user cannot switch pages; only code changes SelectedTab.
        TabAltriCampi.ItemSize = New Size(0, 1)
        TabAltriCampi.SizeMode = TabSizeMode.Fixed

        ' Opens the entry page for the detail type with empty fields; the block below may replace
        ' it with the list page.
        _SelezionaTipo()

        ' Counts the stored details of this type for this document and line; doubled quotes keep a
        ' quote inside the type text from ending the SQL literal.
        Dim sqlConta As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM TabAltriDatiLineeFattPA WHERE TipoDettaglio ='" & Replace(_TipoDettaglio, "'", "''") & "' AND IDDocumento ='" & intIDDocumento & "' AND NRiga ='" & intIDRiga & "'", Nothing)

        ' Only when at least one detail exists does the form start on the list page; with zero it
        ' stays on the empty entry page.
        If sqlConta <> 0 Then
            AggiornaDgElenco()
        End If


        Me.Icon = IconaProgramma()

        ' Hidden text boxes mirror the caller's line number and index.
        txtIDRiga.Text = intIDRiga
        txtIndex.Text = intIndex

    End Sub



    ''' <summary>
    ''' Shared by load, Aggiungi and the edit click: shows the entry page for the current type and
    ''' clears its inputs, so an edit never shows values from a previous record. A type other than
    ''' the two literals changes nothing.
    ''' </summary>
    Private Sub _SelezionaTipo()
        Select Case _TipoDettaglio
            Case "<CodiceArticolo>"
                TabAltriCampi.SelectedTab = TabCodArticolo
                lblTipologia.Text = "Aggiungi valori in 2.2.1.3 <CodiceArticolo>"
                txtCodiceTipo.Clear() : txtCodiceValore.Clear()
            Case "<AltriDatiGestionali>"
                TabAltriCampi.SelectedTab = TabAltriDatiGestionale
                lblTipologia.Text = "Aggiungi valori in 2.2.1.16 <AltriDatiGestionali>"
                ' Setting the masked box to "" leaves only its mask literals, which the save
                ' handler reads as no date.
                txtTipoDato.Clear() : txtRiferimentoTesto.Clear() : txtRiferimentoNumero.Clear() : txtRifData.Text = ""
        End Select
    End Sub

    Private Sub txtCodiceTipo_GotFocus(sender As Object, e As EventArgs) Handles txtCodiceTipo.GotFocus
        YellowColor(txtCodiceTipo)
    End Sub

    Private Sub txtCodiceTipo_LostFocus(sender As Object, e As EventArgs) Handles txtCodiceTipo.LostFocus
        WhiteColor(txtCodiceTipo)
    End Sub

    Private Sub txtCodiceValore_GotFocus(sender As Object, e As EventArgs) Handles txtCodiceValore.GotFocus
        YellowColor(txtCodiceValore)
    End Sub

    Private Sub txtCodiceValore_LostFocus(sender As Object, e As EventArgs) Handles txtCodiceValore.LostFocus
        WhiteColor(txtCodiceValore)
    End Sub

    Private Sub txtTipoDato_GotFocus(sender As Object, e As EventArgs) Handles txtTipoDato.GotFocus
        YellowColor(txtTipoDato)
    End Sub

    Private Sub txtTipoDato_LostFocus(sender As Object, e As EventArgs) Handles txtTipoDato.LostFocus
        WhiteColor(txtTipoDato)
    End Sub

    Private Sub txtRiferimentoTesto_GotFocus(sender As Object, e As EventArgs) Handles txtRiferimentoTesto.GotFocus
        YellowColor(txtRiferimentoTesto)
    End Sub

    Private Sub txtRiferimentoTesto_LostFocus(sender As Object, e As EventArgs) Handles txtRiferimentoTesto.LostFocus
        WhiteColor(txtRiferimentoTesto)
    End Sub

    Private Sub txtRiferimentoNumero_GotFocus(sender As Object, e As EventArgs) Handles txtRiferimentoNumero.GotFocus
        YellowColor(txtRiferimentoNumero)
    End Sub

    Private Sub txtRiferimentoNumero_LostFocus(sender As Object, e As EventArgs) Handles txtRiferimentoNumero.LostFocus
        WhiteColor(txtRiferimentoNumero)
    End Sub

    Private Sub txtRifData_GotFocus(sender As Object, e As EventArgs) Handles txtRifData.GotFocus
        YellowColor(txtRifData)
    End Sub

    Private Sub txtRifData_LostFocus(sender As Object, e As EventArgs) Handles txtRifData.LostFocus
        WhiteColor(txtRifData)
    End Sub

    ''' <summary>
    ''' One handler serves the exit button on each of the three pages.
    ''' </summary>
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci3.Click, btnEsci.Click, btnEsci2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns to insert mode; this is the only place that clears the edit flag after an edit click
    ''' has set it.
    ''' </summary>
    Private Sub btnAggiungi_Click(sender As Object, e As EventArgs) Handles btnAggiungi.Click
        _StatoInModificaTab = False
        _SelezionaTipo()
    End Sub


#Region "TAB CodArticolo (2.2.1.3 <CodiceArticolo>)"

    ''' <summary>
    ''' Requires both code fields, checking CodiceTipo first so only one message appears per click.
    ''' Then it inserts or updates according to _StatoInModificaTab and reloads the list page.
    ''' </summary>
    Private Sub btnSaveDatiCodArt_Click(sender As Object, e As EventArgs) Handles btnSaveDatiCodArt.Click

        Dim vCodiceTipo As String = Trim(txtCodiceTipo.Text)
        Dim vCodiceValore As String = Trim(txtCodiceValore.Text)

        If VerificaLunghezzaNulla.Len2(vCodiceTipo) = 0 Then 'nullo

            MessageBoxAutoClose.Show("Campo CodiceTipo obbligatorio!", "Attenzione") : txtCodiceTipo.Focus()
            Exit Sub

        Else

            If VerificaLunghezzaNulla.Len2(vCodiceValore) = 0 Then 'nullo
                MessageBoxAutoClose.Show("Campo CodiceValore obbligatorio!", "Attenzione") : txtCodiceValore.Focus()
                Exit Sub
            End If

        End If

        If _StatoInModificaTab = False Then

            ' The other management fields are passed as empty strings, 0 and Nothing, so an
            ' article code row carries only its two values.
            clFatt.RegistraIn_TabAltriDatiLineeFattPA(Me.intIDDocumento, Me.intIDRiga, vCodiceTipo, vCodiceValore, "", "", 0, Nothing, Me._TipoDettaglio)

        Else 'update

            Dim vID As Integer
            ' The record ID comes from the hidden txtID filled by the edit click; an empty box
            ' gives 0.
            If VerificaLunghezzaNulla.Len2(txtID.Text) <> 0 Then vID = CInt(txtID.Text) Else vID = 0
            clFatt.UpdateIn_TabAltriDatiLineeFattPA(Me.intIDDocumento, Me.intIDRiga, vCodiceTipo, vCodiceValore, "", "", 0, Nothing, Me._TipoDettaglio, vID)

        End If

        AggiornaDgElenco()

    End Sub

#End Region


#Region "TAB Altri DatiGestionale (2.2.1.16 <AltriDatiGestionali> )"

    ''' <summary>
    ''' Validates the date first, then the required TipoDato, and saves with the article code fields
    ''' left empty.
    ''' </summary>
    Private Sub btnSaveDatiGestionale_Click(sender As Object, e As EventArgs) Handles btnSaveDatiGestionale.Click

        Dim vTipoDato As String = Trim(txtTipoDato.Text)
        Dim vRiferimentoTesto As String = Trim(txtRiferimentoTesto.Text)

        ' An empty number box gives 0; the KeyPress handler below limits typed input to digits.
        Dim vRiferimentoNumero As Integer : If VerificaLunghezzaNulla.Len2(txtRiferimentoNumero.Text) <> 0 AndAlso Not Integer.TryParse(txtRiferimentoNumero.Text, vRiferimentoNumero) Then MessageBoxAutoClose.Show("Campo RiferimentoNumero errato!", "Attenzione") : txtRiferimentoNumero.Focus() : Exit Sub
        Dim vDataRiferimento As Date = dteRiferimentoData.Value

        Dim vRiferimentoData As String
        ' An empty mask reads as "  /  /" and is stored as Nothing; any other text must pass the
        ' date check or the save stops with the focus on the date box.
        If ver_InserimentoData.VerificaInserimentoData(txtRifData.Text) = True Then
            If txtRifData.Text = "  /  /" Then
                vRiferimentoData = Nothing
            Else
                vRiferimentoData = Trim(txtRifData.Text)
            End If
        Else
            MessageBox.Show("Data errata!", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtRifData.Focus() : Exit Sub
        End If


        If VerificaLunghezzaNulla.Len2(vTipoDato) = 0 Then 'nullo

            MessageBoxAutoClose.Show("Campo TipoDato obbligatorio!", "Attenzione") : txtTipoDato.Focus()
            Exit Sub

        End If


        If _StatoInModificaTab = False Then

            clFatt.RegistraIn_TabAltriDatiLineeFattPA(Me.intIDDocumento, Me.intIDRiga, "", "", vTipoDato, vRiferimentoTesto, vRiferimentoNumero, vRiferimentoData, Me._TipoDettaglio)

        Else 'update

            Dim vID As Integer
            If VerificaLunghezzaNulla.Len2(txtID.Text) <> 0 Then vID = CInt(txtID.Text) Else vID = 0
            clFatt.UpdateIn_TabAltriDatiLineeFattPA(Me.intIDDocumento, Me.intIDRiga, "", "", vTipoDato, vRiferimentoTesto, vRiferimentoNumero, vRiferimentoData, Me._TipoDettaglio, vID)

        End If

        AggiornaDgElenco()

    End Sub

#End Region


    ''' <summary>
    ''' Rebinds the grid to a fresh DataSet of the details for this document, line and type, and
    ''' switches to the list page. All detail columns are hidden first, then only those of the
    ''' current type are shown, so both types share the one grid.
    ''' </summary>
    Private Sub AggiornaDgElenco()

        Me.dgElenco.Columns("colCodiceTipo").Visible = False
        Me.dgElenco.Columns("colCodiceValore").Visible = False
        Me.dgElenco.Columns("colTipoDato").Visible = False
        Me.dgElenco.Columns("colRiferimentoTesto").Visible = False
        Me.dgElenco.Columns("colRiferimentoNumero").Visible = False
        Me.dgElenco.Columns("colRiferimentoData").Visible = False

        Me.TabAltriCampi.SelectedTab = TabElenco
        'Visualizzo solo le colonne di interesse
        Select Case Me._TipoDettaglio
            Case "<CodiceArticolo>"
                Me.dgElenco.Columns("colCodiceTipo").Visible = True
                Me.dgElenco.Columns("colCodiceValore").Visible = True
            Case "<AltriDatiGestionali>"
                Me.dgElenco.Columns("colTipoDato").Visible = True
                Me.dgElenco.Columns("colRiferimentoTesto").Visible = True
                Me.dgElenco.Columns("colRiferimentoNumero").Visible = True
                Me.dgElenco.Columns("colRiferimentoData").Visible = True
        End Select

        Dim ds_Elenco As New DataSet
        ds_Elenco = cl._DataSet("SELECT * FROM TabAltriDatiLineeFattPA WHERE IDDocumento ='" & Me.intIDDocumento & "'AND NRiga ='" & Me.intIDRiga & "' AND TipoDettaglio ='" & Replace(Me._TipoDettaglio, "'", "''") & "'", "TabAltriDatiLineeFattPA")
        ' With auto generation off only the designer columns appear, matched to table fields by
        ' DataPropertyName, so a renamed database field would leave its column blank.
        Me.dgElenco.AutoGenerateColumns = False
        Me.dgElenco.DataSource = ds_Elenco
        Me.dgElenco.DataMember = "TabAltriDatiLineeFattPA"

    End Sub

    Private Sub txtRiferimentoNumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRiferimentoNumero.KeyPress
        ' Character code 8 is backspace; any other key that is not a digit is discarded.
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The Modifica and Elimina image columns act as buttons: the clicked column index is compared
    ''' with each of them, and the row ID comes from the hidden colID column.
    ''' </summary>
    Private Sub dgElenco_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElenco.CellContentClick

        If dgElenco.Rows.Count <> 0 AndAlso e.RowIndex >= 0 Then
            Dim rowCorrente As Integer = e.RowIndex
            Dim colCorrente As Integer = e.ColumnIndex
            Dim ID As Integer = dgElenco.Item("colID", rowCorrente).Value

            'Modifica
            If Me.dgElenco.Rows(rowCorrente).Cells("colModifica").ColumnIndex = colCorrente Then

                Me.txtID.Text = ID

                ' Clears the entry page before filling it, and shows that page too, since
                ' _SelezionaTipo selects it.
                _SelezionaTipo()

                Select Case Me._TipoDettaglio

                    Case "<CodiceArticolo>"

                        Dim colCodiceTipo As String = dgElenco.Item("colCodiceTipo", rowCorrente).Value
                        Dim colCodiceValore As String = dgElenco.Item("colCodiceValore", rowCorrente).Value

                        txtCodiceTipo.Text = Trim(colCodiceTipo)
                        txtCodiceValore.Text = Trim(colCodiceValore)

                    Case "<AltriDatiGestionali>"

                        Dim colTipoDato As String = dgElenco.Item("colTipoDato", rowCorrente).Value
                        txtTipoDato.Text = Trim(colTipoDato)
                        Dim colRiferimentoTesto As String : If Not IsDBNull(dgElenco.Item("colRiferimentoTesto", rowCorrente).Value) Then colRiferimentoTesto = dgElenco.Item("colRiferimentoTesto", rowCorrente).Value Else colRiferimentoTesto = ""
                        txtRiferimentoTesto.Text = Trim(colRiferimentoTesto)
                        ' A null number becomes Nothing, which is 0 for an Integer, so the box
                        ' shows "0" rather than staying empty.
                        Dim colRiferimentoNumero As Integer : If Not IsDBNull(dgElenco.Item("colRiferimentoNumero", rowCorrente).Value) Then colRiferimentoNumero = dgElenco.Item("colRiferimentoNumero", rowCorrente).Value Else colRiferimentoNumero = Nothing
                        txtRiferimentoNumero.Text = colRiferimentoNumero
                        Dim colRiferimentoData As String : If Not IsDBNull(dgElenco.Item("colRiferimentoData", rowCorrente).Value) Then colRiferimentoData = dgElenco.Item("colRiferimentoData", rowCorrente).Value Else colRiferimentoData = ""
                        txtRifData.Text = colRiferimentoData

                End Select

                ' Set last, so the next save on either page updates the record whose ID is now in
                ' txtID instead of inserting a new one.
                Me._StatoInModificaTab = True

            End If

            'Elimina
            If Me.dgElenco.Rows(rowCorrente).Cells("colElimina").ColumnIndex = colCorrente Then

                ' Deletes by ID alone, then removes the row from the grid without running the
                ' query again.
                cl._sql_comando("DELETE FROM TabAltriDatiLineeFattPA WHERE ID ='" & ID & "'", "")

                dgElenco.Rows.RemoveAt(rowCorrente)
            End If


        End If

    End Sub

    ''' <summary>
    ''' The picker is only 20 pixels wide at the right edge of the masked box, so it acts as a
    ''' calendar button; the chosen date is written into the masked box as text, and only that box
    ''' is read on save.
    ''' </summary>
    Private Sub dteRiferimentoData_ValueChanged(sender As Object, e As EventArgs) Handles dteRiferimentoData.ValueChanged
        txtRifData.Text = Me.dteRiferimentoData.Value
    End Sub

End Class
