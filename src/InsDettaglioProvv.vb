Imports GalsaNor.VerificaLunghezzaNulla
Imports System.Data.SqlClient


''' <summary>
''' Edits one existing row of TabCategoriaDettProvvigione, chosen by intIDDettCateg. The caller must
''' fill the public fields before the form loads, because Load reads them at once. The caller should
''' also call PopolaCategorie first, so that a stored category can be selected, and must show the
''' form with a FrmDettCondizioni as Owner, because saving refreshes that owner.
''' </summary>
Public Class InsDettaglioProvv
    ''' <summary>
    ''' This is the primary key used both by the SELECT in Load and by the WHERE of the UPDATE in
    ''' btnInsert_Click. If it is left at 0, the form loads and saves whatever row has that key.
    ''' </summary>
    Public intIDDettCateg As Integer
    ''' <summary>
    ''' These two fields are only copied into the read-only text boxes at the top of the form. They
    ''' are not used to find the row.
    ''' </summary>
    Public strCategProvv As String
    Public strDescrizioneCateg As String

    Dim numRiga As Integer
    ''' <summary>
    ''' These fields hold the values read in Load. btnInsert_Click declares locals with the same
    ''' names and never reads these fields.
    ''' </summary>
    Dim intIDCategoria As Integer
    Dim strTipoCalcolo As String
    Dim strCondizCalcolo As String
    Dim ValTotImportoCondiz As Decimal
    Dim ValScontoRigaCondiz As Decimal
    Dim ValPercProvvigDaApplicare As Decimal
    ''' <summary>
    ''' Holds "Riga Documento" or "Intero Documento". Load, CambiaTipoCalcolo and btnInsert_Click
    ''' all share it. CambiaTipoCalcolo uses it to restore the radio buttons after a type change.
    ''' </summary>
    Dim _CalcoloProvvigioneSu As String

    Private Sub InsDettaglioProvv_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        'Carica categoria provvigione ricevuta
        txtCodCategProvv.Text = strCategProvv
        txtDescrCategProvv.Text = strDescrizioneCateg

        'Carica dettaglio provvigione da modificare


        'Prepara DS per datasource
        Dim DSDettCateg As New DataSet
        Dim strSQLDettCateg As String
        ' The integer key is concatenated inside quotes, so a key of 42 gives WHERE ...
        ' IDDettCateg ='42'. The LEFT OUTER JOIN keeps the rule even when IDCategoriaArt matches
        ' no category.
        strSQLDettCateg = "select TabCategoriaDettProvvigione.*, CATEGORIE.categoria FROM TabCategoriaDettProvvigione LEFT OUTER JOIN CATEGORIE ON TabCategoriaDettProvvigione.IDCategoriaArt = CATEGORIE.IDcategorie WHERE TabCategoriaDettProvvigione.IDDettCateg ='" & "" & intIDDettCateg & "'"
        DSDettCateg = cl._DataSet(strSQLDettCateg, "TabCategoriaDettProvvigione")

        ' The key should give at most one row. If no row comes back, the fields keep their
        ' defaults and the controls keep their designer values. If several come back, the last one
        ' wins.
        For riga = 0 To DSDettCateg.Tables(0).Rows.Count - 1

            ' ToString turns a NULL into an empty string, and then neither option button is
            ' restored later.
            _CalcoloProvvigioneSu = DSDettCateg.Tables(0).Rows(riga)("CalcoloProvvSu").ToString
            ' Unlike CalcoloProvvSu and CondizioneProvvig, these two columns are assigned without
            ' ToString, so the row must hold real values in them.
            intIDCategoria = DSDettCateg.Tables(0).Rows(riga)("IDCategoriaArt")
            strTipoCalcolo = DSDettCateg.Tables(0).Rows(riga)("TipoCalcolo")
            strCondizCalcolo = DSDettCateg.Tables(0).Rows(riga)("CondizioneProvvig").ToString

            ' On these DropDownList combos, text that matches an item selects it. For the
            ' condition combo this raises SelectedIndexChanged, which enables and highlights the
            ' matching input.
            cmbCondizCalcoloProvv.Text = strCondizCalcolo

            cmbTipoDiCalcolo.Text = strTipoCalcolo

            ' An ID of 0 means the rule has no category condition, and that is what
            ' btnInsert_Click stores for every other condition.
            If intIDCategoria = 0 Then
                cmbCategoria.Text = Nothing
            Else
                cmbCategoria.SelectedValue = intIDCategoria
            End If


            ' A NULL or empty value becomes Nothing, which for a Decimal is 0. The box then shows
            ' a formatted zero instead of staying blank. The same rule applies to the two values
            ' below.
            If (DSDettCateg.Tables(0).Rows(riga)("ValTotImportoCondiz") Is DBNull.Value) Or Len2(DSDettCateg.Tables(0).Rows(riga)("ValTotImportoCondiz")) = 0 Then
                ValTotImportoCondiz = Nothing
            Else
                ValTotImportoCondiz = DSDettCateg.Tables(0).Rows(riga)("ValTotImportoCondiz")
            End If

            If (DSDettCateg.Tables(0).Rows(riga)("ValScontoRigaCondiz") Is DBNull.Value) Or Len2(DSDettCateg.Tables(0).Rows(riga)("ValScontoRigaCondiz")) = 0 Then
                ValScontoRigaCondiz = Nothing
            Else
                ValScontoRigaCondiz = DSDettCateg.Tables(0).Rows(riga)("ValScontoRigaCondiz")
            End If

            If (DSDettCateg.Tables(0).Rows(riga)("PercProvvigDaApplicare") Is DBNull.Value) Or Len2(DSDettCateg.Tables(0).Rows(riga)("PercProvvigDaApplicare")) = 0 Then
                ValPercProvvigDaApplicare = Nothing
            Else
                ValPercProvvigDaApplicare = DSDettCateg.Tables(0).Rows(riga)("PercProvvigDaApplicare")
            End If


            'popola campi con dati selezionati nella categoria
            txtTotImportoDoc.Text = FormatNumber(ValTotImportoCondiz, SQL_intNumDecTotDoc)
            txtScontoRiga.Text = FormatNumber(ValScontoRigaCondiz, 2)
            txtPercProvvigDaApplicare.Text = FormatNumber(ValPercProvvigDaApplicare, 2)

        Next

        ' This runs after the loop, so _CalcoloProvvigioneSu is already set.
        ' SelectionChangeCommitted does not fire when Text is set from code.
        CambiaTipoCalcolo()

    End Sub

    ''' <summary>
    ''' Binds the category combo to the CATEGORIE table. The combo shows "categoria" and its
    ''' SelectedValue is "IDcategorie", the ID that Load selects and btnInsert_Click saves.
    ''' </summary>
    Public Sub PopolaCategorie()

        Dim DSCATEGORIE As DataSet = Nothing
        DSCATEGORIE = MosSQL_tabelle.SQL_DSTabCATEGORIE(Nothing)
        cmbCategoria.DataSource = DSCATEGORIE.Tables("CATEGORIE")

        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"

    End Sub

    ''' <summary>
    ''' Closes without writing anything and without refreshing the owner's grid.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        'annulla
        Close()
    End Sub

    ''' <summary>
    ''' Reads the option button, turns the three text boxes into decimals, and checks only the value
    ''' that the chosen condition needs. It then sets the other condition values to 0, updates the
    ''' row and refreshes the owner before closing.
    ''' </summary>
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

        ' If neither option is checked, the value loaded in Load is saved unchanged.
        If opzCalcSuInteroDocumento.Checked = True Then
            _CalcoloProvvigioneSu = "Intero Documento"
        ElseIf opzCalcSuRigaDocumento.Checked = True Then
            _CalcoloProvvigioneSu = "Riga Documento"
        End If

        Dim ValPercProvvigDaApplicare As Decimal
        ' An empty box becomes 0. Text that does not convert to Decimal throws here, before any of
        ' the checks below.
        If Len2(txtPercProvvigDaApplicare.Text) = 0 Then
            ValPercProvvigDaApplicare = Nothing
        Else
            ValPercProvvigDaApplicare = CType(txtPercProvvigDaApplicare.Text, Decimal)
        End If

        'inizializza variabili 
        Dim ValTotImportoCondiz As Decimal
        If Len2(txtTotImportoDoc.Text) = 0 Then
            ValTotImportoCondiz = Nothing
        Else
            ValTotImportoCondiz = CType(txtTotImportoDoc.Text, Decimal)
        End If


        Dim ValScontoRigaCondiz As Decimal
        If Len2(txtScontoRiga.Text) = 0 Then
            ValScontoRigaCondiz = Nothing
        Else
            ValScontoRigaCondiz = CType(txtScontoRiga.Text, Decimal)
        End If

        Dim strTipoCalcolo As String
        Dim strCondizioneProvvig As String
        Dim intIDCategoriaArt As Integer
        strCondizioneProvvig = Trim(cmbCondizCalcoloProvv.Text)


        strTipoCalcolo = Trim(cmbTipoDiCalcolo.Text)
        strCondizioneProvvig = Trim(cmbCondizCalcoloProvv.Text)

        ' The cases match the exact item strings from the designer and from
        ' FiltraCondizioniCalcoloProvvigione, so any change to those strings must be made in all
        ' three places.
        Select Case strCondizioneProvvig
            Case "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a"
                ' A zero amount counts as missing. For example, "0,00" converts to 0, so the
                ' message is shown and nothing is saved.
                If ValTotImportoCondiz = 0 Or Len2(Me.txtTotImportoDoc.Text) = 0 Then
                    MessageBox.Show("Importo non inserito", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtTotImportoDoc.Focus()
                    Return
                Else

                    ValTotImportoCondiz = txtTotImportoDoc.Text

                    ' Only the value of the chosen condition is kept. The category ID and the
                    ' discount are stored as 0.
                    intIDCategoriaArt = 0
                    ValScontoRigaCondiz = Nothing

                End If
            Case "Se Sconto Riga Documento è Maggiore / Uguale a"

                ' The same zero-or-empty rule as the total: a 0 % discount cannot be saved as a
                ' condition.
                If ValScontoRigaCondiz = 0 Or Len2(Me.txtScontoRiga.Text) = 0 Then
                    MessageBox.Show(" % di sconto non inserita ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtScontoRiga.Focus()

                    Return
                Else
                    ValScontoRigaCondiz = txtScontoRiga.Text

                    intIDCategoriaArt = Nothing
                    ValTotImportoCondiz = Nothing

                End If

            Case "Se Categoria Merce è uguale a"

                ' The combo text is empty when no category is selected. Otherwise its
                ' SelectedValue holds the IDcategorie of the chosen row.
                If Len2(Me.cmbCategoria.Text) = 0 Then
                    MessageBox.Show("Selezionare la categoria merce", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                Else
                    intIDCategoriaArt = Convert.ToInt32(Me.cmbCategoria.SelectedValue)

                    ValTotImportoCondiz = Nothing
                    ValScontoRigaCondiz = Nothing

                End If

            ' Reached for "Nessuna Condizione" and for any text that matches no case. All three
            ' condition values are then stored as 0.
            Case Else

                intIDCategoriaArt = Nothing
                ValTotImportoCondiz = Nothing
                ValScontoRigaCondiz = Nothing


        End Select


        'salva modifiche
        Dim sqlUPD As String

        ' The statement is parameterized and updates only the row whose IDDettCateg matches. The
        ' other columns of the row are not touched.
        sqlUPD = "UPDATE TabCategoriaDettProvvigione SET " _
            & "[CalcoloProvvSu] = @CalcoloProvvSu , " _
            & "[TipoCalcolo] = @TipoCalcolo , " _
            & "[CondizioneProvvig] = @CondizioneProvvig , " _
            & "[ValTotImportoCondiz] = @ValTotImportoCondiz , " _
            & "[ValScontoRigaCondiz] = @ValScontoRigaCondiz , " _
            & "[PercProvvigDaApplicare] = @PercProvvigDaApplicare , " _
            & "[IDCategoriaArt] = @IDCategoriaArt " _
            & " WHERE IDDettCateg = @IDDettCateg"

        Using connectionW As New SqlConnection(DB_connessione.GetConnectionString)

            Dim commandUPD As New SqlCommand(sqlUPD, connectionW)

            commandUPD.Parameters.AddWithValue("@CodCateg", strCategProvv)

            commandUPD.Parameters.AddWithValue("@CalcoloProvvSu", _CalcoloProvvigioneSu)
            commandUPD.Parameters.AddWithValue("@TipoCalcolo", strTipoCalcolo)
            commandUPD.Parameters.AddWithValue("@CondizioneProvvig", strCondizioneProvvig)
            ' A Decimal is never Nothing, so condition values that were cleared are written as 0
            ' and not as NULL. Load reads them back as 0.
            commandUPD.Parameters.AddWithValue("@ValTotImportoCondiz", ValTotImportoCondiz)
            commandUPD.Parameters.AddWithValue("@ValScontoRigaCondiz", ValScontoRigaCondiz)
            commandUPD.Parameters.AddWithValue("@PercProvvigDaApplicare", ValPercProvvigDaApplicare)

            commandUPD.Parameters.AddWithValue("@IDCategoriaArt", intIDCategoriaArt)
            commandUPD.Parameters.AddWithValue("@IDDettCateg", intIDDettCateg)

            ' Any exception from opening the connection or running the command is caught and
            ' shown to the user. The form then stays open and the owner is not refreshed.
            Try
                connectionW.Open()
                ' The affected-row count is only written to the console. The user is never told
                ' when it is 0.
                Dim rowsAffected As Integer = commandUPD.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)

            Catch ex As Exception
                MessageBox.Show("Errore durante il salvataggio: " & ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try

        End Using

        'Mostra righe aggiornate

        CType(Owner, FrmDettCondizioni).PopolaDatagrid()

        ' Both owner calls cast Owner to FrmDettCondizioni. If there is no owner, or the owner is
        ' another form type, the calls throw after the row has already been updated.
        CType(Owner, FrmDettCondizioni)._CondizVariate()

        Close()

    End Sub

    ''' <summary>
    ''' This event fires only on a user choice. Load therefore calls CambiaTipoCalcolo itself after
    ''' setting the combo's Text.
    ''' </summary>
    Private Sub cmbTipoDiCalcolo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipoDiCalcolo.SelectionChangeCommitted
        CambiaTipoCalcolo()
    End Sub

    ''' <summary>
    ''' Adjusts the info labels, the option buttons and the percentage box to the selected
    ''' calculation type. Any other text leaves the form unchanged.
    ''' </summary>
    Public Sub CambiaTipoCalcolo()

        Select Case cmbTipoDiCalcolo.Text
            Case Is = "Percentuale"
                lblTipoInfoCalcolo.Text = "Info Calcolo Provvigione Percentuale"
                lblInfoTipoCalcolo.Text = vbCrLf & "Se non sono state definite condizioni corrisponderà a quella definita nell'anagrafe Agente."

                opzCalcSuInteroDocumento.Enabled = True
                opzCalcSuRigaDocumento.Enabled = True

                ' If _CalcoloProvvigioneSu is empty or unknown, the option buttons keep their
                ' current state, which is "Riga Documento" in the designer.
                If _CalcoloProvvigioneSu = "Riga Documento" Then
                    opzCalcSuRigaDocumento.Checked = True
                ElseIf _CalcoloProvvigioneSu = "Intero Documento" Then
                    opzCalcSuInteroDocumento.Checked = True
                End If


                txtPercProvvigDaApplicare.Enabled = True


            Case Is = "Importo Fisso"
                lblTipoInfoCalcolo.Text = "Info Calcolo Provvigione Importo Fisso"
                lblInfoTipoCalcolo.Text = vbCrLf & "Corrisponde all'Importo Provvigione definito per ogni articolo. Si imposta nella scheda ARTICOLI"

                ' A fixed amount is always per line. Checking the option from code raises no Click
                ' event, so the condition list is not filtered again here.
                opzCalcSuInteroDocumento.Enabled = False
                opzCalcSuRigaDocumento.Checked = True

                txtPercProvvigDaApplicare.Enabled = False
                ' The zero is written into the text, and btnInsert_Click saves 0 as the percentage
                ' for fixed-amount rules.
                txtPercProvvigDaApplicare.Text = FormatNumber(0, 2)

        End Select

    End Sub

    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub

    ''' <summary>
    ''' Only the input of the chosen condition stays enabled, and its panel is highlighted. The
    ''' disabled inputs keep their text, but btnInsert_Click sets their values to 0 on save.
    ''' </summary>
    Private Sub cmbCondizCalcoloProvv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCondizCalcoloProvv.SelectedIndexChanged
        Select Case Trim(cmbCondizCalcoloProvv.Text)
            Case Is = "Nessuna Condizione"
                pan_SelCategMerce.BackColor = Color.Transparent
                pan_SelScInRIga.BackColor = Color.Transparent
                pan_SelTotImporto.BackColor = Color.Transparent

                txtTotImportoDoc.Enabled = False
                txtScontoRiga.Enabled = False
                cmbCategoria.Enabled = False

            Case Is = "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a"
                pan_SelCategMerce.BackColor = Color.Transparent
                pan_SelScInRIga.BackColor = Color.Transparent
                pan_SelTotImporto.BackColor = Color.YellowGreen


                txtTotImportoDoc.Enabled = True
                txtScontoRiga.Enabled = False
                cmbCategoria.Enabled = False

                txtTotImportoDoc.Focus()

            Case Is = "Se Sconto Riga Documento è Maggiore / Uguale a"
                pan_SelCategMerce.BackColor = Color.Transparent
                pan_SelScInRIga.BackColor = Color.YellowGreen
                pan_SelTotImporto.BackColor = Color.Transparent

                txtTotImportoDoc.Enabled = False
                txtScontoRiga.Enabled = True
                cmbCategoria.Enabled = False

                txtScontoRiga.Focus()

            Case Is = "Se Categoria Merce è uguale a"
                pan_SelCategMerce.BackColor = Color.YellowGreen
                pan_SelScInRIga.BackColor = Color.Transparent
                pan_SelTotImporto.BackColor = Color.Transparent

                txtTotImportoDoc.Enabled = False
                txtScontoRiga.Enabled = False
                cmbCategoria.Enabled = True

                cmbCategoria.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Click fires only when the user clicks, never from CambiaTipoCalcolo or Load.
    ''' </summary>
    Private Sub opzCalcSuRigaDocumento_Click(sender As Object, e As EventArgs) Handles opzCalcSuRigaDocumento.Click
        FiltraCondizioniCalcoloProvvigione("Riga Documento")
    End Sub

    Private Sub opzCalcSuInteroDocumento_Click(sender As Object, e As EventArgs) Handles opzCalcSuInteroDocumento.Click
        FiltraCondizioniCalcoloProvvigione("Intero Documento")
    End Sub

    ''' <summary>
    ''' "Intero Documento" offers only no condition or the document-total condition. "Riga
    ''' Documento" offers all four conditions. Any other string leaves the items as they are, but
    ''' the selection is still reset.
    ''' </summary>
    Public Sub FiltraCondizioniCalcoloProvvigione(strCalcolaSu As String)
        Select Case strCalcolaSu

            Case Is = "Intero Documento"

                cmbCondizCalcoloProvv.Items.Clear()
                cmbCondizCalcoloProvv.Items.Insert(0, "Nessuna Condizione")
                cmbCondizCalcoloProvv.Items.Insert(1, "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a")

            Case Is = "Riga Documento"

                cmbCondizCalcoloProvv.Items.Clear()
                cmbCondizCalcoloProvv.Items.Insert(0, "Nessuna Condizione")
                cmbCondizCalcoloProvv.Items.Insert(1, "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a")
                cmbCondizCalcoloProvv.Items.Insert(2, "Se Sconto Riga Documento è Maggiore / Uguale a")
                cmbCondizCalcoloProvv.Items.Insert(3, "Se Categoria Merce è uguale a")

        End Select


        ' Resetting to index 0 raises SelectedIndexChanged, which disables every condition input.
        ' Switching the option therefore throws away a condition chosen before.
        cmbCondizCalcoloProvv.SelectedIndex = 0

    End Sub

    Private Sub txtPercProvvigDaApplicare_GotFocus(sender As Object, e As EventArgs) Handles txtPercProvvigDaApplicare.GotFocus
        YellowColor(txtPercProvvigDaApplicare)
    End Sub

    ''' <summary>
    ''' Reformats the percentage with two decimals when the box loses focus. Empty text or a lone
    ''' minus sign becomes 0, and other text that does not convert to Decimal throws.
    ''' </summary>
    Private Sub txtPercProvvigDaApplicare_LostFocus(sender As Object, e As EventArgs) Handles txtPercProvvigDaApplicare.LostFocus
        WhiteColor(txtPercProvvigDaApplicare)

        Dim _perccProvig As Decimal

        If Len2(Me.txtPercProvvigDaApplicare.Text) = 0 OrElse Me.txtPercProvvigDaApplicare.Text = "-" Then
            _perccProvig = Nothing
        Else
            _perccProvig = CType(Me.txtPercProvvigDaApplicare.Text, Decimal)
        End If
        txtPercProvvigDaApplicare.Text = FormatNumber(_perccProvig, 2)

    End Sub

    ''' <summary>
    ''' Allows only digits, backspace, key 24, ",", "." (turned into ",") and "-". Any other key is
    ''' replaced by Chr(0), which the box does not insert. For example, "a" is 97, which is above
    ''' "9", so it is dropped.
    ''' </summary>
    Private Sub txtPercProvvigDaApplicare_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercProvvigDaApplicare.KeyPress

        Dim key As Short = Asc(e.KeyChar)

        If key < Asc("0") And key <> 24 And key <> Asc(Chr(Keys.Back)) And e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "-" Then
            key = 0
        ElseIf key > Asc("9") Then
            key = 0
        End If

        If e.KeyChar = "." Then
            key = Asc(",")
        End If

        ' A comma is refused as the first character. Since no comma can then sit at index 0,
        ' IndexOf > 0 catches any comma already in the box.
        If txtPercProvvigDaApplicare.TextLength = 0 And key = Asc(",") Then    'virgola e primo carattere
            key = 0
        ElseIf key = Asc(",") And txtPercProvvigDaApplicare.Text.IndexOf(",") > 0 Then
            key = 0
        End If

        e.KeyChar = Chr(key)

    End Sub

    Private Sub txtTotImportoDoc_GotFocus(sender As Object, e As EventArgs) Handles txtTotImportoDoc.GotFocus
        YellowColor(txtTotImportoDoc)
    End Sub

    ''' <summary>
    ''' Reformats the total with SQL_intNumDecPrz decimals. Empty text becomes 0.
    ''' </summary>
    Private Sub txtTotImportoDoc_LostFocus(sender As Object, e As EventArgs) Handles txtTotImportoDoc.LostFocus
        WhiteColor(txtTotImportoDoc)


        Dim _totImportoDoc As Decimal

        If Len2(Me.txtTotImportoDoc.Text) = 0 Then
            _totImportoDoc = Nothing
        Else
            _totImportoDoc = CType(Me.txtTotImportoDoc.Text, Decimal)
        End If
        txtTotImportoDoc.Text = FormatNumber(_totImportoDoc, SQL_intNumDecPrz)

    End Sub

    ''' <summary>
    ''' Like the percentage filter, but "-" is refused, and keys 3 and 22 are also let through.
    ''' </summary>
    Private Sub txtTotImportoDoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotImportoDoc.KeyPress

        Dim key As Short = Asc(e.KeyChar)

        If key < Asc("0") And key <> 24 And key <> Asc(Chr(Keys.Back)) And key <> Asc(",") And key <> Asc(".") And key <> 3 And key <> 22 Then
            key = 0 '"Sono meno di 48 e non sono Backspace 
        ElseIf key > Asc("9") Then
            key = 0
        End If

        If e.KeyChar = "." Then
            key = Asc(",")
        End If

        ' The test is >= 0 here, so a leading comma is accepted but a second comma is refused.
        If key = Asc(",") And txtTotImportoDoc.Text.IndexOf(",") >= 0 Then
            key = 0
        End If

        ' Key 22 is let through only when the clipboard text passes IsNumeric.
        If key = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                key = 0
            End If
        End If

        e.KeyChar = Chr(key)

    End Sub

    Private Sub txtScontoRiga_GotFocus(sender As Object, e As EventArgs) Handles txtScontoRiga.GotFocus
        YellowColor(txtScontoRiga)
    End Sub

    ''' <summary>
    ''' Reformats the discount with two decimals. Empty text becomes 0, and text that does not
    ''' convert throws.
    ''' </summary>
    Private Sub txtScontoRiga_LostFocus(sender As Object, e As EventArgs) Handles txtScontoRiga.LostFocus
        WhiteColor(txtScontoRiga)

        Dim _txtScontoRiga As Decimal

        If Len2(Me.txtScontoRiga.Text) = 0 Then
            _txtScontoRiga = Nothing
        Else
            _txtScontoRiga = CType(Me.txtScontoRiga.Text, Decimal)
        End If
        txtScontoRiga.Text = FormatNumber(_txtScontoRiga, 2)

    End Sub

    ''' <summary>
    ''' The same rules as the total's filter: one comma, "." turned into ",", no minus sign, and key
    ''' 22 only when the clipboard text is numeric.
    ''' </summary>
    Private Sub txtScontoRiga_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtScontoRiga.KeyPress

        Dim key As Short = Asc(e.KeyChar)

        If key < Asc("0") And key <> 24 And key <> Asc(Chr(Keys.Back)) And key <> Asc(",") And key <> Asc(".") And key <> 3 And key <> 22 Then
            key = 0 '"Sono meno di 48 e non sono Backspace 
        ElseIf key > Asc("9") Then
            key = 0
        End If

        If e.KeyChar = "." Then
            key = Asc(",")
        End If

        If key = Asc(",") And txtScontoRiga.Text.IndexOf(",") >= 0 Then
            key = 0
        End If

        If key = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                key = 0
            End If
        End If

        e.KeyChar = Chr(key)

    End Sub


End Class
