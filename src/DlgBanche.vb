Imports System.Data.SqlClient

''' <summary>
''' The dialog's working state lives in the fields below. Registra decides whether Salva inserts or
''' updates, intIDBanca holds the bank of the row last entered in the grid, and intiDAnagrafica
''' holds the owner record whose banks are listed. FiltraBanche must run before the dialog is used,
''' because VisTutto reads the owner id back from txtIDAnagrafica.
''' </summary>
Public Class DlgBanche
	''' <summary>
	''' True only after SelezionaVoce has picked a row. FormClosing resets the shared selection to 0
	''' while it is False.
	''' </summary>
	Dim VoceSelezionata As Boolean
	''' <summary>
	''' IDBanca of the current grid row. RowEnter sets it and PulisciCampi resets it to 0; Modifica
	''' and EliminaRigaCorrente do nothing while it is 0.
	''' </summary>
	Dim intIDBanca As Integer
	''' <summary>
	''' This field is never assigned in this class, so insert and update always write the Integer
	''' default 0 to IDTipoContatto.
	''' </summary>
	Dim intTipoContatto As Integer
	''' <summary>
	''' Owner record whose banks are shown and saved. FiltraBanche shows the home-banking field only
	''' when it is 0.
	''' </summary>
	Dim intiDAnagrafica As Integer
	''' <summary>
	''' True means Salva inserts a new row; False means it updates the row in intIDBanca. RowEnter
	''' sets it to False and Nuovo sets it back to True.
	''' </summary>
	Dim Registra As Boolean
	Dim CampiOK As Boolean
	''' <summary>
	''' Grid row index captured by RowEnter. Modifica writes the edited values back into this row.
	''' </summary>
	Dim numRiga As Integer

	''' <summary>
	''' Me.Owner.Name is read here and in several handlers, so the dialog must be shown with an
	''' owner form set.
	''' </summary>
	Private Sub DlgBanche_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Me.dgGrid.RowTemplate.Height = 22
		Me.Icon = VariabiliGlobali.IconaProgramma
		Registra = True

		' Opened from FrmAnagrafiche the dialog only manages banks, so the Scegli button is
		' hidden; dgGrid_DoubleClick applies the same owner check.
		If Me.Owner.Name = "FrmAnagrafiche" Then
			btnInserisci.Visible = False
		End If

	End Sub
	Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
		Me.Close()
	End Sub
	''' <summary>
	''' RowEnter writes intElementoSel on every row change, so closing without a choice must reset
	''' it to 0 or the caller would see the last browsed bank as picked.
	''' </summary>
	Private Sub DlgBanche_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		If Not VoceSelezionata Then
			VariabiliGlobali.intElementoSel = 0
		End If

		txtIDBanca.Text = Nothing

	End Sub
	''' <summary>
	''' Binds the dialog to an owner record, stores its id both in the hidden textbox and the field,
	''' and loads the grid. Any exception is shown in a message box instead of propagating.
	''' </summary>
	Public Sub FiltraBanche(ByVal frm As Form, intIDNominativo As Integer)
		Try

			' Implicit Integer-to-String conversion. VisTutto and Inserisci parse the id back from
			' this textbox, so it must always hold a number.
			txtIDAnagrafica.Text = intIDNominativo
			intiDAnagrafica = intIDNominativo

			If intiDAnagrafica = 0 Then
				lblHomeBanking.Visible = True
				txtHomeBanking.Visible = True
			End If

			VisTutto()

		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
	End Sub
	''' <summary>
	''' Reloads the grid from TabBanche, filtered by the current company and the owner id parsed
	''' from txtIDAnagrafica, ordered by bank name. An empty or non-numeric textbox makes
	''' Convert.ToInt32 throw here.
	''' </summary>
	Sub VisTutto()
		intiDAnagrafica = Convert.ToInt32(txtIDAnagrafica.Text)
		Dim ds As DataSet = MosSQL_tabelle.SQL_DSTabBanche("WHERE IDAzienda = '" & VariabiliGlobali.intIDAziendaCorrente & "' AND IDAnagrafica = '" & intiDAnagrafica & "'", " Order by NomeBanca")
		' With AutoGenerateColumns off only the designer columns are used and they bind by
		' DataPropertyName. The DataMember must match the table name "TabBanche" in the returned
		' DataSet.
		dgGrid.AutoGenerateColumns = False
		dgGrid.DataSource = ds
		dgGrid.DataMember = "TabBanche"


	End Sub
	Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

		' The bank name is the only required field; an empty name stops the save and returns focus
		' to it.
		If Len2(txtBanca.Text) = 0 Then
			MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
			txtBanca.Focus()
			Exit Sub
		End If

		InserisciModificaRiga()
	End Sub

	''' <summary>
	''' Gated by privilege 34 for the connected user. The hidden id textboxes are parsed with an
	''' empty text meaning 0, so a non-numeric value would throw.
	''' </summary>
	Sub InserisciModificaRiga()
		If Mod_SQL_UTENTI.verificaPrivilegi(34, VariabiliGlobali.intIDUtenteConnesso) = False Then Exit Sub

		Dim intConto, idBanca As Integer

		If Len2(txtIDConto.Text) = 0 Then
			intConto = 0
		Else
			intConto = Convert.ToInt32(txtIDConto.Text)
		End If

		If Len2(txtIDBanca.Text) = 0 Then
			idBanca = 0
		Else
			idBanca = Convert.ToInt32(txtIDBanca.Text)
		End If

		' Registra picks between insert and update; both branches run the same account check
		' first.
		If Registra Then

			' A ledger account may be linked to one bank only. The check is skipped when intConto
			' is 0, meaning no account is linked.
			Dim vca As Boolean = VerifContoAssociato(intConto, idBanca)

			If vca And intConto <> 0 Then
				MessageBox.Show("Il conto inserito è già stato associaot ad un altra banca", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Exit Sub
			End If

			' Inserisci reloads the grid, and SpostaUltimoRecord moves to the last row, which
			' fires RowEnter and loads that row in edit mode. Nuovo then puts the form back into
			' insert mode with empty fields.
			Inserisci()
			SpostaUltimoRecord()
			Nuovo()

		Else

			If VerifContoAssociato(intConto, idBanca) And intConto <> 0 Then
				MessageBox.Show("Il conto inserito è già stato associato ad un altra banca", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Exit Sub
			End If

			' Only Yes saves. No leaves the fields as typed and stays in edit mode.
			Dim msgRes As String = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
			If msgRes = vbYes Then
				Modifica()
			ElseIf msgRes = vbNo Then

			End If

		End If

	End Sub
	''' <summary>
	''' Counts TabBanche rows using idConto. In insert mode every row counts; in edit mode the bank
	''' being edited is excluded, so re-saving a bank with its own account gives 0. Only a count of
	''' exactly 1 gives True. When idConto is 0 no query runs and the Boolean default False is
	''' returned.
	''' </summary>
	Private Function VerifContoAssociato(idConto As Integer, idBanca As Integer) As Boolean
		If idConto <> 0 Then
			Dim exConto As Integer

			If Registra Then
				exConto = cl._sqlScalar_int("SELECT COUNT(*) FROM TabBanche WHERE IDConto = '" & idConto & "'", Nothing)
			Else
				exConto = cl._sqlScalar_int("SELECT COUNT(*) FROM TabBanche WHERE IDConto  = '" & idConto & "' AND IDBanca <> '" & idBanca & "'", Nothing)
			End If

			If exConto = 1 Then VerifContoAssociato = True Else VerifContoAssociato = False
		End If
	End Function
	''' <summary>
	''' Saves the fields as a new TabBanche row for the current owner. It then reloads the grid,
	''' selects a row and refreshes Form_Impostazioni when that form is the owner.
	''' </summary>
	Sub Inserisci() 'iDAnagrafica
		Try
			Dim isPredef As Boolean = opzPredefinito.Checked

			If isPredef Then
				'Verifica se ci sono altri banche prefinite
				SQL_ImpostaPredefinto_FALSE(intiDAnagrafica) 'se modificato lo deseleziono e cerco il nuovo predefinito

			End If

			' The count filters on IDAnagrafica only. Example: an owner with no banks yet gives 0,
			' so the first bank is written with Predefinito True even if the box was left
			' unchecked.
			Dim exNome = cl._sqlScalar_int("SELECT COUNT(*) AS Conta FROM TabBanche WHERE IDAnagrafica = '" & intiDAnagrafica & "'", Nothing)

			If exNome = 0 Then 'la prima banca va messa in predefinta
				opzPredefinito.Checked = True
				isPredef = True
			End If

			Dim sqlTB As String
			sqlTB = "INSERT INTO TabBanche ([NomeBanca],[IBAN],[CIN],[ABI],[CAB],[CCNum],[BIC],[IDAzienda],[IDAnagrafica],[IDTipoContatto],[DescrizioneContatto],[Predefinito],[HomeBanking], [CodiceSIA], [IDConto]) VALUES (@NomeBanca,@IBAN,@CIN,@ABI,@CAB,@CCNum,@BIC,@IDAzienda,@IDAnagrafica,@IDTipoContatto,@DescrizioneContatto,@Predefinito,@HomeBanking, @CodiceSIA, @IDConto) "

			Dim Comando As SqlCommand = cl._command_for_SqlCommand(sqlTB)

			Comando.Parameters.AddWithValue("@NomeBanca", Trim(txtBanca.Text))
			Comando.Parameters.AddWithValue("@IBAN", Trim(txtIBAN.Text))
			Comando.Parameters.AddWithValue("@CIN", Trim(txtCIN.Text))
			Comando.Parameters.AddWithValue("@ABI", Trim(txtABI.Text))
			Comando.Parameters.AddWithValue("@CAB", Trim(txtCAB.Text))
			Comando.Parameters.AddWithValue("@CCNum", Trim(txtCCNum.Text))
			Comando.Parameters.AddWithValue("@BIC", Trim(txtBIC.Text))
			Comando.Parameters.AddWithValue("@IDAzienda", VariabiliGlobali.intIDAziendaCorrente)
			Comando.Parameters.AddWithValue("@IDAnagrafica", Convert.ToInt32(txtIDAnagrafica.Text))
			Comando.Parameters.AddWithValue("@IDTipoContatto", intTipoContatto)
			Comando.Parameters.AddWithValue("@DescrizioneContatto", Trim(txtTipoNominativo.Text))
			Comando.Parameters.AddWithValue("@Predefinito", isPredef)
			Comando.Parameters.AddWithValue("@HomeBanking", Trim(txtHomeBanking.Text))
			Comando.Parameters.AddWithValue("@CodiceSIA", Trim(txtCodiceSIA.Text))
			' IDConto is sent as the trimmed text, so a bank with no linked account sends the
			' empty text.
			Comando.Parameters.AddWithValue("@IDConto", Trim(txtIDConto.Text))

			' A failed insert is only reported; the method still goes on to reload the grid.
			Try
				Comando.Connection.Open()
				Comando.ExecuteNonQuery()
				Comando.Connection.Close()

			Catch ex As Exception
				Comando.Connection.Close()
				MessageBox.Show(ex.Message)
			End Try

			VisTutto()

			'seleziono la riga inserita
			Dim numRiga As Integer = dgGrid.Rows.Count - 1
			' The local numRiga declared above hides the class field for the rest of this method.
			' Setting CurrentCell fires RowEnter, which fills the fields from that row and
			' switches to edit mode.
			dgGrid.CurrentCell = dgGrid(1, numRiga)

			'RIPORTO I DATI SUL FORM IMPOSTAZIONI
			If Me.Owner.Name = "Form_Impostazioni" Then
				' Form_Impostazioni shows the default bank, so it is asked to refresh after every
				' save.
				Dim frm As Form_Impostazioni
				frm = CType(Me.Owner, Form_Impostazioni)
				frm.DatiBancaPredefinita()
			End If

		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try

	End Sub

	''' <summary>
	''' Updates the row in intIDBanca from the fields, then patches the visible grid cells in place
	''' instead of reloading. For an Integer, comparing with Nothing is the same as comparing with
	''' 0.
	''' </summary>
	Sub Modifica()
		If dgGrid.RowCount = 0 Then Exit Sub
		If intIDBanca = 0 Or intIDBanca = Nothing Then Exit Sub

		Dim imp As Boolean = opzPredefinito.Checked

		' Checking "default" first clears the flag on every bank of this owner in both database
		' and grid, so the UPDATE below leaves exactly this row as default.
		If imp Then
			SQL_ImpostaPredefinto_FALSE(intiDAnagrafica)
		End If

		' Taken before any change so the highlight can be restored on the same row afterwards.
		Dim selRiga As Integer = dgGrid.CurrentRow.Index

		Dim sqlTB As String
		' Every column is rewritten, including IDAzienda and IDAnagrafica, taken from the current
		' company and the hidden owner textbox.
		sqlTB = "UPDATE TabBanche SET [NomeBanca] = @NomeBanca ,[IBAN] = @IBAN ,[CIN] = @CIN ,[ABI] = @ABI ,[CAB] = @CAB ,[CCNum] = @CCNum ,[BIC] = @BIC ,[IDAzienda] = @IDAzienda ,[IDAnagrafica] = @IDAnagrafica ,[IDTipoContatto] = @IDTipoContatto ,[DescrizioneContatto] = @DescrizioneContatto ,[Predefinito] = @Predefinito ,[HomeBanking] = @HomeBanking ,[CodiceSIA] = @CodiceSIA ,[IDConto] = @IDConto  WHERE IDBanca = '" & intIDBanca & "'"

		Dim Comando As SqlCommand = cl._command_for_SqlCommand(sqlTB)

		Comando.Parameters.AddWithValue("@NomeBanca", Trim(txtBanca.Text))
		Comando.Parameters.AddWithValue("@IBAN", Trim(txtIBAN.Text))
		Comando.Parameters.AddWithValue("@CIN", Trim(txtCIN.Text))
		Comando.Parameters.AddWithValue("@ABI", Trim(txtABI.Text))
		Comando.Parameters.AddWithValue("@CAB", Trim(txtCAB.Text))
		Comando.Parameters.AddWithValue("@CCNum", Trim(txtCCNum.Text))
		Comando.Parameters.AddWithValue("@BIC", Trim(txtBIC.Text))
		Comando.Parameters.AddWithValue("@IDAzienda", VariabiliGlobali.intIDAziendaCorrente)
		Comando.Parameters.AddWithValue("@IDAnagrafica", Convert.ToInt32(txtIDAnagrafica.Text))
		Comando.Parameters.AddWithValue("@IDTipoContatto", intTipoContatto)
		Comando.Parameters.AddWithValue("@DescrizioneContatto", Trim(txtTipoNominativo.Text))
		Comando.Parameters.AddWithValue("@Predefinito", opzPredefinito.Checked)
		Comando.Parameters.AddWithValue("@HomeBanking", Trim(txtHomeBanking.Text))
		Comando.Parameters.AddWithValue("@CodiceSIA", Trim(txtCodiceSIA.Text))
		Comando.Parameters.AddWithValue("@IDConto", Trim(txtIDConto.Text))

		Try
			Comando.Connection.Open()
			Comando.ExecuteNonQuery()
			Comando.Connection.Close()

		Catch ex As Exception
			Comando.Connection.Close()
			MessageBox.Show(ex.Message)
			Exit Sub
		End Try
		''''''''''''''Aggiorno il datagrid''''''''''''''''''''''

		dgGrid.Item("NomeBanca", numRiga).Value = Trim(txtBanca.Text).ToString
		dgGrid.Item("IBAN", numRiga).Value = Trim(txtIBAN.Text).ToString
		dgGrid.Item("CIN", numRiga).Value = Trim(txtCIN.Text).ToString
		dgGrid.Item("ABI", numRiga).Value = Trim(txtABI.Text).ToString
		dgGrid.Item("CAB", numRiga).Value = Trim(txtCAB.Text).ToString
		dgGrid.Item("CCNum", numRiga).Value = Trim(txtCCNum.Text).ToString
		dgGrid.Item("BIC", numRiga).Value = Trim(txtBIC.Text).ToString
		' Only the cells listed here are patched; the other grid columns keep the values loaded by
		' the last VisTutto.
		dgGrid.Item("Predefinito", numRiga).Value = imp

		' Row 0 is deselected and the edited row reselected, so only the edited row stays
		' highlighted.
		dgGrid.Rows(0).Selected = False
		dgGrid.CurrentCell = dgGrid(1, selRiga)
		dgGrid.Rows(selRiga).Selected = True
		txtIDBanca.Text = intIDBanca

		'RIPORTO I DATI SUL FORM IMPOSTAZIONI
		If Me.Owner.Name = "Form_Impostazioni" Then
			Dim frm As Form_Impostazioni
			frm = CType(Me.Owner, Form_Impostazioni)
			frm.DatiBancaPredefinita()
		End If

	End Sub

	Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
		EliminaRigaCorrente()
	End Sub

	Sub EliminaRigaCorrente()

		' Deletion needs a current bank and privilege 34.
		If intIDBanca = 0 Or intIDBanca = Nothing Then Exit Sub
		If Mod_SQL_UTENTI.verificaPrivilegi(34, VariabiliGlobali.intIDUtenteConnesso) = False Then Exit Sub

		Dim selRiga As Integer = dgGrid.CurrentRow.Index 'riga corrente
		Dim selCol As Integer = dgGrid.CurrentCell.ColumnIndex 'colonna corrente

		' The default bank cannot be deleted; another bank must first be made default through the
		' grid's Predef. column.
		Dim predefinito As Boolean = dgGrid.Item("Predefinito", selRiga).Value
		If predefinito Then
			MessageBox.Show("Impossibile eliminare la banca predefinita", "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			Exit Sub
		End If

		Dim msgRes As String = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
		If msgRes = vbYes Then
			Dim selRigaSucc As Integer = dgGrid.CurrentRow.Index
			' The TabBanche row goes first, then every ANAGRAFICA record pointing at this IDBanca
			' has its bank columns cleared.
			Elimina(intIDBanca)
			eliminaDatiBancaInAnagrafica(intIDBanca)
			dgGrid.CurrentCell = dgGrid(1, selRigaSucc)

			' After the reload Nuovo leaves the form empty and in insert mode, whatever row
			' RowEnter loaded while the grid was rebound.
			VisTutto()
			Nuovo()

		ElseIf msgRes = vbNo Then

		End If

	End Sub


	Sub eliminaDatiBancaInAnagrafica(intIDBanca As Integer)
		' Clears IDBanca, name, ABI, CAB, account number, CIN and IBAN of every ANAGRAFICA record
		' that referenced the deleted bank.
		Dim sql As String = "UPDATE ANAGRAFICA  SET [IDBanca] = '0' ,[Banca] = '' ,[ABI] = '' ,[CAB] = '' ,[CCNum] = '' ,[CIN] = '' ,[IBAN] = ''  WHERE IDBanca = '" & intIDBanca & "'"
		cl._sql_comando(sql, "")

	End Sub
	Sub Elimina(intID As Integer)
		Dim sql As String = "DELETE FROM TabBanche  WHERE IDBanca = '" & intID & "'"
		cl._sql_comando(sql, "")

	End Sub
	Sub SpostaUltimoRecord()
		'Sposta l'evidenziazione sull'ultimo record
		Dim idx As Integer = dgGrid.RowCount - 1
		If idx < 0 Then Exit Sub
		' Column 1 is used because column 0 (IDBanca) is hidden, and DataGridView rejects a hidden
		' cell as CurrentCell.
		dgGrid.CurrentCell = dgGrid(1, idx)
	End Sub

	''' <summary>
	''' Fires on every row change, including those caused by binding and by setting CurrentCell in
	''' code. It publishes the row's IDBanca and loads the row into the fields in edit mode.
	''' </summary>
	Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter

		If dgGrid.RowCount = 0 Then Exit Sub

		' Column 0 is the hidden IDBanca column; its Object value is converted implicitly to each
		' target.
		VariabiliGlobali.intElementoSel = dgGrid.Item(0, e.RowIndex).Value
		intIDBanca = dgGrid.Item(0, e.RowIndex).Value
		txtIDBanca.Text = dgGrid.Item(0, e.RowIndex).Value

		numRiga = 0
		numRiga = e.RowIndex

		PopolaTextBox(intIDBanca)
		btnInsert.Text = "Modifica"
		' Entering a row is not choosing it; only SelezionaVoce sets VoceSelezionata to True.
		VoceSelezionata = False
		Registra = False

	End Sub

	''' <summary>
	''' Fills the edit fields from the TabBanche row with the given IDBanca. Id 0 first clears them;
	''' an id with no matching row leaves the fields as they were, because the loop body never runs.
	''' </summary>
	Sub PopolaTextBox(intIDBanca As Integer)

		If intIDBanca = 0 Then
			txtIDBanca.Text = Nothing
			txtBanca.Text = Nothing
			txtABI.Text = Nothing
			txtCAB.Text = Nothing
			txtCCNum.Text = Nothing
			txtCIN.Text = Nothing
			txtIBAN.Text = Nothing
			opzPredefinito.Checked = False
			txtHomeBanking.Text = "http://"
			txtCodiceSIA.Text = Nothing
			txtIDConto.Text = Nothing
			txtConto.Text = Nothing
			txtDescrizione.Text = Nothing
		End If

		Dim ds As DataSet = MosSQL_tabelle.SQL_DSTabBanche("WHERE IDBanca = '" & intIDBanca & "'", "Order by NomeBanca")

		For r As Integer = 0 To ds.Tables(0).Rows.Count - 1

			txtIDBanca.Text = ds.Tables(0).Rows(r).Item("IDBanca")
			txtBanca.Text = ds.Tables(0).Rows(r).Item("NomeBanca").ToString
			txtABI.Text = ds.Tables(0).Rows(r).Item("ABI").ToString
			txtCAB.Text = ds.Tables(0).Rows(r).Item("CAB").ToString
			txtCCNum.Text = ds.Tables(0).Rows(r).Item("CCNum").ToString
			txtCIN.Text = ds.Tables(0).Rows(r).Item("CIN").ToString
			txtIBAN.Text = ds.Tables(0).Rows(r).Item("IBAN").ToString
			txtBIC.Text = ds.Tables(0).Rows(r).Item("BIC").ToString

			If ds.Tables(0).Rows(r).Item("HomeBanking") Is DBNull.Value Then
				txtHomeBanking.Text = "http://"
			Else
				txtHomeBanking.Text = ds.Tables(0).Rows(r).Item("HomeBanking")
			End If

			If ds.Tables(0).Rows(r).Item("CodiceSIA") Is DBNull.Value Then
				txtCodiceSIA.Text = Nothing
			Else
				txtCodiceSIA.Text = ds.Tables(0).Rows(r).Item("CodiceSIA")
			End If

			opzPredefinito.Checked = ds.Tables(0).Rows(r).Item("Predefinito")
			' This overwrites the hidden owner id with the row's own value, and the next VisTutto
			' filters by it.
			txtIDAnagrafica.Text = ds.Tables(0).Rows(r).Item("IDAnagrafica")

			If ds.Tables(0).Rows(r).Item("IDConto") Is DBNull.Value Then

				' A null IDConto becomes the text "0", which InserisciModificaRiga parses as no
				' linked account.
				txtIDConto.Text = 0
				txtConto.Text = Nothing
				txtDescrizione.Text = Nothing
			Else
				txtIDConto.Text = ds.Tables(0).Rows(r).Item("IDConto")
				' Code and description of the linked account are read from Tab_TipoConto with two
				' separate lookups by IDTipoConto.
				txtConto.Text = cl.sqlScalar_str("SELECT CodConto FROM Tab_TipoConto WHERE IDTipoConto='" & txtIDConto.Text & "'")
				txtDescrizione.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto='" & txtIDConto.Text & "'")
			End If

		Next

		ds = Nothing

	End Sub

	''' <summary>
	''' Switches Salva back to insert mode and empties the fields; the grid selection itself is not
	''' changed.
	''' </summary>
	Sub Nuovo()
		Registra = True
		btnInsert.Text = "Salva"
		PulisciCampi()
		txtBanca.Focus()
	End Sub

	Private Sub PulisciCampi()
		intIDBanca = 0
		' txtIDBanca gets "0" rather than an empty text, and both parse to 0 in
		' InserisciModificaRiga.
		txtIDBanca.Text = intIDBanca
		txtBanca.Text = Nothing
		txtABI.Text = Nothing
		txtCAB.Text = Nothing
		txtCCNum.Text = Nothing
		txtCIN.Text = Nothing
		txtIBAN.Text = Nothing
		txtBIC.Text = Nothing
		opzPredefinito.Checked = False
		txtHomeBanking.Text = "http://"
		txtCodiceSIA.Text = Nothing
		txtIDConto.Text = Nothing
		txtConto.Text = Nothing
		txtDescrizione.Text = Nothing

	End Sub

	Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
		' The Delete key takes the same guarded path as the Elimina button.
		If e.KeyCode = Keys.Delete Then
			EliminaRigaCorrente()
		End If
	End Sub

	Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
		Nuovo()
	End Sub

	Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
		If Me.Owner.Name <> "FrmAnagrafiche" Then
			SelezionaVoce()
		End If
	End Sub

	Private Sub btnInserisci_Click(sender As Object, e As EventArgs) Handles btnInserisci.Click
		SelezionaVoce()
	End Sub
	''' <summary>
	''' Publishes the current row's IDBanca in the shared intElementoSel and closes. VoceSelezionata
	''' makes FormClosing keep that value for the caller; an empty grid closes nothing and selects
	''' nothing.
	''' </summary>
	Sub SelezionaVoce()
		If dgGrid.RowCount = 0 Then
			VoceSelezionata = False
			Exit Sub
		End If

		VoceSelezionata = True
		numRiga = dgGrid.CurrentRow.Index
		VariabiliGlobali.intElementoSel = dgGrid.Item(0, numRiga).Value
		Me.Close()

	End Sub


	Private Sub txtBanca_GotFocus(sender As Object, e As EventArgs) Handles txtBanca.GotFocus
		' Each GotFocus/LostFocus pair only switches the field's highlight colour through the
		' shared helpers.
		VariabiliGlobali.YellowColor(txtBanca)
	End Sub
	Private Sub txtBanca_LostFocus(sender As Object, e As EventArgs) Handles txtBanca.LostFocus
		VariabiliGlobali.WhiteColor(txtBanca)
	End Sub
	Private Sub txtCIN_GotFocus(sender As Object, e As EventArgs) Handles txtCIN.GotFocus
		VariabiliGlobali.YellowColor(txtCIN)
	End Sub
	Private Sub txtCIN_LostFocus(sender As Object, e As EventArgs) Handles txtCIN.LostFocus
		VariabiliGlobali.WhiteColor(txtCIN)
	End Sub
	Private Sub txtABI_GotFocus(sender As Object, e As EventArgs) Handles txtABI.GotFocus
		VariabiliGlobali.YellowColor(txtABI)
	End Sub
	Private Sub txtABI_LostFocus(sender As Object, e As EventArgs) Handles txtABI.LostFocus
		VariabiliGlobali.WhiteColor(txtABI)
	End Sub
	Private Sub txtCAB_GotFocus(sender As Object, e As EventArgs) Handles txtCAB.GotFocus
		VariabiliGlobali.YellowColor(txtCAB)
	End Sub
	Private Sub txtCAB_LostFocus(sender As Object, e As EventArgs) Handles txtCAB.LostFocus
		VariabiliGlobali.WhiteColor(txtCAB)
	End Sub
	Private Sub txtCCNum_GotFocus(sender As Object, e As EventArgs) Handles txtCCNum.GotFocus
		VariabiliGlobali.YellowColor(txtCCNum)
	End Sub
	Private Sub txtCCNum_LostFocus(sender As Object, e As EventArgs) Handles txtCCNum.LostFocus
		VariabiliGlobali.WhiteColor(txtCCNum)
	End Sub
	Private Sub txtIBAN_GotFocus(sender As Object, e As EventArgs) Handles txtIBAN.GotFocus
		VariabiliGlobali.YellowColor(txtIBAN)
	End Sub
	Private Sub txtIBAN_LostFocus(sender As Object, e As EventArgs) Handles txtIBAN.LostFocus
		VariabiliGlobali.WhiteColor(txtIBAN)
	End Sub
	Private Sub txtBIC_GotFocus(sender As Object, e As EventArgs) Handles txtBIC.GotFocus
		VariabiliGlobali.YellowColor(txtBIC)
	End Sub
	Private Sub txtBIC_LostFocus(sender As Object, e As EventArgs) Handles txtBIC.LostFocus
		VariabiliGlobali.WhiteColor(txtBIC)
	End Sub
	Private Sub txtHomeBanking_GotFocus(sender As Object, e As EventArgs) Handles txtHomeBanking.GotFocus
		VariabiliGlobali.YellowColor(txtHomeBanking)
	End Sub
	Private Sub txtHomeBanking_LostFocus(sender As Object, e As EventArgs) Handles txtHomeBanking.LostFocus
		VariabiliGlobali.WhiteColor(txtHomeBanking)
	End Sub
	Private Sub txtCodiceSIA_GotFocus(sender As Object, e As EventArgs) Handles txtCodiceSIA.GotFocus
		VariabiliGlobali.YellowColor(txtCodiceSIA)
	End Sub
	Private Sub txtCodiceSIA_LostFocus(sender As Object, e As EventArgs) Handles txtCodiceSIA.LostFocus
		VariabiliGlobali.WhiteColor(txtCodiceSIA)
	End Sub
	Private Sub txtABI_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtABI.KeyPress
		' Only digits and Backspace (character code 8) are accepted; MaxLength 5 limits the
		' length.
		If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then e.Handled = True
	End Sub
	Private Sub txtCAB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCAB.KeyPress
		If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then e.Handled = True
	End Sub
	Private Sub txtCIN_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCIN.KeyPress
		' CIN rejects digits and accepts any other character.
		If IsNumeric(e.KeyChar) Then e.Handled = True
	End Sub
	Private Sub txtCIN_TextChanged(sender As Object, e As EventArgs) Handles txtCIN.TextChanged
		' Assigning the upper-cased text raises TextChanged once more; the second pass finds the
		' same text and stops. With the single allowed character typed, focus moves on to ABI.
		txtCIN.Text = txtCIN.Text.ToUpper
		If Len2(txtCIN.Text) = 1 Then
			txtABI.Focus()
		End If

	End Sub

	''' <summary>
	''' Reacts only to a click on the Predef. cell of a bank that is not yet default. After
	''' confirmation it moves the default flag to that bank in the database, grid and checkbox, then
	''' updates whichever owner form needs it.
	''' </summary>
	Private Sub dgGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.CellContentClick
		If dgGrid.Rows.Count = 0 Then Exit Sub
		Dim selRiga As Integer = dgGrid.CurrentRow.Index 'riga corrente
		Dim selCol As Integer = dgGrid.CurrentCell.ColumnIndex 'colonna corrente
		Dim idBanca As Integer = dgGrid.Item("IDBanca", selRiga).Value


		'Se c'è già una banca predefinita e schiaccio'predefinto'
		If dgGrid.Rows(selRiga).Cells("Predefinito").ColumnIndex = selCol AndAlso dgGrid.Item("Predefinito", selRiga).Value = False Then

			' True whenever the bank stored as default for this owner is not the clicked one.
			If VerUpdateBancaPredef(idBanca, intiDAnagrafica) Then
				If MessageBox.Show("Si intende modificare la banca predefinita ?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
					' All flags of this owner are cleared before the clicked bank is set, so at
					' most one bank stays default.
					SQL_ImpostaPredefinto_FALSE(intiDAnagrafica)
					'Aggiorno il record corrente'
					cl._sql_comando("UPDATE TabBanche SET Predefinito = 'True' WHERE IDBanca ='" & idBanca & "'", "")

					dgGrid.Item("Predefinito", selRiga).Value = True 'aggi0rno datagrid

					opzPredefinito.Checked = True 'aggiorno il check
					opzPredefinito.Enabled = False

					'RIPORTO I DATI SUL FORM IMPOSTAZIONI
					If Me.Owner.Name = "Form_Impostazioni" Then
						Dim frm As Form_Impostazioni
						frm = CType(Me.Owner, Form_Impostazioni)
						frm.DatiBancaPredefinita()
					End If

					'Se il form è stato aperto dall'Anagrafica
					If Me.Owner.Name = "FrmAnagrafiche" Then
						'Aggiorno la tab anagrafica
						Dim NomeBanca As String = dgGrid.Item("NomeBanca", selRiga).Value
						' The values come from the grid cells, i.e. as loaded by the last VisTutto
						' or patched by Modifica.
						Dim IBAN As String = dgGrid.Item("IBAN", selRiga).Value
						Dim CIN As String = dgGrid.Item("CIN", selRiga).Value
						Dim ABI As String = dgGrid.Item("ABI", selRiga).Value
						Dim CAB As String = dgGrid.Item("CAB", selRiga).Value
						Dim CCNum As String = dgGrid.Item("CCNum", selRiga).Value
						' Copies the new default bank into the owner's ANAGRAFICA record.
						AggiornaInTabAnagrafica(intiDAnagrafica, NomeBanca, IBAN, CIN, ABI, CAB, idBanca, CCNum)
					End If

				End If
			End If
		End If


	End Sub

	''' <summary>
	''' Writes the given bank data into one ANAGRAFICA record with a parameterised UPDATE. The
	''' connection is owned by the Using block and disposed even when the update fails; BIC is not
	''' among the written columns.
	''' </summary>
	Sub AggiornaInTabAnagrafica(intIDAnagr As Integer, NomeBanca As String, IBAN As String, CIN As String, ABI As String, CAB As String, intIDBanca As Integer, CCNum As String)
		Dim str As String = "UPDATE ANAGRAFICA SET [Banca] = @Banca ,[ABI] = @ABI ,[CAB] = @CAB ,[CCNum] = @CCNum ,[CIN] = @CIN ,[IBAN] = @IBAN ,[IDBanca] = @IDBanca  WHERE IDAnagrafica = @IDAnagrafica "

		Using ConnessioneIN As New SqlConnection(DB_connessione.GetConnectionString)
			Dim command As New SqlCommand(str, ConnessioneIN)
			command.Parameters.AddWithValue("@IDAnagrafica", intIDAnagr)
			command.Parameters.AddWithValue("@Banca", Trim(NomeBanca))
			command.Parameters.AddWithValue("@ABI", Trim(ABI))
			command.Parameters.AddWithValue("@CAB", Trim(CAB))
			command.Parameters.AddWithValue("@CCNum", Trim(CCNum))
			command.Parameters.AddWithValue("@CIN", Trim(CIN))
			command.Parameters.AddWithValue("@IBAN", Trim(IBAN))
			command.Parameters.AddWithValue("@IDBanca", intIDBanca)

			Try
				command.Connection.Open()
				command.ExecuteNonQuery()
				command.Connection.Close()

			Catch ex As Exception
				MessageBox.Show(ex.Message)
			End Try

		End Using

	End Sub
	Function VerUpdateBancaPredef(intIDBanca As Integer, intIDAnagr As Integer) As Boolean
		' Filters by owner and flag only, not by company. With no default row the method keeps the
		' Boolean default False unless the scalar differs from intIDBanca.
		Dim intBP As Integer = cl._sqlScalar_int("SELECT IDBanca FROM TabBanche WHERE Predefinito =  'True' AND IDAnagrafica ='" & intIDAnagr & "'", Nothing)
		If intBP <> intIDBanca Then
			VerUpdateBancaPredef = True
		End If
	End Function
	Sub SQL_ImpostaPredefinto_FALSE(intIDAnagr As Integer)
		' Clears the flag in the database for the current company and this owner, then mirrors the
		' change in every grid row so the display matches without a reload.
		cl._sql_comando("UPDATE TabBanche SET Predefinito = 'False' WHERE Predefinito = 'True' AND IDAzienda ='" & VariabiliGlobali.intIDAziendaCorrente & "' AND IDAnagrafica='" & intIDAnagr & "' ", "") 'aggiorno il database

		'aggiorno il datagrid
		For Each r As DataGridViewRow In dgGrid.Rows
			If r.Cells("Predefinito").Value = True Then
				r.Cells("Predefinito").Value = False 'se modificato lo deseleziono e cerco il nuovo predefinito
			End If
		Next

	End Sub
	Public Sub UpdateBancaPredefInTabAnagrafica()
	End Sub

	Private Sub btnApriDlgConti_Click(sender As Object, e As EventArgs) Handles btnApriDlgConti.Click
		ApriDLgRicerca(Nothing)
	End Sub
	Sub ApriDLgRicerca(strCarattere As String)
		' Nothing opens while a form named dlgPianoConti is open. intElementoSel is reset first,
		' so a value left from an earlier pick is not taken as the new choice.
		If VerificaFormAperto("dlgPianoConti") Then Exit Sub
		VariabiliGlobali.intElementoSel = 0
		VisualizzaFormDlgConti(strCarattere)
	End Sub
	Public Sub VisualizzaFormDlgConti(strCarattere As String)
		Dim frmdestinazione As New dlgPianoConti
		' The typed character seeds the picker's search box, with the caret at its end so typing
		' can continue there.
		frmdestinazione.txtCercaXDescr.Text = strCarattere & ""
		frmdestinazione.txtCercaXDescr.SelectionStart = frmdestinazione.txtCercaXDescr.Text.Length

		Dim coordinataX As String = Recuperacoordinate_Oggetto(txtDescrizione, "X")
		Dim coordinataY As String = Recuperacoordinate_Oggetto(txtDescrizione, "Y")
		Dim [dim] As Integer = txtDescrizione.Width
		' The picker is shown modeless at the position of txtDescrizione, as wide as that field
		' and 300 pixels high.
		frmdestinazione.ClientSize = New Size([dim], 300)
		frmdestinazione.Owner = Me
		frmdestinazione.Location = New System.Drawing.Point(coordinataX, coordinataY)
		frmdestinazione.Visualizza(Me)
		frmdestinazione.Show()
	End Sub

	Private Sub frmInsScritturaManuale_Move(sender As Object, e As EventArgs) Handles Me.Move
		' Moving this dialog closes the floating account picker, which would otherwise stay at the
		' old position.
		If VerificaFormAperto("dlgPianoConti") Then
			ChiusuraForm_PerNome("dlgPianoConti")
		End If
	End Sub

	Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
		VariabiliGlobali.YellowColor(txtDescrizione)
	End Sub

	Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
		VariabiliGlobali.WhiteColor(txtDescrizione)
	End Sub
	Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizione.KeyDown
		Select Case e.KeyCode
			' Backspace in the read-only description clears the whole account link: id, code and
			' description.
			Case Keys.Back
				txtDescrizione.Text = Nothing
				txtIDConto.Text = Nothing
				txtConto.Text = Nothing
		End Select
	End Sub

	Private Sub txtDescrizione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrizione.KeyPress
		' Any other key except Backspace and Space opens the account picker seeded with that
		' character.
		If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
			ApriDLgRicerca(e.KeyChar)
		End If
	End Sub
	Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged

	End Sub

	''' <summary>
	''' With an empty code nothing is looked up. Enter looks up the account by code; an unknown code
	''' shows the "Conto inesistente" label, a known one fills the hidden id and the description.
	''' </summary>
	Private Sub txtConto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtConto.KeyDown
		Dim intElemSel As Integer

		If Len2(txtConto.Text) = 0 Then
			txtConto.Focus()
			Exit Sub
		End If
		lblErr.Visible = False
		If e.KeyCode = Keys.Enter Then
			Dim resID As Object = LeggiValoreConto("SELECT IDTipoConto FROM Tab_TipoConto WHERE CodConto = @CodConto", Trim(txtConto.Text))
			' Example: an unknown code makes ExecuteScalar return Nothing, which becomes 0 and
			' shows the error label.
			If resID Is Nothing OrElse resID Is DBNull.Value Then intElemSel = 0 Else intElemSel = CInt(resID)
			If intElemSel = Nothing Or intElemSel = 0 Then
				lblErr.Visible = True
				Exit Sub
			End If
			txtIDConto.Text = intElemSel

			Dim resDscr As Object = LeggiValoreConto("SELECT Descrizione FROM Tab_TipoConto WHERE CodConto = @CodConto", Trim(txtConto.Text))
			Dim dscr As String = If(resDscr Is Nothing OrElse resDscr Is DBNull.Value, "", resDscr.ToString)
			txtDescrizione.Text = Trim(dscr)
		End If
	End Sub

	Private Function LeggiValoreConto(sql As String, codConto As String) As Object
		Dim Comando As SqlCommand = cl._command_for_SqlCommand(sql)
		Comando.Parameters.AddWithValue("@CodConto", codConto)

		Try
			Comando.Connection.Open()
			LeggiValoreConto = Comando.ExecuteScalar()
			Comando.Connection.Close()

		Catch ex As Exception
			Comando.Connection.Close()
			LeggiValoreConto = Nothing
		End Try
	End Function

	Private Sub txtConto_GotFocus(sender As Object, e As EventArgs) Handles txtConto.GotFocus
		VariabiliGlobali.YellowColor(txtConto)
	End Sub

	Private Sub txtConto_LostFocus(sender As Object, e As EventArgs) Handles txtConto.LostFocus
		VariabiliGlobali.WhiteColor(txtConto)
	End Sub

	Private Sub txtConto_TextChanged(sender As Object, e As EventArgs) Handles txtConto.TextChanged
		' Emptying the code also drops the id, so the next save writes no linked account.
		If Len2(txtConto.Text) = 0 Then
			lblErr.Visible = False
			txtDescrizione.Text = Nothing
			txtIDConto.Text = Nothing

		End If
	End Sub

	Private Sub btnApriElenco_Click(sender As Object, e As EventArgs) Handles btnApriElenco.Click
		' After the list returns, the choice is read from the shared intElementoSel; 0 means
		' nothing was chosen.
		AperturaForm.visTipoConto("", Me)
		If intElementoSel = Nothing Or intElementoSel = 0 Then Exit Sub

		txtIDConto.Text = intElementoSel
		txtConto.Text = cl.sqlScalar_str("SELECT CodConto FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
		txtDescrizione.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
		lblErr.Visible = False

	End Sub

	Private Sub lnkAnnullaAssociazione_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAnnullaAssociazione.LinkClicked
		' The link is removed only from the fields; the database changes at the next save, when
		' the empty IDConto text is written.
		txtIDConto.Text = Nothing
		txtConto.Text = Nothing
		txtDescrizione.Text = Nothing
	End Sub

End Class
