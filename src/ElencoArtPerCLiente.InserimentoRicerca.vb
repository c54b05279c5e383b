Partial Public Class ElencoArtPerCLiente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside the quoted SQL literals built by
    ''' FiltroRicercaArticoliCliente, e.g. O'Neil becomes O''Neil; Nothing becomes an empty string,
    ''' so that filter then keeps only its wildcards.
    ''' </summary>
    Private Function SqlSafe(valore As String) As String
        If valore Is Nothing Then Return ""
        Return valore.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Filters keystrokes in the quantity box so it holds only digits and one comma: any rejected
    ''' key is written back as Chr(0) in place of the typed character.
    ''' </summary>
    Private Sub txtQta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQta.KeyPress

        Dim key As Short = Asc(e.KeyChar)
        Const COMMA As Short = 44

        ' Codes below '0' (48) are dropped unless they are code 24, backspace (8), a dot or a
        ' comma; the ElseIf drops everything above '9' (57), e.g. 'a' (97) becomes 0.
        If ((key < 48) And (key <> 24) And (key <> 8) And (e.KeyChar <> ".") And (e.KeyChar <> ",")) Then
            key = 0
        ElseIf key > 57 Then
            key = 0
        End If

        'sostituite punto con virgola
        If (e.KeyChar = ".") Then
            ' A typed dot is turned into a comma, so the box only ever contains the comma as
            ' decimal separator.
            key = COMMA
        End If

        'se è vuoto non metto niente
        If txtQta.TextLength = 0 And key = COMMA Then
            ' A separator cannot be the first character typed into an empty box.
            key = 0
        End If

        'Se ho già inserito una virgola non è possibile ;-)
        If key = COMMA And txtQta.Text.IndexOf(",") >= 0 Then
            key = 0
        End If

        e.KeyChar = Chr(key)

    End Sub

    ''' <summary>
    ''' Applies the five percentage discounts in cascade, each one on the price left by the previous
    ''' one, then multiplies by the quantity with no rounding in between. Example: price 100,
    ''' discounts 10 and 5, the rest 0: 100 becomes 90, then 85.5, and a quantity of 2 returns 171.
    ''' Zero discounts leave the price unchanged.
    ''' </summary>
    Public Function CalcImportXQtaESconti(ByVal przUnitario As Decimal, ByVal qta As Decimal, valSc1 As Decimal, valsc2 As Decimal, valsc3 As Decimal, valsc4 As Decimal, valsc5 As Decimal) As Decimal
        Dim scto As Decimal
        Dim przScont_1, przScont_2, przScont_3, przScont_4, przScont_5, totRow As Decimal

        '-----------------CALCOLO PREZZO SCONTATO PER SINGOLO ARTICOLO ----------------------
        scto = (przUnitario * valSc1) / 100
        przScont_1 = przUnitario - scto

        scto = (przScont_1 * valsc2) / 100
        przScont_2 = przScont_1 - scto

        scto = (przScont_2 * valsc3) / 100
        przScont_3 = przScont_2 - scto

        scto = (przScont_3 * valsc4) / 100
        przScont_4 = przScont_3 - scto

        scto = (przScont_4 * valsc5) / 100
        przScont_5 = przScont_4 - scto

        totRow = qta * przScont_5
        Return totRow
        '-----------------------------------------------------------------------------------

    End Function

    ''' <summary>
    ''' Routes the insert to the method of the active tab, chosen by the tab page name.
    ''' </summary>
    Private Sub btnInserisci_Click(sender As Object, e As EventArgs) Handles btnInserisci.Click

        Dim nameTabSelected As String = TabPageArticoli.SelectedTab.Name
        Select Case nameTabSelected

            Case "SkArticoliCliente"
                AggiungiArticoloCliente()
                ' After adding a linked article the quantity goes back to 1 for the next one; the
                ' approval tab keeps its value because dgArtInVIsione_CellClick sets it for each
                ' row.
                txtQta.Text = 1
                txtQta.Focus()

            Case "SkArticoliInVisione"
                AggiungiArticoloInVisione()

        End Select

    End Sub

    ''' <summary>
    ''' Sends the article of the current linked row, with the typed quantity, chosen warehouse and
    ''' link ID, to the owner form; Owner must be a Form_DDTFornitori when intTIpoDocAttivo is 16
    ''' and a Form_Documenti otherwise, or the CType conversion throws.
    ''' </summary>
    Public Sub AggiungiArticoloCliente()

        If dgArtAssociati.RowCount = 0 Then Exit Sub

        Dim qta As Single, IDMagazzinoSelezionato As Integer

        ' An empty quantity box passes a quantity of 0.
        If Len2(txtQta.Text) = 0 Then
            qta = 0
        Else
            qta = Convert.ToSingle(txtQta.Text)
        End If

        ' With no warehouse text the warehouse with ID 1 is used.
        If Len2(cmbMagazzino.Text) = 0 Then
            IDMagazzinoSelezionato = 1
        Else
            IDMagazzinoSelezionato = cmbMagazzino.SelectedValue
        End If

        Dim DgArt As DataGridViewCell = dgArtAssociati.CurrentCell
        ' numRiga, intElementoSel and intID are form-level values; RowEnter also sets numRiga and
        ' intID, and btnAnnulla_Click sets intElementoSel back to 0.
        numRiga = DgArt.RowIndex

        intElementoSel = dgArtAssociati("ID", numRiga).Value
        intID = dgArtAssociati("ID", numRiga).Value

        ' The owner receives the article ID (column IDArticolo), while intID carries the link row
        ' ID (column ID).
        Dim IDArticoloCliente As Integer = dgArtAssociati("IDArticolo", numRiga).Value
        ' Document type 16 goes to the supplier delivery note form; any other value goes to the
        ' documents form.
        If intTIpoDocAttivo = 16 Then
            CType(Owner, Form_DDTFornitori).AggiungiArticoloAssociato(IDArticoloCliente, IDMagazzinoSelezionato, qta, intID)
        Else
            CType(Owner, Form_Documenti).AggiungiArticoloAssociato(IDArticoloCliente, IDMagazzinoSelezionato, qta, intID)
        End If

    End Sub

    ''' <summary>
    ''' Collects the lot data of the selected approval row and hands it to the owner form, either as
    ''' a first row or through the owner's check for an existing serial/lot row.
    ''' </summary>
    Public Sub AggiungiArticoloInVisione()

        If dgArtInVIsione.RowCount = 0 Then Exit Sub

        Dim rowSel As Integer = dgArtInVIsione.CurrentRow.Index
        Dim IDMagazzinoSelezionato As Integer

        Dim IDTipologiaArticolo As Integer = dgArtInVIsione("IDTipologiaArticolo", rowSel).Value
        Dim CodArt As Integer = dgArtInVIsione("colIDArticolo", rowSel).Value
        Dim qtaScaricata As Decimal
        Dim SerialeLotto As String = dgArtInVIsione("_SerialeLotto", rowSel).Value
        Dim Scadenza As String
        Dim DataProduzioneLotto As String
        Dim tagSerIDFornitoreLotto As Integer
        Dim tagSerRagioneSocialeFornLotto As String = dgArtInVIsione("colNomeFornitoreRiferimento", rowSel).Value

        ' Scadenza and DataProduzioneLotto stay Nothing when the cell holds DBNull, and are passed
        ' on as Nothing.
        If Not IsDBNull(dgArtInVIsione("ColScadenza", rowSel).Value) Then Scadenza = dgArtInVIsione("ColScadenza", rowSel).Value

        If Not IsDBNull(dgArtInVIsione("colDataProduzioneLotto", rowSel).Value) Then DataProduzioneLotto = dgArtInVIsione("colDataProduzioneLotto", rowSel).Value

        ' An empty supplier reference becomes supplier ID 0.
        If Len2(dgArtInVIsione("ColIdFornitoreRiferimento", rowSel).Value) <> 0 Then
            tagSerIDFornitoreLotto = dgArtInVIsione("ColIdFornitoreRiferimento", rowSel).Value
        Else
            tagSerIDFornitoreLotto = 0
        End If

        If Len2(txtQta.Text) = 0 Then
            qtaScaricata = 0
        Else
            ' The text is parsed as Single and then widened into the Decimal quantity.
            qtaScaricata = Convert.ToSingle(txtQta.Text)
        End If

        ' Same warehouse fallback as the linked-article path: no text means warehouse 1.
        If Len2(cmbMagazzino.Text) = 0 Then
            IDMagazzinoSelezionato = 1
        Else
            IDMagazzinoSelezionato = cmbMagazzino.SelectedValue
        End If

        ' The two owner forms take different argument lists: the documents form also gets the
        ' supplier ID and name in its check call and a trailing 0 in both calls, and the fixed 0,
        ' 0, Nothing, Nothing arguments fill positions that this dialog does not supply.
        If intTIpoDocAttivo = 16 Then
            If CType(Owner, Form_DDTFornitori).dgDettagli.RowCount = 0 Then 'se è vuoto inserisco in riga al primo giro, in seguito cerco se esiste articolo con seriale/lotto altrimenti aggiungo riga nuova
                CType(Owner, Form_DDTFornitori).InserisciArticoloInRiga(qtaScaricata, IDMagazzinoSelezionato, CodArt, SerialeLotto, Scadenza, 0, 0, Nothing, Nothing, tagSerIDFornitoreLotto, tagSerRagioneSocialeFornLotto, DataProduzioneLotto)
            Else
                CType(Owner, Form_DDTFornitori).VerificaArticoloSerialeLottoInDatagrid(CodArt, qtaScaricata, IDMagazzinoSelezionato, SerialeLotto, Scadenza, IDTipologiaArticolo, intTIpoDocAttivo, DataProduzioneLotto)
            End If
        Else

            If CType(Owner, Form_Documenti).dgDettagli.RowCount = 0 Then 'inizia se diatagrid vuoto
                CType(Owner, Form_Documenti).InserisciArticoloInRiga(Convert.ToSingle(qtaScaricata), IDMagazzinoSelezionato, CodArt, SerialeLotto, Scadenza, 0, 0, Nothing, Nothing, tagSerIDFornitoreLotto, tagSerRagioneSocialeFornLotto, DataProduzioneLotto, 0)
            Else
                CType(Owner, Form_Documenti).VerificaArticoloSerialeLottoInDatagrid(CodArt, qtaScaricata, IDMagazzinoSelezionato,
                                    SerialeLotto, Scadenza, IDTipologiaArticolo, intTIpoDocAttivo, tagSerIDFornitoreLotto, tagSerRagioneSocialeFornLotto, DataProduzioneLotto, 0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the clicked approval row's warehouse into the combo and its Scaricato quantity into
    ''' the quantity box, so an insert that follows uses that row's values by default.
    ''' </summary>
    Private Sub dgArtInVIsione_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgArtInVIsione.CellClick
        If dgArtInVIsione.RowCount = 0 Then Exit Sub
        Dim rowSel As Integer = dgArtInVIsione.CurrentRow.Index
        Dim IDDocMagRif As Integer = dgArtInVIsione("colIDMagazzino", rowSel).Value
        ' Despite its name, this variable holds the row's IDTipologiaArticolo value.
        Dim IDMagazzinoSelezionato As Integer = dgArtInVIsione("IDTipologiaArticolo", rowSel).Value
        Dim qtaScaricata As Decimal = dgArtInVIsione("Scaricato", rowSel).Value
        cmbMagazzino.SelectedValue = IDDocMagRif

        ' When that value is 3 the quantity is locked and shown with no decimals, e.g. 4 shows as
        ' "4"; otherwise it stays editable with the raw quantity.
        If IDMagazzinoSelezionato = 3 Then
            txtQta.Enabled = False
            txtQta.Text = FormatNumber(qtaScaricata, 0)
        Else
            txtQta.Enabled = True
            txtQta.Text = qtaScaricata
        End If

    End Sub

    ''' <summary>
    ''' Binds the warehouse list; ValueMember IDMagazzino is what SelectedValue returns to the
    ''' insert methods and what RowEnter and CellClick assign to pick a row's warehouse.
    ''' </summary>
    Sub PopolaCmbMagazzino()
        Dim ds As DataSet = SQL_DSTabMagazzini(Nothing)
        cmbMagazzino.DataSource = ds.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub

    ''' <summary>
    ''' Cancelling clears intElementoSel and still closes with DialogResult.OK.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        intElementoSel = 0
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Deletion runs only for clicks on a data cell of the EliminaArtAssoc column; header clicks
    ''' carry a row or column index of -1 and are ignored.
    ''' </summary>
    Private Sub dgArtAssociati_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgArtAssociati.CellClick

        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            If dgArtAssociati.Columns(e.ColumnIndex).Name = "EliminaArtAssoc" Then
                EliminaArticoloAss()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes the customer-article link by its own ID (column ID, not the
    ''' article ID) and reloads the grid; any exception is shown in a message and the grid is then
    ''' not reloaded.
    ''' </summary>
    Public Sub EliminaArticoloAss()

        Try
            If dgArtAssociati.RowCount = 0 Then Exit Sub
            If dgArtAssociati.CurrentRow Is Nothing Then Exit Sub

            Dim msgstr As String = "Vuoi eliminare l'elemento selezionato?"

            If MessageBox.Show(msgstr, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                Dim rowIndex As Integer = dgArtAssociati.CurrentRow.Index
                If rowIndex < 0 Then Exit Sub

                ' DbInteger converts the cell value; a zero or negative ID stops with a notice and
                ' nothing is deleted.
                Dim idArticoloClienteDaEliminare As Integer = DbInteger(dgArtAssociati("ID", rowIndex).Value)
                If idArticoloClienteDaEliminare <= 0 Then
                    MessageBox.Show("Impossibile individuare l'articolo associato da eliminare.",
                                    "Articoli cliente",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                    Exit Sub
                End If

                SQL_DeleteInARTICOLI_CLIENTE(idArticoloClienteDaEliminare)
                RicaricaGrigliaDopoEliminazioneArticoloCliente()

            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante l'eliminazione dell'articolo associato al cliente." & vbCrLf & ex.Message,
                            "Articoli cliente",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Although named for another grid, this handles dgArtAssociati: on each row entered it keeps
    ''' intID and numRiga in line with that row and moves the warehouse combo to the row's
    ''' IDMagazzino.
    ''' </summary>
    Private Sub dgServizi_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgArtAssociati.RowEnter
        ' Column 0 is read by position, so the grid's column order decides which value lands in
        ' intID.
        intID = dgArtAssociati(0, e.RowIndex).Value
        Dim idMagazzino As Integer = dgArtAssociati("IDMagazzino", e.RowIndex).Value
        cmbMagazzino.SelectedValue = idMagazzino
        numRiga = 0
        numRiga = e.RowIndex
    End Sub

    Private Sub txtCodArtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtCodArtSearch.TextChanged
    End Sub

    ''' <summary>
    ''' Each search and quantity box turns yellow on focus and white on leaving, through the same
    ''' pair of helpers used below.
    ''' </summary>
    Private Sub txtQta_GotFocus(sender As Object, e As EventArgs) Handles txtQta.GotFocus
        YellowColor(txtQta)
    End Sub

    Private Sub txtQta_LostFocus(sender As Object, e As EventArgs) Handles txtQta.LostFocus
        WhiteColor(txtQta)
    End Sub

    Private Sub txtBarcodeSearch_TextChanged(sender As Object, e As EventArgs) Handles txtBarcodeSearch.TextChanged
    End Sub

    ''' <summary>
    ''' Enter in the quantity box does the same as the Inserisci button; SuppressKeyPress keeps the
    ''' key from reaching the box itself.
    ''' </summary>
    Private Sub txtQta_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True

            Dim nameTabSelected As String = TabPageArticoli.SelectedTab.Name

            Select Case nameTabSelected
                Case "SkArticoliCliente"
                    AggiungiArticoloCliente()
                    txtQta.Text = "1"
                    txtQta.Focus()
                    ' Selecting all lets the next typed quantity replace the old one.
                    txtQta.SelectAll()

                Case "SkArticoliInVisione"
                    AggiungiArticoloInVisione()
                    txtQta.Focus()
                    txtQta.SelectAll()
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Shows the warehouse and quantity panel only for the linked-articles tab; the approval tab
    ''' reloads its grid from the database on every click.
    ''' </summary>
    Private Sub TabPageArticoli_Click(sender As Object, e As EventArgs) Handles TabPageArticoli.Click
        Dim nameTabSelected As String = TabPageArticoli.SelectedTab.Name

        Select Case nameTabSelected

            Case "SkArticoliCliente"
                panMagazzinoEQTa.Visible = True
                txtQta.Enabled = True

            Case "SkArticoliInVisione"
                panMagazzinoEQTa.Visible = False
                PopolaDgArticoliInVisione()
        End Select
    End Sub

    Private Sub txtDescrizioneSearch_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizioneSearch.TextChanged
    End Sub

    ''' <summary>
    ''' Loads the customer's movements flagged InVisione, binds them with AutoGenerateColumns off so
    ''' only columns defined in the designer show, then sets each row's ColDaFatturare checkbox from
    ''' the hidden operation column.
    ''' </summary>
    Public Sub PopolaDgArticoliInVisione()
        Dim DsBOLLA As New DataSet
        Dim strSQL As String
        strSQL = "SELECT IDMovArticoli,IDArticolo,CodiceArticolo,Descrizione,SerialeLotto,Scadenza,DataOperazione,Causale,DataProduzioneLotto,InVIsione,IDMagazzino,IDTipologiaArticolo,Scaricato,PrezzoUnitario,IDAliqIva,PrzUnitarioIvato,AliqIva,IdFornitoreRiferimento,NomeFornitoreRiferimento,OperazioneArtInVisione FROM MovimentazioneArticoli WHERE IDAnagrafica = '" & _intIDAnagrafica & "' AND InVisione = 'True' "

        ' The customer filter uses _intIDAnagrafica inside the quoted text, so it is compared as a
        ' string literal.
        DsBOLLA = cl._DataSet(strSQL, "MovimentazioneArticoli")
        dgArtInVIsione.AutoGenerateColumns = False
        dgArtInVIsione.DataSource = DsBOLLA
        dgArtInVIsione.DataMember = "MovimentazioneArticoli"

        ' Loop through each row in the DataGridView
        For i As Integer = 0 To dgArtInVIsione.RowCount - 1
            ' Get the value from the hidden column
            Dim Operazione As String = dgArtInVIsione("_ColOperazioneArtInVisione", i).Value

            ' Values other than the two handled leave the checkbox as it was.
            Select Case Operazione

                Case "DaFatturare"
                    dgArtInVIsione("ColDaFatturare", i).Value = True

                Case "NonFatturato"
                    dgArtInVIsione("ColDaFatturare", i).Value = False

            End Select
        Next
    End Sub

    Private Sub txtCodArtSearch_GotFocus(sender As Object, e As EventArgs) Handles txtCodArtSearch.GotFocus
        YellowColor(txtCodArtSearch)
    End Sub

    Private Sub txtCodArtSearch_LostFocus(sender As Object, e As EventArgs) Handles txtCodArtSearch.LostFocus
        WhiteColor(txtCodArtSearch)
    End Sub

    Private Sub txtBarcodeSearch_GotFocus(sender As Object, e As EventArgs) Handles txtBarcodeSearch.GotFocus
        YellowColor(txtBarcodeSearch)
    End Sub

    Private Sub txtBarcodeSearch_LostFocus(sender As Object, e As EventArgs) Handles txtBarcodeSearch.LostFocus
        WhiteColor(txtBarcodeSearch)
    End Sub

    Private Sub txtDescrizioneSearch_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizioneSearch.GotFocus
        YellowColor(txtDescrizioneSearch)
    End Sub

    Private Sub txtDescrizioneSearch_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizioneSearch.LostFocus
        WhiteColor(txtDescrizioneSearch)
    End Sub

    ''' <summary>
    ''' Rebuilds the WHERE fragment from the search boxes and reloads the grid; errors are reported
    ''' and the grid keeps its previous content.
    ''' </summary>
    Private Sub ApplicaFiltroRicerca()
        Try
            Filtra(FiltroRicercaArticoliCliente())
        Catch ex As Exception
            MessageBox.Show("Errore durante l'applicazione del filtro articoli cliente." & vbCrLf & ex.Message,
                            "Articoli cliente",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Builds a chain of " AND ..." fragments to append after WHERE 1 = 1. Example: code "AB" with
    ''' opzCheIniziaPer checked gives " AND AC.CodArticoloASS LIKE 'AB%' ", unchecked gives '%AB%'.
    ''' A customer ID of 0 adds no customer restriction. The code filter tests the link's own code
    ''' column, the description filter tests the article table's description, and the barcode filter
    ''' always matches anywhere in the text.
    ''' </summary>
    Private Function FiltroRicercaArticoliCliente() As String

        Try
            Dim DoveCercare As New System.Text.StringBuilder

            If _intIDAnagrafica <> 0 Then DoveCercare.Append($" AND AC.IDAnagrafica = {_intIDAnagrafica} ")

            'filtri
            If txtCodArtSearch.Text.Trim <> "" Then
                If opzCheIniziaPer.Checked Then
                    DoveCercare.Append(" AND AC.CodArticoloASS LIKE '" & SqlSafe(txtCodArtSearch.Text.Trim) & "%' ")
                Else
                    DoveCercare.Append(" AND AC.CodArticoloASS LIKE '%" & SqlSafe(txtCodArtSearch.Text.Trim) & "%' ")
                End If
            End If

            If txtBarcodeSearch.Text.Trim <> "" Then
                DoveCercare.Append(" AND A.Barcode LIKE '%" & SqlSafe(txtBarcodeSearch.Text.Trim) & "%' ")
            End If

            If txtDescrizioneSearch.Text.Trim <> "" Then
                If opzCheIniziaPer.Checked Then
                    DoveCercare.Append(" AND A.Descrizione LIKE '" & SqlSafe(txtDescrizioneSearch.Text.Trim) & "%' ")
                Else
                    DoveCercare.Append(" AND A.Descrizione LIKE '%" & SqlSafe(txtDescrizioneSearch.Text.Trim) & "%' ")
                End If
            End If

            Return DoveCercare.ToString

        Catch ex As Exception
            MessageBox.Show("Errore durante la preparazione del filtro articoli cliente." & vbCrLf & ex.Message,
                            "Articoli cliente",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            ' On error the filter falls back to the customer restriction alone, so the grid still
            ' lists only that customer's links.
            If _intIDAnagrafica <> 0 Then Return $" AND AC.IDAnagrafica = {_intIDAnagrafica} "
            Return ""
        End Try

    End Function


    ''' <summary>
    ''' Builds and runs the query for the linked articles. Link values override article values and
    ''' empty strings count as missing, e.g. AC.UM '' with A.UM 'PZ' gives 'PZ'. The LEFT JOINs keep
    ''' links whose article or category is missing, and WHERE 1 = 1 lets each filter fragment begin
    ''' with AND. With limitaRecord the result is capped at MAX_ARTICOLI_AVVIO rows.
    ''' </summary>
    Private Function SQL_DT_ARTICOLI_CLIENTE_Form(strCondizAND As String,
                                               Optional strOrderBy As String = "AC.Descrizione",
                                               Optional limitaRecord As Boolean = False) As DataTable

        Try

            Dim sb As New System.Text.StringBuilder

            If limitaRecord Then
                sb.AppendLine($"SELECT TOP ({MAX_ARTICOLI_AVVIO})")
            Else
                sb.AppendLine("SELECT")
            End If

            sb.AppendLine("    AC.ID,")
            sb.AppendLine("    AC.IDAnagrafica,")
            sb.AppendLine("    AC.IDArticolo,")
            sb.AppendLine("    COALESCE(NULLIF(AC.CodArticoloASS, ''), A.CodiceArticolo, '') AS CodArticoloASS,")
            sb.AppendLine("    COALESCE(NULLIF(AC.Descrizione, ''), A.Descrizione, '') AS Descrizione,")
            sb.AppendLine("    COALESCE(NULLIF(AC.UM, ''), A.UM, '') AS UM,")
            sb.AppendLine("    ISNULL(AC.IDcategorie, A.IDcategorie) AS IDcategorie,")
            sb.AppendLine("    ISNULL(AC.IDCodiceIVA, A.IDCodiceIva) AS IDCodiceIVA,")
            sb.AppendLine("    ISNULL(AC.Prezzo, 0) AS Prezzo,")
            sb.AppendLine("    ISNULL(AC.Sconto1ASS, 0) AS Sconto1ASS,")
            sb.AppendLine("    ISNULL(AC.Sconto2ASS, 0) AS Sconto2ASS,")
            sb.AppendLine("    ISNULL(AC.Sconto3ASS, 0) AS Sconto3ASS,")
            sb.AppendLine("    ISNULL(AC.PrezzoScontatoASS, 0) AS PrezzoScontatoASS,")
            sb.AppendLine("    ISNULL(AC.Abilita, 0) AS Abilita,")
            sb.AppendLine("    ISNULL(AC.IDMagazzino, A.IDMagazzinoAssociato) AS IDMagazzino,")
            sb.AppendLine("    ISNULL(A.Barcode, '') AS Barcode,")
            sb.AppendLine("    ISNULL(C.categoria, '') AS categoria")
            sb.AppendLine("FROM ARTICOLI_CLIENTE AC")
            sb.AppendLine("LEFT JOIN ARTICOLI A")
            sb.AppendLine("    ON A.IDArticolo = AC.IDArticolo")
            sb.AppendLine("LEFT JOIN CATEGORIE C")
            sb.AppendLine("    ON C.IDcategorie = ISNULL(AC.IDcategorie, A.IDcategorie)")
            sb.AppendLine("WHERE 1 = 1")

            ' Len2 is used as a condition here: any non-zero length adds the fragment or the ORDER
            ' BY.
            If Len2(strCondizAND) Then sb.AppendLine(strCondizAND)
            If Len2(strOrderBy) Then sb.AppendLine("ORDER BY " & strOrderBy)

            Dim ds As DataSet = cl._DataSet(sb.ToString, "ARTICOLI_CLIENTE")

            ' An empty DataTable, never Nothing, is returned on failure, so the grid binding that
            ' follows always gets a table.
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return New DataTable

            Dim dt As DataTable = ds.Tables("ARTICOLI_CLIENTE")
            ' The price, discount and VAT columns are opened for writing so the price refresh can
            ' store new values in them.
            RendiScrivibiliColonnePrezzo(dt)

            Return dt

        Catch ex As Exception
            MessageBox.Show("Errore durante il caricamento degli articoli associati al cliente." & vbCrLf & ex.Message,
                            "Articoli cliente",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Return New DataTable
        End Try

    End Function

    ''' <summary>
    ''' Clears ReadOnly only on the listed columns that exist; names missing from the table are
    ''' skipped.
    ''' </summary>
    Private Sub RendiScrivibiliColonnePrezzo(dt As DataTable)

        Try
            If dt Is Nothing Then Exit Sub

            Dim colonneScrivibili() As String = {
                "Prezzo",
                "Sconto1ASS",
                "Sconto2ASS",
                "Sconto3ASS",
                "PrezzoScontatoASS",
                "IDCodiceIVA"
            }

            For Each nomeColonna As String In colonneScrivibili
                If dt.Columns.Contains(nomeColonna) Then
                    dt.Columns(nomeColonna).ReadOnly = False
                End If
            Next

        Catch ex As Exception
            MessageBox.Show("Errore durante la preparazione delle colonne prezzo." & vbCrLf & ex.Message,
                            "Articoli cliente",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Loads the linked articles for the given filter, binds them, refreshes prices unless the
    ''' stored link prices are chosen, then updates the record-limit info and the article count and
    ''' hides the ID column.
    ''' </summary>
    Sub Filtra(strCondizAND As String)

        Try
            dgArtAssociati.AutoGenerateColumns = False
            Dim limitaRecord As Boolean = UsaLimiteRecordAvvio()
            ' The empty argument keeps the default ordering by AC.Descrizione.
            Dim dt As DataTable = SQL_DT_ARTICOLI_CLIENTE_Form(strCondizAND,, limitaRecord)
            ' Binding must come before the price refresh, because AggiornaPrezziDatagrid exits
            ' when the grid has no rows.
            dgArtAssociati.DataSource = dt
            AggiornaVisibilitaFiltroDataUltimoPrezzo()

            If OpzionePrezziCorrente() <> "opzPrzEScAssociati" Then
                AggiornaPrezziDatagrid()
            End If

            ' The row count passed here is the one after binding, so it reflects any TOP limit.
            AggiornaInfoLimiteRecord(limitaRecord, dgArtAssociati.RowCount)
            AggiornaConteggioArticoliCliente()

            If dgArtAssociati.Columns.Contains("ID") Then dgArtAssociati.Columns("ID").Visible = False
        Catch ex As Exception
            MessageBox.Show("Errore durante il caricamento degli articoli associati al cliente." & vbCrLf & ex.Message,
                            "Articoli cliente",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Recomputes the prices shown in the linked grid according to the selected price option:
    ''' listino with named-customer discounts or the customer's last document; opzPrzEScAssociati
    ''' keeps the stored link prices and any other option only refreshes the grid.
    ''' </summary>
    Public Sub AggiornaPrezziDatagrid()

        If dgArtAssociati Is Nothing OrElse dgArtAssociati.RowCount = 0 Then Exit Sub
        Dim opzionePrezzi As String = OpzionePrezziCorrente()
        AggiornaVisibilitaFiltroDataUltimoPrezzo()

        If opzionePrezzi = "opzPrzEScAssociati" Then
            Exit Sub
        End If

        Dim dtRighe As DataTable = DataTableArticoliAssociati()
        If dtRighe Is Nothing OrElse dtRighe.Rows.Count = 0 Then Exit Sub

        Try
            ' The waiting indicator and SuspendLayout are undone in Finally, so they are released
            ' even when a price update fails.
            MostraAttesaPrezzi()
            dgArtAssociati.SuspendLayout()
            Select Case opzionePrezzi
                Case "opzPrzListinoEScNominativo"
                    AggiornaPrezziDaListinoEScontiNominativo(dtRighe, RecuperaIDListinoDaOwner())

                Case "opzUltimoPrezzoCliente"
                    AggiornaPrezziDaUltimoDocumentoCliente(dtRighe)

            End Select

            dgArtAssociati.Refresh()
            If dgArtAssociati.Columns.Contains("ID") Then dgArtAssociati.Columns("ID").Visible = False

        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento dei prezzi degli articoli cliente." & vbCrLf & ex.Message,
                            "Articoli cliente",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Finally
            ' ResumeLayout has its own Try so that NascondiAttesaPrezzi always runs, even if
            ' resuming the layout throws.
            Try
                dgArtAssociati.ResumeLayout()
            Catch
            End Try
            NascondiAttesaPrezzi()
        End Try

    End Sub


End Class
