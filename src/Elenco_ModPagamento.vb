Imports System.Data.SqlClient

''' <summary>
''' Grid on the left lists every payment method, and the panel on the right edits the one whose row
''' was last entered. Entering a row reloads the panel from the database and switches Salva into
''' update mode. Instalment rows in dgRate are written to TabRatePagamenti as soon as they are
''' edited, added or deleted, independently of Salva. The form also acts as a picker: the chosen ID
''' leaves through intElementoSel.
''' </summary>
Public Class Elenco_ModPagamento
    ''' <summary>
    ''' Index of the grid row last entered or selected; Modifica writes the new description and
    ''' default flag back into this row's cells instead of reloading the grid.
    ''' </summary>
    Dim numriga As Integer
    ''' <summary>
    ''' ID of the method shown in the panel, with 0 meaning none; every query on the method and its
    ''' instalments, and every update or delete, is keyed on this value.
    ''' </summary>
    Dim intIDModPagamento As Integer
    ''' <summary>
    ''' Set True only by SelezionaVoce; FormClosing reads it to decide whether intElementoSel keeps
    ''' the chosen ID or is reset to 0.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    Dim valPredefinito As Boolean
    ''' <summary>
    ''' Credit target written by both Inserisci and Modifica, taken from cmbAccreditoIn and forced
    ''' to "Cassa" when the combo is empty.
    ''' </summary>
    Dim strAccreditoIn As String
    ''' <summary>
    ''' True makes Salva insert a new row, False makes it update intIDModPagamento; RowEnter sets it
    ''' False on every row change.
    ''' </summary>
    Public Registra As Boolean

    Private Sub Elenco_ModPagamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Registra is set before the grid is filled, so when RowEnter loads a bound row the form
        ' ends up in update mode for the row shown in the panel. The type combo is bound first, so
        ' binding it cannot replace the type RowEnter loads for that row.
        Icon = VariabiliGlobali.IconaProgramma
        '--- imposta le righe del datagrid un po piu grandi
        dgGrid.RowTemplate.Height = 22
        PopolaTipoPagamentoFattPA()
        Registra = True
        Filtra("ORDER BY descrizione")

    End Sub

    ''' <summary>
    ''' RowEnter copies each browsed row's ID into intElementoSel, so without this reset closing the
    ''' form without choosing would still hand the last browsed ID to the caller.
    ''' </summary>
    Private Sub Elenco_ModPagamento_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub

    ''' <summary>
    ''' strID is a SQL clause passed as is to SQL_DSTabModalitaPagamento, for example "ORDER BY
    ''' descrizione"; Nothing reloads without a clause. With no rows the panel, Salva and Elimina
    ''' are disabled and greyed, otherwise they are re-enabled.
    ''' </summary>
    Public Sub Filtra(strID As String)

        '---  posizione nell'elenco nella griglia
        dgGrid.AutoGenerateColumns = False
        '--- apre l'elenco in un  DataGridView
        dgGrid.DataSource = SQL_DSTabModalitaPagamento(strID)
        ' AutoGenerateColumns is off, so only the designer columns appear, bound through their
        ' DataPropertyName to this table of the returned DataSet.
        dgGrid.DataMember = "TabModalitaPagamento"
        '---  verifica che il datagrid
        '    se non ha righe svuota tutti i campi
        '-----  se è vuoto

        If dgGrid.RowCount = 0 Then
            panInsert.Enabled = False
            pulisciCampi()
            panInsert.Enabled = False
            btnInsert.Enabled = False
            btnDel.Enabled = False
            btnInsert.BackColor = SystemColors.InactiveCaption
            btnDel.BackColor = SystemColors.InactiveCaption
            Exit Sub
        End If
        '-----
        panInsert.Enabled = True
        btnInsert.Enabled = True
        btnDel.Enabled = True
        btnInsert.BackColor = Color.GhostWhite
        btnDel.BackColor = Color.GhostWhite
    End Sub

    Public Sub InserisciModificaRiga()

        ' Privilege 33 is checked for the connected user before either inserting or updating.
        If verificaPrivilegi(33, intIDUtenteConnesso) = False Then Exit Sub
        If Registra = True Then
            Inserisci()
            SpostaUltimoRecord()
            Exit Sub
        End If
        Dim Messaggio As String
        ' The DialogResult is kept as its numeric text and compared with vbYes and vbNo, whose
        ' values equal DialogResult.Yes and No; any other answer does nothing.
        Messaggio = (MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo))
        If Messaggio = vbYes Then
            '---- CASO modifica modalità pagamento
            Modifica()
            Exit Sub
        End If
        If Messaggio = vbNo Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Reads the panel, applies defaults (AccreditoIn "Cassa", bank 0, added days 0 when blank),
    ''' inserts one row with parameters, then reloads the grid and moves to its last row. Any
    ''' exception, including a non-integer in the bank ID or days text, is shown in a message box.
    ''' </summary>
    Public Sub Inserisci()
        Try
            Dim StrDescrizione As String
            Dim strTipoPagamento As String
            Dim intIDbanca As Integer
            Dim intNumGiorniAdd As Integer
            Dim bolopzGiorniAdd As Boolean

            StrDescrizione = Trim(txtDescrizione.Text)
            strTipoPagamento = Trim(cmbTipoPagamento.Text)
            Dim chpagimm, chPagPredef As Boolean
            strAccreditoIn = cmbAccreditoIn.Text
            chpagimm = opzPagImmediato.Checked
            chPagPredef = opzPredefinito.Checked
            If Len2(cmbAccreditoIn.Text) = 0 Then
                strAccreditoIn = "Cassa"
                cmbAccreditoIn.Text = strAccreditoIn
            End If
            '-------------------------------------
            If chPagPredef = True Then SQL_ImpostaPredefinto_FALSE()
            '----banca associata
            If Len2(txtIDBancaNs.Text) = 0 Then
                intIDbanca = 0
            Else
                intIDbanca = Convert.ToInt32(txtIDBancaNs.Text)
            End If
            '------------numero di giorni aggiunti---------------------
            If opzPagaNGIorniDopo.Checked = True Then bolopzGiorniAdd = True Else bolopzGiorniAdd = False
            If Len2(txtNumGiorniAggiunti.Text) = 0 Then
                intNumGiorniAdd = 0
            Else
                intNumGiorniAdd = Convert.ToInt32(txtNumGiorniAggiunti.Text)
            End If

            '------- formula sql
            Dim Insert As String = "INSERT INTO TabModalitaPagamento " _
                                   & "([descrizione],[Predefinito],[AccreditoIn],[PagamentoImmediato], [TipoPagamento], [IDBanca], [nGiorniAdd], [opzGiorniAdd]) " _
                                   & "VALUES (@descrizione,  @Predefinito, @AccreditoIn, @PagamentoImmediato, @TipoPagamento, @IDBanca, @nGiorniAdd, @opzGiorniAdd) "

            '---valori inseriti
            Using Connessione As New SqlConnection(DB_connessione.GetConnectionString)
                Dim com As New SqlCommand(Insert, Connessione)
                com.Parameters.AddWithValue("@descrizione", StrDescrizione)
                com.Parameters.AddWithValue("@Predefinito", chPagPredef)
                com.Parameters.AddWithValue("@AccreditoIn", strAccreditoIn)
                com.Parameters.AddWithValue("@PagamentoImmediato", chpagimm)
                com.Parameters.AddWithValue("@TipoPagamento", strTipoPagamento)
                com.Parameters.AddWithValue("@IDBanca", intIDbanca)
                com.Parameters.AddWithValue("@nGiorniAdd", intNumGiorniAdd)
                com.Parameters.AddWithValue("@opzGiorniAdd", bolopzGiorniAdd)
                Try
                    Connessione.Open()
                    Dim rowsaffected As Integer = com.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsaffected)
                    Connessione.Close()
                Catch ex As System.Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
            '--- riporta rgriglia all'ultima riga
            Filtra(Nothing)
            Dim rwid As Integer
            rwid = dgGrid.Rows.Count - 1
            ' Column 1 is used because column 0 holds the hidden ID, and a hidden cell cannot
            ' become the current cell.
            dgGrid.CurrentCell = dgGrid(1, rwid)

        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the method in intIDModPagamento with the same field rules as Inserisci, then patches
    ''' the current grid row in place rather than reloading, so the grid order and position stay as
    ''' they were.
    ''' </summary>
    Public Sub Modifica()
        If dgGrid.RowCount = 0 Then Exit Sub
        ' For an Integer, comparing with Nothing is the same as comparing with 0, so both tests
        ' stop the update when no method is loaded.
        If intIDModPagamento = 0 Or intIDModPagamento = Nothing Then Exit Sub
        Dim rwid As Integer = dgGrid.CurrentRow.Index
        Dim StrDescrizione As String
        Dim strTipoPagamento As String
        Dim intIDbanca As Integer
        Dim intNumGiorniAdd As Integer
        Dim bolopzGiorniAdd As Boolean
        StrDescrizione = Trim(txtDescrizione.Text)
        strTipoPagamento = Trim(cmbTipoPagamento.Text)

        Try
            '----banca associata
            If Len2(txtIDBancaNs.Text) = 0 Then
                intIDbanca = 0
            Else
                intIDbanca = Convert.ToInt32(txtIDBancaNs.Text)
            End If
            '----numero di giorni aggiunti
            If opzPagaNGIorniDopo.Checked = True Then bolopzGiorniAdd = True Else bolopzGiorniAdd = False
            If Len2(txtNumGiorniAggiunti.Text) = 0 Then
                intNumGiorniAdd = 0
            Else
                intNumGiorniAdd = Convert.ToInt32(txtNumGiorniAggiunti.Text)
            End If
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Dim chpagimm, chPagPredef, chGiorniAdd As Boolean
        strAccreditoIn = cmbAccreditoIn.Text
        chpagimm = opzPagImmediato.Checked
        chPagPredef = opzPredefinito.Checked
        chGiorniAdd = opzPagaNGIorniDopo.Checked
        If Len2(cmbAccreditoIn.Text) = 0 Then
            strAccreditoIn = "Cassa"
            cmbAccreditoIn.Text = strAccreditoIn
        End If
        '-------------------------------------
        If chPagPredef = True Then SQL_ImpostaPredefinto_FALSE()


        '-------
        '--- formula sql
        Dim updt As String = "UPDATE TabModalitaPagamento SET " _
                             & "[descrizione] = @descrizione " _
                             & ",[IDBanca] = @IDBanca " _
                             & ",[nGiorniAdd] = @nGiorniAdd " _
                             & ",[opzGiorniAdd] = @opzGiorniAdd " _
                             & ",[Predefinito] = @Predefinito " _
                             & ",[AccreditoIn] = @AccreditoIn " _
                             & ",[PagamentoImmediato] = @PagamentoImmediato " _
                             & ",[TipoPagamento] = @TipoPagamento  " _
                             & "WHERE IDModPagamento = @IDModPagamento"

        '---valori modificati
        Using Connessione As New SqlConnection(DB_connessione.GetConnectionString)
            Dim com As New SqlCommand(updt, Connessione)
            com.Parameters.AddWithValue("@descrizione", StrDescrizione)
            com.Parameters.AddWithValue("@Predefinito", chPagPredef)
            com.Parameters.AddWithValue("@AccreditoIn", strAccreditoIn)
            com.Parameters.AddWithValue("@PagamentoImmediato", chpagimm)
            com.Parameters.AddWithValue("@TipoPagamento", strTipoPagamento)
            com.Parameters.AddWithValue("@IDBanca", intIDbanca)
            com.Parameters.AddWithValue("@nGiorniAdd", intNumGiorniAdd)
            com.Parameters.AddWithValue("@opzGiorniAdd", bolopzGiorniAdd)
            com.Parameters.AddWithValue("@IDModPagamento", intIDModPagamento)
            Try
                Connessione.Open()
                Dim rowsaffected As Integer = com.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsaffected)
                Connessione.Close()
            Catch ex As System.Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
        '--- si riposiziona nella griglia
        dgGrid.CurrentCell = dgGrid(1, rwid)
        dgGrid.Item("col_descrizione", numriga).Value = StrDescrizione
        dgGrid.Item("col_Predefinito", numriga).Value = chPagPredef
        ' Row 0 can stay highlighted after the cell changes, so it is deselected and the edited
        ' row is selected again explicitly.
        dgGrid.Rows(0).Selected = False
        dgGrid.CurrentCell = dgGrid(1, rwid)
        dgGrid.Rows(rwid).Selected = True
        txtID.Text = intIDModPagamento
    End Sub

    ''' <summary>
    ''' Returns True only when no document in TabDocumenti uses the method and it is not the
    ''' default. A method used in documents and also marked default gets both reasons in one
    ''' message; an unset reason is Nothing and prints as an empty line.
    ''' </summary>
    Public Function EliminaSeNonUtilizzataInDoc(intIDModPag As Integer) As Boolean
        Dim strMess1, strMess2 As String
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti WHERE IDModPagamento = '" & intIDModPag & "'", Nothing) >= 1 Then
            EliminaSeNonUtilizzataInDoc = False
            strMess1 = "E' utilizzata nei documenti di Vendita/Acquisto."
        Else
            EliminaSeNonUtilizzataInDoc = True
        End If
        If cl.sqlScalar_bit("SELECT Predefinito FROM TabModalitaPagamento WHERE IDModPagamento = '" & intIDModPag & "'") = True Then
            EliminaSeNonUtilizzataInDoc = False
            strMess2 = "E' impostata come predefinita."
        End If

        If EliminaSeNonUtilizzataInDoc = False Then MessageBox.Show("La modalità di pagamento non può essere eliminata per il seguente motivo:" & vbNewLine & vbNewLine _
                                                                    & strMess1 & vbNewLine & strMess2 & "", " ATTENZIONE Eliminazione non consentita ", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Function

    ''' <summary>
    ''' After confirmation and the usage check, the method row is deleted first, then its
    ''' instalments, and the grid is reloaded in description order, which fires RowEnter on whatever
    ''' row becomes current.
    ''' </summary>
    Public Sub EliminaRigaCorrente()
        If verificaPrivilegi(33, intIDUtenteConnesso) = False Then Exit Sub
        Dim Messaggio As String
        Messaggio = MessageBox.Show("Vuoi eliminare il record corrente?", "conferma eliminazione", MessageBoxButtons.YesNo)
        If Messaggio = vbYes Then
            If EliminaSeNonUtilizzataInDoc(intIDModPagamento) = True Then
                Dim rwid As Integer = dgGrid.CurrentRow.Index
                Elimina(intIDModPagamento)
                '-----
                cl._sql_comando("DELETE FROM [TabRatePagamenti] WHERE IDModPagamento ='" & intIDModPagamento & "'", "")
                Filtra("ORDER BY descrizione")
            End If
        End If
        If Messaggio = vbNo Then


        End If
    End Sub

    ''' <summary>
    ''' Deletes only the TabModalitaPagamento row; its instalments are removed by the caller.
    ''' </summary>
    Public Sub Elimina(intID As Integer)
        '--- apro la connessione
        Dim strSql As String
        Dim con As New SqlConnection(DB_connessione.GetConnectionString)
        '-----
        con.Open()
        strSql = "DELETE FROM TabModalitaPagamento " _
                 & " WHERE IDModPagamento = @IDModPagamento"
        Dim cmd As SqlCommand = New SqlCommand(strSql, con)
        cmd.Parameters.AddWithValue("@IDModPagamento", intID)
        cmd.ExecuteNonQuery()
        '---
        con.Close()
    End Sub

    ''' <summary>
    ''' Column 1, the visible description, is used since the ID column is hidden.
    ''' </summary>
    Public Sub SpostaUltimoRecord()
        If dgGrid.RowCount = 0 Then
            Exit Sub
        End If
        Dim intUltimaRiga As Integer
        intUltimaRiga = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid(1, intUltimaRiga)
    End Sub

    ''' <summary>
    ''' Column 0 is the hidden IDModPagamento column; its value becomes the selection handed to
    ''' callers, the key for every later query, and the text of txtID.
    ''' </summary>
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then
            Exit Sub
        End If
        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intIDModPagamento = dgGrid.Item(0, e.RowIndex).Value
        txtID.Text = dgGrid.Item(0, e.RowIndex).Value
        numriga = 0
        numriga = e.RowIndex
        '--- carica nei text box il contenuto dal datagrid
        PopolaTextBox()
        '------ modifica il bottone
        btnInsert.Text = "Modifica"
        '------
        Registra = False
    End Sub

    ''' <summary>
    ''' Reloads the panel from the database for intIDModPagamento rather than from grid cells, so
    ''' the bank, days and electronic-invoice type reflect stored values. With ID 0 the fields are
    ''' cleared first and the query still runs; with no matching row the fields are left as they
    ''' are.
    ''' </summary>
    Public Sub PopolaTextBox()
        If intIDModPagamento = 0 Then pulisciCampi()
        Dim dr As DataSet = SQL_DSTabModalitaPagamento("WHERE IDModPagamento= '" & intIDModPagamento & "'")
        Dim Predefinto, chopzGiorniAdd As Boolean
        For i = 0 To dr.Tables(0).Rows.Count - 1
            txtID.Text = dr.Tables(0).Rows(i)("IDModPagamento")
            txtDescrizione.Text = dr.Tables(0).Rows(i)("descrizione").ToString
            cmbAccreditoIn.Text = dr.Tables(0).Rows(i)("AccreditoIn")
            Predefinto = dr.Tables(0).Rows(i)("Predefinito")
            chopzGiorniAdd = dr.Tables(0).Rows(i)("opzGiorniAdd")
            opzPagImmediato.Checked = dr.Tables(0).Rows(i)("PagamentoImmediato")
            opzPredefinito.Checked = Predefinto
            If Predefinto = True Then
                ' A method that is already default cannot be unticked here; it stops being default
                ' only when another method is saved as default.
                opzPredefinito.Enabled = False
            Else
                opzPredefinito.Enabled = True
            End If
            opzPagaNGIorniDopo.Checked = dr.Tables(0).Rows(i)("opzGiorniAdd")
            If dr.Tables(0).Rows(i)("IDBanca") Is DBNull.Value Then
                txtBancaAzienda.Text = Nothing
                txtIDBancaNs.Text = Nothing
            Else
                txtIDBancaNs.Text = dr.Tables(0).Rows(i)("IDBanca")
                ' Bank name and IBAN come from two separate lookups on TabBanche by the stored ID.
                txtBancaAzienda.Text = cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = '" & Convert.ToInt32(txtIDBancaNs.Text) & "'")
                lblIban.Text = "Iban: " & cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = '" & Convert.ToInt32(txtIDBancaNs.Text) & "'")
            End If
            opzPagaNGIorniDopo.Checked = chopzGiorniAdd
            If dr.Tables(0).Rows(i)("nGiorniAdd") Is DBNull.Value Then
                ' A NULL day count is shown as "0", which Inserisci and Modifica then save back as
                ' 0.
                txtNumGiorniAggiunti.Text = "0"
            Else
                txtNumGiorniAggiunti.Text = dr.Tables(0).Rows(i)("nGiorniAdd")
            End If
            '------ popola la popolnafine
            If dr.Tables(0).Rows(i)("TipoPagamento") Is DBNull.Value Then
                cmbTipoPagamento.Text = Nothing
                lblDescrModPag.Text = Nothing
            Else
                ' TipoPagamento is stored as the description text, so it is shown only while a
                ' TabCodificaFattPA row with that exact description still exists; otherwise the
                ' combo and code label are blanked. Single quotes are doubled because the text is
                ' placed inside a SQL literal.
                Dim strTipoFatt As String = Trim(dr.Tables(0).Rows(i)("TipoPagamento").ToString)
                Dim strTipoFattSql As String = Replace(strTipoFatt, "'", "''")
                Dim strSQL1 As String = "SELECT COUNT(*) FROM TabCodificaFattPA  WHERE Descrizione = '" & strTipoFattSql & "'"
                Dim intn1 As String = cl._sqlScalar_int(strSQL1, Nothing)
                If intn1 = 0 Then
                    cmbTipoPagamento.Text = Nothing
                    lblDescrModPag.Text = Nothing
                Else
                    cmbTipoPagamento.Text = strTipoFatt
                    Dim strcodifica As String = cl.sqlScalar_str("SELECT Codifica FROM TabCodificaFattPA WHERE Descrizione = '" & strTipoFattSql & "'")
                    lblDescrModPag.Text = strcodifica
                End If
            End If
            ' Both run inside the loop, so they see the values just loaded; LeggRateInTab also
            ' rewrites txtInsScadenze from the stored instalments.
            checkNUmGiorniAdd()
            LeggRateInTab()
        Next
        dr = Nothing
    End Sub

    ''' <summary>
    ''' Binds dgRate to the current method's instalments in IDRata order, then rebuilds the
    ''' slash-separated summary in txtInsScadenze to match.
    ''' </summary>
    Public Sub LeggRateInTab()
        '---
        Dim strSql As String
        strSql = "SELECT * FROM TabRatePagamenti WHERE IDModPagamento = '" & intIDModPagamento & "' Order By IDRata"
        Dim ds As New DataSet
        ds = cl._DataSet(strSql, "TabRatePagamenti")
        dgRate.AutoGenerateColumns = False
        dgRate.DataSource = ds
        dgRate.DataMember = "TabRatePagamenti"
        '----
        aggInfoRate()
    End Sub

    ''' <summary>
    ''' Shows DlgInsModPag modally with this form as owner; this method does nothing after the
    ''' dialog closes.
    ''' </summary>
    Public Sub Nuovo()
        '---apertura form per inserimento dati
        Dim NuovoInserimento As New DlgInsModPag With {
            .Owner = Me
        }
        NuovoInserimento.ShowDialog()
    End Sub

    ''' <summary>
    ''' Resets the panel to an empty method: ID 0, no bank, 0 added days, unticked options, no
    ''' instalments. The days box ends disabled because its checkbox is now unticked; cmbAccreditoIn
    ''' and lblDescrModPag keep their previous contents.
    ''' </summary>
    Public Sub pulisciCampi()
        txtID.Text = Nothing
        txtDescrizione.Text = Nothing
        lblIban.Text = "Iban: "
        txtBancaAzienda.Text = Nothing
        txtIDBancaNs.Text = Nothing
        txtInsScadenze.Text = Nothing
        opzPagaNGIorniDopo.Checked = Nothing
        txtNumGiorniAggiunti.Text = "0"
        opzPagImmediato.Checked = Nothing
        opzPredefinito.Checked = Nothing
        cmbTipoPagamento.Text = Nothing
        intIDModPagamento = 0
        dgRate.DataSource = Nothing
        checkNUmGiorniAdd()
    End Sub

    ''' <summary>
    ''' The focus handlers below only switch each field's background between yellow and white.
    ''' </summary>
    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub cmbAccreditoIn_GotFocus(sender As Object, e As EventArgs) Handles cmbAccreditoIn.GotFocus
        YellowColor(cmbAccreditoIn)
    End Sub

    Private Sub cmbTipoPagamento_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoPagamento.GotFocus
        YellowColor(cmbTipoPagamento)
    End Sub

    Private Sub cmbAccreditoIn_LostFocus(sender As Object, e As EventArgs) Handles cmbAccreditoIn.LostFocus
        WhiteColor(cmbAccreditoIn)
    End Sub

    Private Sub cmbTipoPagamento_LostFocus(sender As Object, e As EventArgs) Handles cmbTipoPagamento.LostFocus
        WhiteColor(cmbTipoPagamento)
    End Sub

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If
    End Sub

    Private Sub btnSeleziona_Click(sender As Object, e As EventArgs) Handles btnSeleziona.Click
        SelezionaVoce()
    End Sub
    ''' <summary>
    ''' RowCount compared with Nothing is a test for 0 rows. The current row's column 0 ID goes to
    ''' intElementoSel and VoceSelezionata is set so FormClosing keeps it; the form closes unless
    ''' its owner is named "PannelloPrincipale".
    ''' </summary>
    Public Sub SelezionaVoce()
        If dgGrid.RowCount = Nothing Then
            VoceSelezionata = False
            Exit Sub
        End If
        VoceSelezionata = True
        '--------- individua il numero della riga attiva nel Datagrid
        numriga = dgGrid.CurrentRow.Index
        intElementoSel = dgGrid(0, numriga).Value
        '---
        If Me.Owner.Name <> "PannelloPrincipale" Then
            '--- chiude il form se non richiamato dal pannello principale
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' An empty handler stops DataGridView from showing its default error dialog for binding errors
    ''' in this grid.
    ''' </summary>
    Private Sub DBGridPagamento_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgGrid.DataError

    End Sub

    ''' <summary>
    ''' Fills the electronic-invoice type combo with codifications of type 'MP'; Descrizione is the
    ''' text later saved as TipoPagamento, and IDCodifica is the value read in
    ''' SelectionChangeCommitted.
    ''' </summary>
    Public Sub PopolaTipoPagamentoFattPA()
        Dim ds As New DataSet
        Dim clDat As New ClDatiDocumento
        clDat.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")
        ds = clDat.DS_TabCodificaFattPA
        '----
        cmbTipoPagamento.DataSource = ds.Tables("TabCodificaFattPA")
        cmbTipoPagamento.DisplayMember = "Descrizione"
        cmbTipoPagamento.ValueMember = "IDCodifica"
        '----
    End Sub

    ''' <summary>
    ''' Opens DlgRegimiFiscali as a picker restricted to 'MP' codifications. intElementoSel is
    ''' cleared first so a 0 afterwards means nothing was chosen, in which case the previous type
    ''' and code are put back. Otherwise the chosen row fills the combo text and code label; any
    ''' exception is ignored.
    ''' </summary>
    Private Sub btnModPagamento_Click(sender As Object, e As EventArgs) Handles btnModPagamento.Click
        Try
            Dim clDat As New ClDatiDocumento
            intElementoSel = Nothing
            Dim vartipopag As String = Trim(cmbTipoPagamento.Text)
            Dim varcodifica As String = Trim(lblDescrModPag.Text)
            Dim apridlg As New DlgRegimiFiscali With {
                .Owner = Me
            }
            apridlg.lblModalitàPagamento.Visible = True
            apridlg.lblModalitàPagamento.Text = "Associa alla modalità di pagamento:" & vbNewLine & Trim(txtDescrizione.Text)
            apridlg.clFatt.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")
            apridlg.ShowDialog()
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                cmbTipoPagamento.Text = vartipopag
                lblDescrModPag.Text = varcodifica
                Exit Sub
            End If
            clDat.DSTabCodificaFattPA("WHERE IDCodifica='" & intElementoSel & "'")
            Dim ds As New DataSet
            ds = clDat.DS_TabCodificaFattPA
            For i = 0 To ds.Tables(0).Rows.Count - 1
                cmbTipoPagamento.Text = ds.Tables(0).Rows(i)("Descrizione").ToString
                lblDescrModPag.Text = ds.Tables(0).Rows(i)("Codifica").ToString
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fires only on a user choice, not on programmatic changes, and refreshes the code label for
    ''' the chosen IDCodifica; conversion or query errors are ignored.
    ''' </summary>
    Private Sub cmbTipoPagamento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipoPagamento.SelectionChangeCommitted
        Try
            Dim ds As New DataSet
            Dim clDat As New ClDatiDocumento
            '----
            Dim intSelID As Integer = Convert.ToInt32(cmbTipoPagamento.SelectedValue)
            clDat.DSTabCodificaFattPA("WHERE IDCodifica='" & intSelID & "'")
            ds = clDat.DS_TabCodificaFattPA
            For i = 0 To ds.Tables(0).Rows.Count - 1
                cmbTipoPagamento.Text = ds.Tables(0).Rows(i)("Descrizione").ToString
                lblDescrModPag.Text = ds.Tables(0).Rows(i)("Codifica").ToString
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the default flag on every row in the table, then unticks the matching grid cells so
    ''' the grid agrees without reloading.
    ''' </summary>
    Public Sub SQL_ImpostaPredefinto_FALSE()
        '------
        cl._sql_comando("UPDATE TabModalitaPagamento SET Predefinito = 'False' WHERE Predefinito = 'True'", "")
        For Each r As DataGridViewRow In dgGrid.Rows
            '---
            If r.Cells("col_Predefinito").Value = True Then
                r.Cells("col_Predefinito").Value = False
            End If
        Next
        '------
    End Sub

    Private Sub dgGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.CellClick
        If dgGrid.Rows.Count = 0 Then Exit Sub
        '----------
        Dim varRiga As Integer = dgGrid.CurrentRow.Index
        Dim numcolonna As Integer = dgGrid.CurrentCell.ColumnIndex
        Dim varId As Integer = dgGrid.Item("col_IDModPagamento", varRiga).Value


        '----------
    End Sub

    ''' <summary>
    ''' A double-click counts as choosing the method only on the description column; other columns
    ''' do nothing.
    ''' </summary>
    Private Sub dgGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.CellDoubleClick
        If dgGrid.Rows.Count = 0 Then Exit Sub
        '----------
        Dim varRiga As Integer = dgGrid.CurrentRow.Index
        Dim numcolonna As Integer = dgGrid.CurrentCell.ColumnIndex
        '----------
        Dim colDescrizione As Integer = dgGrid.Rows(varRiga).Cells("col_descrizione").ColumnIndex
        '---------------------------

        If colDescrizione = numcolonna Then

            SelezionaVoce()


        End If
        '---------------------------
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    ''' <summary>
    ''' Both the description and the electronic-invoice type must be non-empty before the save is
    ''' routed to insert or update.
    ''' </summary>
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        '--- pulsante inserimento
        '----controlli ------
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If
        If Len2(cmbTipoPagamento.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire il tipo di Pagamento.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbTipoPagamento.Focus()
            Exit Sub
        End If
        InserisciModificaRiga()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub txtInsScadenze_GotFocus(sender As Object, e As EventArgs) Handles txtInsScadenze.GotFocus
        YellowColor(txtInsScadenze)
    End Sub

    Private Sub txtInsScadenze_LostFocus(sender As Object, e As EventArgs) Handles txtInsScadenze.LostFocus
        WhiteColor(txtInsScadenze)
    End Sub

    ''' <summary>
    ''' Lets through digits, '/', backspace (8) and 24; anything else becomes Chr(0). A '/' is
    ''' refused as the first character or right after another '/', so "30" plus '/' then '/' gives
    ''' "30/". Enter, being below 47, is blanked too, but first triggers the instalment button.
    ''' </summary>
    Private Sub txtInsScadenze_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInsScadenze.KeyPress
        Dim sAsciiCode As Short = Asc(e.KeyChar)
        '--  allow only alphanumeric characters
        If (sAsciiCode) < 47 And sAsciiCode <> 24 And sAsciiCode <> 8 Then
            sAsciiCode = 0
        Else
            '--- evita che nella condizione precedente vengano accettati i caratteri dopo il
            '    numero 47 nel codice ASCII ovvero ():<=>/?@  premendo il pulsante della  freccia verso l'alto
            If (sAsciiCode) > 57 Then
                sAsciiCode = 0
            End If
        End If
        If txtInsScadenze.TextLength = 0 And sAsciiCode = 47 Then sAsciiCode = 0
        '--- evita che vengano inseriti due simboli di slash consecutivi
        If txtInsScadenze.TextLength <> 0 Then
            Dim strTestoInserito As String
            strTestoInserito = Trim(txtInsScadenze.Text)
            ' The last character is taken from the trimmed text, so a trailing space after a slash
            ' still counts as a slash.
            If strTestoInserito.Substring(strTestoInserito.Length - 1, 1) = "/" And sAsciiCode = 47 Then sAsciiCode = 0
        End If
        '----------
        Dim carattere As Char = Chr(13)
        If e.KeyChar = carattere Then
            btnInsScadenze.PerformClick()
        End If
        '-------
        e.KeyChar = Chr(sAsciiCode)
    End Sub

    '------
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        '--- non permette l'inserimento di lettere nella cella dgcNumeroRata
        '----
        Dim columnaN As Integer = dgRate.CurrentCell.ColumnIndex
        ' Restricts the nGiorniScad cell editor to digits, backspace and 24; unlike
        ' txtInsScadenze, '/' (47) is refused here because the test is below 48.
        Dim intnGiorniScad As Integer = FnumCol(dgRate, "nGiorniScad")
        '-------------    
        If (columnaN = intnGiorniScad) Then
            Dim txtbox As TextBox = CType(sender, TextBox)
            '---
            AddHandler txtbox.KeyPress, AddressOf TextBox_KeyPress
            Dim sAsciiCode As Short = Asc(e.KeyChar)
            '--  allow only alphanumeric characters
            If (sAsciiCode) < 48 And sAsciiCode <> 24 And sAsciiCode <> 8 Then
                sAsciiCode = 0
            Else
                '--- evita che nella condizione precedente vengano accettati i caratteri dopo il
                '    numero 47 nel codice ASCII ovvero ():<=>/?@  premendo il pulsante della  freccia verso l'alto
                If sAsciiCode > 57 Then
                    sAsciiCode = 0
                End If
            End If
            e.KeyChar = Chr(sAsciiCode)
            ' The AddHandler above is matched by this RemoveHandler, so a single keypress leaves
            ' the subscriptions as they were on entry.
            RemoveHandler txtbox.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' dgRate reuses its editing TextBox, so the digit filter is attached only when the editor is
    ''' shown for the nGiorniScad column.
    ''' </summary>
    Private Sub dgRate_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgRate.EditingControlShowing
        Dim columnaN As Integer = dgRate.CurrentCell.ColumnIndex
        Dim intnGiorniScad As Integer = FnumCol(dgRate, "nGiorniScad")
        If columnaN = intnGiorniScad Then
            Dim txtbox As TextBox = CType(e.Control, TextBox)
            RemoveHandler txtbox.KeyPress, AddressOf TextBox_KeyPress
            AddHandler txtbox.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Acts only on clicks in the colDelete column. A method must keep at least one instalment, so
    ''' deletion is allowed only while it has more than one; after a confirmed delete the grid and
    ''' summary are reloaded.
    ''' </summary>
    Private Sub dgRate_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgRate.CellClick
        If dgRate.Rows.Count = 0 Then Exit Sub
        Dim IDcolonna, IDRiga, IDRata As Integer
        IDcolonna = dgRate.CurrentCell.ColumnIndex
        IDRiga = dgRate.CurrentRow.Index
        IDRata = dgRate.Item("IDRata", IDRiga).Value
        '----------ELIMINAZIONE DELLA VOCE------
        Dim strMess As String
        If dgRate.Rows(IDRiga).Cells("colDelete").ColumnIndex = IDcolonna Then
            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabRatePagamenti WHERE IDModPagamento = '" & intIDModPagamento & "'", Nothing) > 1 Then

                strMess = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione voce", MessageBoxButtons.YesNo)
                If strMess = vbYes Then
                    cl.UpdateQuery("DELETE FROM TabRatePagamenti WHERE IDRata ='" & IDRata & "'", Nothing)
                    LeggRateInTab()
                ElseIf strMess = vbNo Then
                    Exit Sub
                End If
            Else
                MessageBox.Show("Impossibile eliminare l'ultima rata!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
        '---------------------
    End Sub

    ''' <summary>
    ''' Saves an edited cell straight to TabRatePagamenti by its hidden IDRata. A cleared day count
    ''' is set to 0 in the cell only; a changed count, for example 30 edited to 60 against a stored
    ''' 30, is updated and the summary rebuilt. The end-of-month flag is written every time its cell
    ''' ends editing.
    ''' </summary>
    Private Sub dgRate_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgRate.CellEndEdit
        Dim mCella As DataGridViewCell = Me.dgRate.CurrentCell
        Dim columnaN As Integer = mCella.ColumnIndex
        Dim IDriga As Integer = mCella.RowIndex
        '---
        Dim intnGiorniScad As Integer = FnumCol(dgRate, "nGiorniScad")
        Dim intPagFineMese As Integer = FnumCol(dgRate, "PagFineMese")
        '----------------
        Dim IDRata As Integer = dgRate.Item("IDRata", IDriga).Value
        If columnaN = intnGiorniScad Then
            Dim nGiorniScad As Integer = 0
            If IsDBNull(dgRate.Item("nGiorniScad", IDriga).Value) = True Then
                nGiorniScad = 0
                dgRate.Item("nGiorniScad", IDriga).Value = nGiorniScad
            Else
                nGiorniScad = dgRate.Item("nGiorniScad", IDriga).Value
                If cl._sqlScalar_int("SELECT nGiorniScad FROM TabRatePagamenti WHERE IDRata ='" & IDRata & "'", Nothing) <> nGiorniScad Then
                    cl.UpdateQuery("UPDATE TabRatePagamenti " _
                                 & " SET [nGiorniScad] = '" & nGiorniScad & "'" _
                                 & " WHERE IDRata ='" & IDRata & "'", Nothing)
                    aggInfoRate()
                End If
            End If
        End If
        If columnaN = intPagFineMese Then
            Dim vartemp As Boolean = dgRate.Item("PagFineMese", IDriga).Value

            cl.UpdateQuery("UPDATE TabRatePagamenti " _
                             & " SET [PagFineMese] = '" & vartemp & "'" _
                             & " WHERE IDRata ='" & IDRata & "'", Nothing)


        End If
    End Sub

    ''' <summary>
    ''' Empty handler that silences dgRate's default error dialog, for example when a day cell holds
    ''' a value that cannot be converted.
    ''' </summary>
    Private Sub dgRate_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgRate.DataError

    End Sub

    ''' <summary>
    ''' Rebuilds the summary text from stored instalments in IDRata order. A separate COUNT tells
    ''' which row is last, so no slash follows it: rows 30, 60, 90 with count 3 give "30/", "60/",
    ''' "90", that is "30/60/90". NULL days appear as "0"; with no rows the box ends empty; errors
    ''' are ignored.
    ''' </summary>
    Private Sub aggInfoRate()
        '---- compone l'elenco dei giorni di scadenza delle rate
        Dim strSql As String = "SELECT * FROM TabRatePagamenti WHERE IDModPagamento = @IDModPagamento ORDER BY IDRata"
        Dim con As SqlConnection
        Dim rdr As SqlDataReader
        '-----
        Dim numRigheRate, ConteggioRighe As Integer
        Dim strnGiorniScad As String
        Dim strScadenze As String = Nothing
        Dim strFinale As String
        Try
            con = New SqlConnection(DB_connessione.GetConnectionString)
            con.Open()
            Dim com As New SqlCommand(strSql, con)
            com.Parameters.AddWithValue("@IDModPagamento", intIDModPagamento)
            ' CloseConnection makes closing the reader also close the connection.
            rdr = com.ExecuteReader(CommandBehavior.CloseConnection)
            '--- verifica quante righe sono state inserite nel DG
            numRigheRate = cl._sqlScalar_int("SELECT COUNT (*) FROM TabRatePagamenti WHERE IDModPagamento = '" & intIDModPagamento & "'", Nothing)
            '-----
            While rdr.Read
                If IsDBNull(rdr("nGiorniScad")) = True Then
                    strnGiorniScad = "0"
                Else
                    strnGiorniScad = rdr("nGiorniScad")
                End If
                '------
                ConteggioRighe = ConteggioRighe + 1
                If ConteggioRighe = numRigheRate Then
                    strFinale = ""
                Else
                    strFinale = "/"
                End If
                strScadenze = strScadenze & strnGiorniScad & strFinale
            End While
            txtInsScadenze.Text = strScadenze
            rdr.Close()
            con.Close()
        Catch ex As Exception
            If rdr IsNot Nothing Then rdr.Close()
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub

    Private Sub btnInsScadenze_Click(sender As Object, e As EventArgs) Handles btnInsScadenze.Click
        InsScadenze()
    End Sub

    ''' <summary>
    ''' Replaces every instalment of the current method with the parts of txtInsScadenze split on
    ''' '/'. "30/60/" splits into "30", "60" and "" and inserts two rows, skipping the empty part.
    ''' All rows are recreated with PagFineMese False, so earlier end-of-month ticks are lost. A
    ''' part that is not an integer stops everything with a message before the old rows are deleted.
    ''' </summary>
    Public Sub InsScadenze()
        Dim varTestoDaScomp As String = txtInsScadenze.Text
        If Len2(varTestoDaScomp) = 0 Then Exit Sub
        For Each parte As String In Split(varTestoDaScomp, "/")
            Dim intProva As Integer
            If Len2(parte) <> 0 AndAlso Not Integer.TryParse(parte, intProva) Then
                MessageBox.Show("Numero di giorni non valido: " & parte, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Next
        '-----
        cl._sql_comando("DELETE FROM TabRatePagamenti WHERE IDModPagamento = '" & intIDModPagamento & "'", "")
        '-----
        Dim strTesto As String = varTestoDaScomp
        Dim tchar() As String
        tchar = Split(strTesto, "/")
        Dim varTempGiorniScad As String
        For Each singolocar As String In tchar
            varTempGiorniScad = singolocar
            If Len2(varTempGiorniScad) <> 0 Then
                Dim Insert As String = "INSERT INTO TabRatePagamenti " _
                                       & "([nGiorniScad], [IDModPagamento],[PagFineMese])" _
                                       & "VALUES (@nGiorniScad, @IDModPagamento, @PagFineMese)"
                Using Connessione As New SqlConnection(DB_connessione.GetConnectionString)
                    Dim com As New SqlCommand(Insert, Connessione)
                    com.Parameters.AddWithValue("@nGiorniScad", Convert.ToInt32(varTempGiorniScad))
                    com.Parameters.AddWithValue("@IDModPagamento", intIDModPagamento)
                    com.Parameters.AddWithValue("@PagFineMese", False)
                    Try
                        Connessione.Open()
                        com.ExecuteNonQuery()
                        Connessione.Close()
                    Catch ex As System.Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End Using
            End If
        Next
        LeggRateInTab()
        '-----
    End Sub

    Private Sub txtNumGiorniAggiunti_GotFocus(sender As Object, e As EventArgs) Handles txtNumGiorniAggiunti.GotFocus
        YellowColor(txtNumGiorniAggiunti)
    End Sub

    Private Sub txtNumGiorniAggiunti_LostFocus(sender As Object, e As EventArgs) Handles txtNumGiorniAggiunti.LostFocus
        WhiteColor(txtNumGiorniAggiunti)
    End Sub

    ''' <summary>
    ''' Accepts only digits, backspace and 24; every other key becomes Chr(0).
    ''' </summary>
    Private Sub txtNumGiorniAggiunti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumGiorniAggiunti.KeyPress
        Dim sAsciiCode As Short = Asc(e.KeyChar)
        If sAsciiCode < 48 And sAsciiCode <> 24 And sAsciiCode <> 8 Then
            sAsciiCode = 0
        Else
            '--- evita che nella condizione precedente vengano accettati i caratteri dopo il
            '    numero 47 nel codice ASCII ovvero ():<=>/?@  premendo il pulsante della  freccia verso l'alto
            If sAsciiCode > 57 Then
                sAsciiCode = 0
            End If
        End If
        e.KeyChar = Chr(sAsciiCode)
    End Sub

    ''' <summary>
    ''' intElementoSel is cleared before visElencoBanche is called and read afterwards, with 0
    ''' meaning no bank chosen. The chosen ID goes into the hidden txtIDBancaNs that Inserisci and
    ''' Modifica save; the name and IBAN are only shown. A NULL or empty name or IBAN shows as
    ''' blank.
    ''' </summary>
    Private Sub btnBanca_Click(sender As Object, e As EventArgs) Handles btnBanca.Click
        intElementoSel = Nothing
        visElencoBanche(Me, 0)
        Dim varNome As String
        Dim varIban As String
        If intElementoSel = Nothing Or intElementoSel = 0 Then Exit Sub
        txtIDBancaNs.Text = intElementoSel
        '----
        Dim ds As DataSet = SQL_DSTabBanche("WHERE IDBanca = '" & intElementoSel & "'", "Order by NomeBanca")
        For i = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i)("NomeBanca") Is DBNull.Value OrElse ds.Tables(0).Rows(i)("NomeBanca") = "" Then varNome = "" Else varNome = ds.Tables(0).Rows(i)("NomeBanca")
            If ds.Tables(0).Rows(i)("IBAN") Is DBNull.Value OrElse ds.Tables(0).Rows(i)("IBAN") = "" Then varIban = "Iban: " Else varIban = "Iban: " & ds.Tables(0).Rows(i)("IBAN")
            '-----------
            txtBancaAzienda.Text = Trim(varNome)
            lblIban.Text = varIban

        Next
        Dim varBancaSelez As String = varNome & varIban
    End Sub

    Private Sub opzPagaNGIorniDopo_Click(sender As Object, e As EventArgs) Handles opzPagaNGIorniDopo.Click
        '--- pagamento a N giorni dopo
        checkNUmGiorniAdd()
    End Sub

    ''' <summary>
    ''' The day-count box is editable only while "Paga N giorni dopo" is ticked; called on click,
    ''' after loading a method and after clearing.
    ''' </summary>
    Private Sub checkNUmGiorniAdd()
        If opzPagaNGIorniDopo.Checked = True Then
            txtNumGiorniAggiunti.Enabled = True
        Else
            txtNumGiorniAggiunti.Enabled = False
        End If
    End Sub

    Private Sub lnkCancellaBancaAssociata_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkCancellaBancaAssociata.LinkClicked
        ' "0" converts to bank ID 0 on save, the same value Inserisci and Modifica use for a blank
        ' ID.
        txtIDBancaNs.Text = 0
        txtBancaAzienda.Text = Nothing
        lblIban.Text = "Iban:"
    End Sub

End Class
