Imports System.Data.SqlClient

''' <summary>
''' Keeps the SpeseCalcolate table of recurring charges and, when asked, turns the chosen charge
''' into a new detail row of the document form that owns this window. Load fills the VAT combo and
''' the grid, then Nuovo puts the editor in insert mode. Entering a grid row loads that record
''' through PopolaTextBox and clears Registra, so Salva runs an UPDATE instead of an INSERT. The
''' field intIDSpeseC carries the current record's key into update and reload, and the
''' shared intElementoSel carries picked ids between this form and the lookup windows it opens.
''' DocAttivo must be called before "Scegli", because AggiungiInDoc casts Owner to a form type
''' chosen by the document type it stored.
''' </summary>
Public Class Form_SpeseCalcolate
    ''' <summary>
    ''' Only SelezionaVoce sets this to True, and only when the grid has rows. RowEnter sets it back
    ''' to False. FormClosing reads it to decide whether intElementoSel keeps the chosen id for the
    ''' caller.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    ''' <summary>
    ''' Key of the record shown in the editor. Nothing, which is 0 for an Integer, means no record,
    ''' and DS_SpeseC then finds no rows. The UPDATE statement uses this key in its WHERE clause;
    ''' the delete takes the key of the current grid row.
    ''' </summary>
    Dim intIDSpeseC As Integer
    ''' <summary>
    ''' Set by DocAttivo. Every row AggiungiInDoc adds gets this value in its IDDocumento column.
    ''' </summary>
    Dim intIDDocAttivo As Integer
    ''' <summary>
    ''' Set by DocAttivo. AggiungiInDoc switches on this value to choose which owner form type Owner
    ''' is cast to.
    ''' </summary>
    Dim intIDTipoDocAttivo As Integer
    ''' <summary>
    ''' True means Salva inserts a new record. False means Salva asks for confirmation and updates
    ''' the record in intIDSpeseC. Load and Nuovo set it to True; RowEnter and CellClick set it to
    ''' False. SelezionaTipoInserimentoRIga also reads it.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    Dim valCalcSuImponibile As Decimal
    Dim valCalcSuTotale As Decimal
    Dim AliqIVA As Decimal
    Dim percSuTot As Single
    ''' <summary>
    ''' Follows cmbIVA.SelectedValue through the combo's change events. PopolaTextBox uses it to
    ''' work out the VAT-inclusive amount just after it sets the combo.
    ''' </summary>
    Dim intIDCodIva As Integer
    Dim DataDocumento As Date
    Dim intIDNotaCredito As Integer
    ''' <summary>
    ''' These column indexes into the owner's dgDettagli are looked up again by column name each
    ''' time AggiungiInDoc runs, for whichever owner form type is active. Values are then written by
    ''' index, not by a fixed position.
    ''' </summary>
    Dim nCol_IDRiga As Integer
    Dim nCol_IDDocumento As Integer
    Dim nCol_NumDoc As Integer
    Dim nCol_CodArticolo As Integer
    Dim nCol_categoria As Integer
    Dim nCol_Descrizione As Integer
    Dim nCol_UnitàM As Integer
    Dim nCol_AliquotaIVA As Integer
    Dim nCol_Quantità As Integer
    Dim nCol_Listino As Integer
    Dim nCol_PrzUnit4dec As Integer
    Dim nCol_PrzIvaEscl As Integer
    Dim ncol_PrzIvaIncl As Integer
    Dim nCol_TotImponibile As Integer
    Dim nCol_TotImposta As Integer
    Dim nCol_prezzoAcquisto As Integer
    Dim ncol_przAcquistoIvato As Integer
    Dim nCol_Sconto1 As Integer
    Dim nCol_Sconto2 As Integer
    Dim nCol_Sconto3 As Integer
    Dim nCol_Sconto4 As Integer
    Dim nCol_Sconto5 As Integer
    Dim nCol_IDarticolo As Integer
    Dim nCol_IDCodIva As Integer
    Dim nCol_Anno As Integer
    Dim nCol_IDCategorie As Integer
    Dim nCol_Importo As Integer
    Dim nCol_Provv As Integer
    Dim nCol_percentRic As Integer
    Dim nCol_CalcRitAcconto As Integer
    Dim nCol_Magazzino As Integer
    Dim nCol_IDTipoConto As Integer
    Dim ncol_TipoConto As Integer
    Dim nCol_IDDocIncluso As Integer
    Dim nCol_IDTipoDocIncluso As Integer
    Dim nCol_ScaricaMagazzino As Integer
    Dim nCol_PrzScontato As Integer
    Dim ncol_SerialeLotto As Integer
    Dim ncol_DataScadLotto As Integer
    Dim ncol_IDTipologiaArt As Integer
    ''' <summary>
    ''' Year that AggiungiInDoc writes into the Anno column of every row it adds.
    ''' </summary>
    Dim intAnnoDocumento As Integer

    ''' <summary>
    ''' RowEnter puts the browsed row's id into the shared intElementoSel. If the window closes
    ''' without a choice made through SelezionaVoce, the id is reset to 0 so the caller does not
    ''' treat a row the user only browsed as a selection.
    ''' </summary>
    Private Sub Form_SpeseCalcolate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = vbNullString
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The opening form calls this before showing the window. Codes 1, 2, 4, 5, 6, 8, 9, 12 and 14
    ''' go to Form_Documenti, codes 10, 15 and 21 to Form_FattCaricoMagazzino, and codes 11 and 16
    ''' to Form_DDTFornitori. Any other code makes AggiungiInDoc add nothing.
    ''' </summary>
    Sub DocAttivo(intIDDoc As Integer, intTipoDoc As Integer)
        intIDDocAttivo = intIDDoc
        intIDTipoDocAttivo = intTipoDoc
    End Sub
    ''' <summary>
    ''' The VAT combo is bound before the grid. If binding the grid makes a row current, RowEnter
    ''' then loads that record and sets cmbIVA.SelectedValue, which needs the combo's list. Nuovo
    ''' runs last, so the form always opens empty and in insert mode.
    ''' </summary>
    Private Sub Form_SpeseCalcolate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = IconaProgramma()
        ' Overrides the 20-pixel row height set in the designer.
        dgSpese.RowTemplate.Height = 22
        ' Clears any id left in the shared variable by an earlier window, so it is not read as a
        ' choice made here.
        intElementoSel = 0
        Me.PopolaCmbIva()
        Me.Filtra_SpeseCalcolate(Nothing)
        Registra = True
        Call Me.Nuovo()
    End Sub
    ''' <summary>
    ''' Returns the SpeseCalcolate rows sorted by Descrizione in a table also named
    ''' "SpeseCalcolate". With strID set to Nothing or "" it returns every row, because VB compares
    ''' Nothing and "" as equal strings. Any other text returns only the row with that IDSpesaC.
    ''' Callers pass Integers, which become text; 0 becomes "0", matches no row, and gives an empty
    ''' table.
    ''' </summary>
    Public Function DS_SpeseC(strID As String) As DataSet
        Dim Query As String
        Dim strWhere As New System.Text.StringBuilder

        If Not strID = Nothing Then
            ' The text is parsed to Integer before it goes into the query, so non-numeric text
            ' throws a FormatException here.
            Dim intID As Integer = Convert.ToInt32(strID)
            strWhere.Append(" WHERE IDSpesaC = '" & intID & "'")
        End If

        ' The WHERE text, or nothing, goes just before ORDER BY. The filter ends in a quote and
        ' the bare query ends in a space, so both forms read correctly, for example "... WHERE
        ' IDSpesaC = '7'ORDER BY Descrizione".
        Query = "SELECT * FROM SpeseCalcolate " & strWhere.ToString.Substring(0) & "ORDER BY Descrizione"

        Dim GestCliConnection As New SqlConnection(GetConnectionString)
        Dim GestCliDataAdapter As New SqlDataAdapter(Query, GestCliConnection)

        Dim GestCliDataSet As New DataSet()

        GestCliConnection.Open()
        GestCliDataAdapter.Fill(GestCliDataSet, "SpeseCalcolate")
        GestCliConnection.Close()

        Return GestCliDataSet

    End Function
    Sub Filtra_SpeseCalcolate(strID As String)
        ' With automatic columns off, only the nine designer columns appear, each bound to a table
        ' field through its DataPropertyName. The hidden IDSpesaC stays as column 0, and the row
        ' handlers read the key from it.
        dgSpese.AutoGenerateColumns = False
        ' Every call runs a new query and replaces the whole data source, so the current row is
        ' lost. Callers that need a position set CurrentCell afterwards.
        dgSpese.DataSource = DS_SpeseC(strID)
        dgSpese.DataMember = "SpeseCalcolate"
    End Sub
    ''' <summary>
    ''' Binds the combo to the VAT code table. The list shows Descrizione, which replaces the
    ''' designer's AliquotaIva display member. The value is IDCodiceIva, which the save, add and
    ''' amount-conversion paths all read through SelectedValue.
    ''' </summary>
    Sub PopolaCmbIva()
        Dim dsCodiciIva As DataSet
        dsCodiciIva = SQL_DSTabellaCodiciIva(Nothing)
        cmbIVA.DataSource = dsCodiciIva.Tables("TabellaCodiciIva")
        cmbIVA.DisplayMember = "Descrizione"
        cmbIVA.ValueMember = "IDCodiceIva"
        dsCodiciIva = Nothing
    End Sub
    ''' <summary>
    ''' The description is the only field checked before saving. A Len2 length of 0 stops the save
    ''' and puts the focus back on the description box.
    ''' </summary>
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            CampiOK = False
            Exit Sub
        End If

        Call InserisciModificaRiga()

    End Sub
    ''' <summary>
    ''' In insert mode the record is written and Nuovo at once clears the editor for the next entry.
    ''' In edit mode the user must answer Yes before the UPDATE runs, and the editor stays on the
    ''' same record. Any exception is shown in a message box and goes no further.
    ''' </summary>
    Public Sub InserisciModificaRiga()

        Try

            If Registra = True Then
                CampiOK = True
                Call SQL_InserisciSpeseCalcolate()
                If CampiOK Then Call Nuovo()

            Else
                ' The DialogResult is stored as text and compared with vbYes and vbNo through the
                ' numeric value it shares with them.
                Dim risposta As String = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
                If risposta = vbYes Then
                    Call SQL_ModificaSpeseCalcolate()
                    Registra = False
                ElseIf risposta = vbNo Then
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads every editor field into a parameterised INSERT. An empty percentage or amount is saved
    ''' as 0. The amount comes from the hidden four-decimal txtPrzAcq4Dec, not the visible
    ''' txtImporto; the LostFocus handlers keep the two in step. The VAT rate is looked up from the
    ''' chosen code, so the row stores both the code and its rate.
    ''' </summary>
    Public Sub SQL_InserisciSpeseCalcolate()
        Try
            Dim intIDCodIvaSelezionato, intIDConto As Integer
            Dim percSuTot As Single
            Dim CalSuImpon, CalSuTot As Boolean
            Dim RitAcc As Byte
            Dim Importo As Decimal
            Dim AliquotaIVA As Single
            Dim Descrizione As String = Trim(txtDescrizione.Text)

            If Len2(txtpercSuTotale.Text) = 0 Then
                percSuTot = 0
            Else
                ' Removes the "%" that the LostFocus formatting adds and parses the rest with the
                ' current culture, so "10,00%" becomes 10 where comma is the decimal separator.
                percSuTot = Convert.ToSingle(txtpercSuTotale.Text.Replace("%", ""))
            End If
            CalSuImpon = opzTotSuImp.Checked
            CalSuTot = opzTotSuIvato.Checked

            RitAcc = opzRitAcconto.Checked

            If Len2(txtPrzAcq4Dec.Text) = 0 Then
                Importo = 0
            Else
                Importo = CDec(Trim(txtPrzAcq4Dec.Text))
            End If

            ' With no VAT code selected, SelectedValue is Nothing and Convert.ToInt32 gives 0. The
            ' rate is then looked up for code 0.
            intIDCodIvaSelezionato = Convert.ToInt32(cmbIVA.SelectedValue)
            AliquotaIVA = Convert.ToSingle(SQL_RicavaAliqIva(intIDCodIvaSelezionato))

            ' The hidden txtIDConto holds the account-type id chosen through the lookups. An empty
            ' box is saved as 0.
            If Len2(txtIDConto.Text) = 0 Then
                intIDConto = 0
            Else
                intIDConto = Convert.ToInt32(txtIDConto.Text)
            End If

            ' A fixed-amount charge is saved with both calculation flags False. PopolaTextBox
            ' relies on exactly this pair to reopen the record in "Riga con Importo predefinito"
            ' mode.
            If opzInsRigaCalcolata.Checked = False Then
                CalSuImpon = False
                CalSuTot = False
            End If

            Dim strSQL As String = "INSERT INTO SpeseCalcolate ([Descrizione], [percSuTotale], [AliquotaIVA], [IDCodiceIva], [CalcolaSuImponibile], [CalcolaSuTotale], [Importo], [RitAcconto], [IDTipoConto]) VALUES (@Descrizione, @percSuTotale, @AliquotaIVA, @IDCodiceIva, @CalcolaSuImponibile, @CalcolaSuTotale, @Importo, @RitAcconto, @IDTipoConto) "
            Using conSQL As New SqlConnection(GetConnectionString)
                Dim cmdSQL As New SqlCommand(strSQL, conSQL)
                cmdSQL.Parameters.AddWithValue("@Descrizione", Descrizione)
                cmdSQL.Parameters.AddWithValue("@percSuTotale", percSuTot)
                cmdSQL.Parameters.AddWithValue("@AliquotaIVA", AliquotaIVA)
                cmdSQL.Parameters.AddWithValue("@IDCodiceIva", intIDCodIvaSelezionato)
                cmdSQL.Parameters.AddWithValue("@CalcolaSuImponibile", CalSuImpon)
                cmdSQL.Parameters.AddWithValue("@CalcolaSuTotale", CalSuTot)
                cmdSQL.Parameters.AddWithValue("@Importo", Importo)
                cmdSQL.Parameters.AddWithValue("@RitAcconto", RitAcc)
                cmdSQL.Parameters.AddWithValue("@IDTipoConto", intIDConto)
                ' This inner Try reports a database error in its own message box, and the method
                ' then ends without reloading the grid, so the editor keeps the entry.
                Try
                    conSQL.Open()

                    Dim rowsAffected As Integer = cmdSQL.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    conSQL.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    CampiOK = False
                    Exit Sub
                End Try
            End Using

            ' Reloads the grid so the new record appears, then makes the last row current. This
            ' fires RowEnter, which loads that row into the editor. Column 1 is used because
            ' column 0, the hidden IDSpesaC, cannot become the current cell.
            Me.Filtra_SpeseCalcolate(Nothing)
            Dim rowValue = dgSpese.Rows.Count - 1
            dgSpese.CurrentCell = dgSpese(1, rowValue)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the same parameters as the insert, with the same defaults for empty fields, and
    ''' updates the record whose key is in intIDSpeseC. The current grid row is then patched cell by
    ''' cell instead of reloaded, so the grid keeps its position and sort order.
    ''' </summary>
    Public Sub SQL_ModificaSpeseCalcolate()

        Try

            Dim intIDCodIvaSelezionato, intIDConto As Integer
            Dim percSuTot As Single
            Dim CalSuImpon, CalSuTot As Boolean
            Dim RitAcc As Byte
            Dim Importo As Decimal
            Dim AliquotaIVA As Single
            Dim Descrizione As String = Trim(txtDescrizione.Text)

            If Len2(txtpercSuTotale.Text) = 0 Then
                percSuTot = 0
            Else
                percSuTot = Convert.ToSingle(txtpercSuTotale.Text.Replace("%", ""))
            End If

            CalSuImpon = opzTotSuImp.Checked
            CalSuTot = opzTotSuIvato.Checked

            RitAcc = opzRitAcconto.Checked

            If Len2(txtPrzAcq4Dec.Text) = 0 Then
                Importo = 0
            Else
                Importo = CDec(Trim(txtPrzAcq4Dec.Text))
            End If

            ' The row index is taken before the update, because the cell writes below go to this
            ' row. With no current row, CurrentRow is Nothing and the outer Catch reports the
            ' error.
            Dim riga As Integer = dgSpese.CurrentRow.Index

            intIDCodIvaSelezionato = Convert.ToInt32(cmbIVA.SelectedValue)
            AliquotaIVA = Convert.ToSingle(SQL_RicavaAliqIva(intIDCodIvaSelezionato))
            If Len2(txtIDConto.Text) = 0 Then
                intIDConto = 0
            Else
                intIDConto = Convert.ToInt32(txtIDConto.Text)
            End If

            If opzInsRigaCalcolata.Checked = False Then
                CalSuImpon = False
                CalSuTot = False
            End If

            Dim strSQL As String = "UPDATE SpeseCalcolate SET [Descrizione] = @Descrizione ,[percSuTotale] = @percSuTotale ,[AliquotaIVA] = @AliquotaIVA ,[IDCodiceIva] = @IDCodiceIva ,[CalcolaSuImponibile] = @CalcolaSuImponibile ,[CalcolaSuTotale] = @CalcolaSuTotale ,[Importo] = @Importo ,[RitAcconto] = @RitAcconto ,[IDTipoConto] = @IDTipoConto  WHERE IDSpesaC = '" & intIDSpeseC & "'"
            Using conSQL As New SqlConnection(GetConnectionString)
                Dim cmdSQL As New SqlCommand(strSQL, conSQL)

                cmdSQL.Parameters.AddWithValue("@Descrizione", Descrizione)
                cmdSQL.Parameters.AddWithValue("@percSuTotale", percSuTot)
                cmdSQL.Parameters.AddWithValue("@AliquotaIVA", AliquotaIVA)
                cmdSQL.Parameters.AddWithValue("@IDCodiceIva", intIDCodIvaSelezionato)
                cmdSQL.Parameters.AddWithValue("@CalcolaSuImponibile", CalSuImpon)
                cmdSQL.Parameters.AddWithValue("@CalcolaSuTotale", CalSuTot)
                cmdSQL.Parameters.AddWithValue("@Importo", Importo)
                cmdSQL.Parameters.AddWithValue("@RitAcconto", RitAcc)
                cmdSQL.Parameters.AddWithValue("@IDTipoConto", intIDConto)
                Try
                    conSQL.Open()

                    Dim rowsAffected As Integer = cmdSQL.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    conSQL.Close()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
            ' Each cell is written through the column's designer name. IDTipoConto has no grid
            ' column, so that field changes only in the table.
            Me.dgSpese.Item("Descrizione", riga).Value = Descrizione
            dgSpese.Item("percSuTotale", riga).Value = percSuTot
            dgSpese.Item("AliquotaIVA", riga).Value = AliquotaIVA
            dgSpese.Item("CalcolaSuImponibile", riga).Value = CalSuImpon
            dgSpese.Item("CalcolaSuTotale", riga).Value = CalSuTot
            dgSpese.Item("RitAcconto", riga).Value = RitAcc
            dgSpese.Item("IDCodiceIva", riga).Value = intIDCodIvaSelezionato
            dgSpese.Item("Importo", riga).Value = Importo
            ' Takes the highlight off the first row and puts it on the edited one.
            dgSpese.Rows(0).Selected = False
            dgSpese.Rows(riga).Selected = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Call EliminaRigaCorrente()
    End Sub
    ''' <summary>
    ''' Makes the last grid row current through column 1, because the hidden column 0 cannot hold
    ''' the current cell. An empty grid gives index -1, which the grid indexer rejects.
    ''' </summary>
    Sub SpostaUltimoRecord()
        Dim rowValue = dgSpese.RowCount - 1
        dgSpese.CurrentCell = dgSpese(1, rowValue)
    End Sub
    ''' <summary>
    ''' After the user confirms, deletes the record of the current grid row, read from its hidden
    ''' column 0. It then reloads the grid, clears the editor and the key, and calls
    ''' Nuovo. Answering No leaves everything as it was.
    ''' </summary>
    Sub EliminaRigaCorrente()

        Dim risposta As String = MessageBox.Show("vuoi eliminare il record corrente?", "conferma eliminazione", MessageBoxButtons.YesNo)
        If risposta = vbYes Then

            If dgSpese.CurrentRow Is Nothing Then
                Exit Sub
            End If
            Dim riga As Integer = dgSpese.CurrentRow.Index
            Call SQL_Elimina_InSpeseCalcolate(dgSpese.Item(0, riga).Value)
            dgSpese.CurrentCell = dgSpese(1, riga)
            Filtra_SpeseCalcolate(Nothing)
            txtID.Clear()
            txtDescrizione.Clear()
            cmbIVA.Text = vbNullString
            txtpercSuTotale.Clear()

            ' Nothing assigned to an Integer gives 0, the value the rest of the form reads as "no
            ' record".
            intIDSpeseC = Nothing


            Call Nuovo()

        ElseIf risposta = vbNo Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs a DELETE by key on a connection of its own, with no confirmation; EliminaRigaCorrente
    ''' asks before calling it. A key that matches no row deletes nothing and raises no error.
    ''' </summary>
    Sub SQL_Elimina_InSpeseCalcolate(intID As Integer)

        Dim strSQL As String
        Dim cn As New SqlConnection(GetConnectionString)
        Try
            cn.Open()
            strSQL = "DELETE FROM SpeseCalcolate  WHERE IDSpesaC = '" & intID & "'"
            Dim cmd As New SqlCommand(strSQL, cn)
            cmd.ExecuteNonQuery()
            cmd = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub


    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Call Nuovo()

    End Sub
    ''' <summary>
    ''' Registra is set to True before PulisciCampi, because PulisciCampi calls
    ''' SelezionaTipoInserimentoRIga, which in insert mode always moves the base back to the taxable
    ''' total. The key and txtID are cleared, so the next Salva inserts a new record.
    ''' </summary>
    Public Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()

        If opzInsRigaCalcolata.Checked = True Then
            opzTotSuImp.Checked = True
        End If
        intIDSpeseC = Nothing
        txtID.Clear()
        opzRitAcconto.Checked = False
        txtDescrizione.Focus()
    End Sub

    ''' <summary>
    ''' Fires whenever a row becomes current, including after grid rebinding and CurrentCell
    ''' assignments. It copies the hidden column 0 key into the shared intElementoSel, the editor
    ''' key and txtID, loads the record, and switches Salva to "Modifica". VoceSelezionata goes back
    ''' to False, so browsing alone does not count as a choice when the form closes.
    ''' </summary>
    Private Sub dgSpese_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgSpese.RowEnter

        If dgSpese.RowCount = 0 Then
            Exit Sub
        End If

        intElementoSel = dgSpese.Item(0, e.RowIndex).Value

        intIDSpeseC = dgSpese.Item(0, e.RowIndex).Value
        txtID.Text = dgSpese.Item(0, e.RowIndex).Value

        Call Me.PopolaTextBox()

        btnInsert.Text = "Modifica"
        VoceSelezionata = False

        Registra = False

    End Sub


    ''' <summary>
    ''' The Delete key goes through the same confirmation and clean-up as the Elimina button.
    ''' </summary>
    Private Sub dgSpese_KeyDown(sender As Object, e As KeyEventArgs) Handles dgSpese.KeyDown

        If e.KeyCode = Keys.Delete Then

            Call EliminaRigaCorrente()

        End If
    End Sub

    ''' <summary>
    ''' RowEnter does not fire when the row clicked is already current. This handler therefore also
    ''' puts the form in edit mode on such clicks, and loads the row when the editor holds another
    ''' key, as after Load or Nuovo.
    ''' </summary>
    Private Sub dgSpese_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgSpese.CellClick

        If dgSpese.RowCount = 0 Then
            Exit Sub
        End If

        Registra = False
        Dim riga As Integer = dgSpese.CurrentRow.Index
        If intIDSpeseC <> dgSpese.Item(0, riga).Value Then
            intIDSpeseC = dgSpese.Item(0, riga).Value
            txtID.Text = intIDSpeseC
            Call PopolaTextBox()
        End If
        btnInsert.Text = "Modifica"
    End Sub
    ''' <summary>
    ''' This pair and the later GotFocus/LostFocus pairs only call YellowColor when a field gets
    ''' focus and WhiteColor when it loses it.
    ''' </summary>
    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub
    Private Sub cmbCodiceIVA_GotFocus(sender As Object, e As EventArgs) Handles cmbIVA.GotFocus
        YellowColor(cmbIVA)
    End Sub
    Private Sub cmbCodiceIVA_LostFocus(sender As Object, e As EventArgs) Handles cmbIVA.LostFocus
        WhiteColor(cmbIVA)
    End Sub
    Private Sub txtpercSuTotale_GotFocus(sender As Object, e As EventArgs) Handles txtpercSuTotale.GotFocus
        YellowColor(txtpercSuTotale)

    End Sub

    ''' <summary>
    ''' Rewrites the percentage in two-decimal form with a trailing "%". Empty text or a lone ","
    ''' counts as 0. With a comma culture, "7,5" becomes "7,50%". Any "%" already there is removed
    ''' before parsing, so leaving the box again keeps the same value.
    ''' </summary>
    Private Sub txtpercSuTotale_LostFocus(sender As Object, e As EventArgs) Handles txtpercSuTotale.LostFocus
        WhiteColor(txtpercSuTotale)
        PuntoComeVirgolaDecimale(txtpercSuTotale)

        Dim Prezzo As Single
        If Len2(txtpercSuTotale.Text) = 0 Then
            Prezzo = 0
        ElseIf txtpercSuTotale.Text = "," Then
            Prezzo = 0
        Else
            Prezzo = Convert.ToSingle(Convert.ToDecimal(txtpercSuTotale.Text.Replace("%", "")))
        End If
        txtpercSuTotale.Text = FormatNumber(Prezzo, 2) & "%"
    End Sub

    ''' <summary>
    ''' Double-clicking a row does the same as the "Scegli" button.
    ''' </summary>
    Private Sub dgSpese_DoubleClick(sender As Object, e As EventArgs) Handles dgSpese.DoubleClick
        Call SelezionaVoce()
    End Sub
    ''' <summary>
    ''' Puts the current row's key into intElementoSel and sets VoceSelezionata before the checks.
    ''' If a check then stops, closing the window still keeps the id. A VAT code and an account type
    ''' are both required. The row is built from the editor's current values, so unsaved edits to
    ''' the chosen record go into the document.
    ''' </summary>
    Sub SelezionaVoce()
        If dgSpese.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If
        VoceSelezionata = True
        Dim riga As Integer = dgSpese.CurrentRow.Index
        intElementoSel = dgSpese.Item(0, riga).Value
        If intIDSpeseC <> intElementoSel Then
            intIDSpeseC = intElementoSel
            txtID.Text = intIDSpeseC
            Registra = False
            Call PopolaTextBox()
            btnInsert.Text = "Modifica"
        End If

        If Len2(cmbIVA.Text) = 0 Then
            MessageBox.Show("Selezionare l'aliquota iva!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbIVA.Focus()
            Exit Sub
        End If
        If Len2(txtIDConto.Text) = 0 Then
            MessageBox.Show("Selezionare Il tipo conto!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If
        Call AggiungiInDoc()
        Me.Close()
    End Sub


    ''' <summary>
    ''' Reloads the chosen record by intElementoSel, but takes only its Descrizione from the table.
    ''' The VAT code, account type, percentage, amount, withholding flag and mode all come from the
    ''' editor. For the owner's document type it finds the grid columns, reads the header totals and
    ''' number, and adds one detail row for each record returned. The filter is a single key, so
    ''' that is normally one row.
    ''' </summary>
    Sub AggiungiInDoc()
        Dim ds As DataSet

        ds = DS_SpeseC(intElementoSel)

        Dim Descrizione, dtCausale As String
        Dim percSuTot, prezzoAcquisto As Single
        Dim Prz As Decimal
        Dim intIDcodIVA, intTipoConto As Integer
        Dim RitAcc As Boolean
        Dim LoscontoProv As Boolean

        intIDcodIVA = cmbIVA.SelectedValue
        ' Convert.ToInt32 throws on empty text. SelezionaVoce checks that txtIDConto is not empty
        ' before calling this method.
        intTipoConto = Convert.ToInt32(txtIDConto.Text)

        ' The withholding-tax checkbox state goes straight into the CalcRitAcconto column. Only
        ' the Form_Documenti branch writes that column.
        If Me.opzRitAcconto.Checked = True Then
            RitAcc = True
        Else
            RitAcc = False
        End If

        If Len2(txtpercSuTotale.Text) = 0 Then
            percSuTot = 0
        Else
            percSuTot = Convert.ToSingle(txtpercSuTotale.Text.Replace("%", ""))
        End If

        If Len2(txtPrzAcq4Dec.Text) = 0 Then
            Prz = 0
        Else
            ' Starting value for the fixed amount. The loop below works the price out again for
            ' each row from the mode chosen.
            Prz = Convert.ToDecimal(txtPrzAcq4Dec.Text)
        End If


        Dim valoreTipoDoc As Integer = intIDTipoDocAttivo

        ' The cast in each branch expects Owner to be that exact form type; any other owner makes
        ' CType throw an InvalidCastException. A code not listed adds no row, but SelezionaVoce
        ' still closes the window.
        Select Case valoreTipoDoc

            Case 1, 2, 4, 5, 6, 8, 9, 12, 14 ' fatture / fatture proforma / ricevute fiscali/ scontrini / nota di credito/ ordini cliente / ordini fornitore
                '***SORGENTE CONTROLLO HA NUMERICOLONNA
                nCol_IDRiga = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDRiga"))
                ' Looks up every index by column name in the owner's grid. This branch covers the
                ' most columns, including Listino, five discounts, purchase prices, Provv,
                ' percentRic and CalcRitAcconto.
                nCol_IDDocumento = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocumento"))
                nCol_NumDoc = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "NumDoc"))
                nCol_CodArticolo = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CodArticolo"))
                nCol_categoria = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "categoria"))
                nCol_Descrizione = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Descrizione"))
                nCol_UnitàM = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "UnitàM"))
                nCol_AliquotaIVA = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "AliquotaIVA"))
                nCol_Quantità = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Quantità"))
                nCol_Listino = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Listino"))
                nCol_PrzUnit4dec = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzUnit4dec"))
                nCol_PrzIvaEscl = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaEscl"))
                ncol_PrzIvaIncl = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaIncl"))
                nCol_TotImponibile = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImponibile"))
                nCol_TotImposta = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImposta"))
                nCol_prezzoAcquisto = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "prezzoAcquisto"))
                ncol_przAcquistoIvato = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "przAcquistoIvato"))
                nCol_Sconto1 = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto1"))
                nCol_Sconto2 = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto2"))
                nCol_Sconto3 = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto3"))
                nCol_Sconto4 = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto4"))
                nCol_Sconto5 = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto5"))
                nCol_IDarticolo = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDarticolo"))
                nCol_IDCodIva = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCodIva"))
                nCol_Anno = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Anno"))
                nCol_IDCategorie = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCategorie"))
                nCol_Importo = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Importo"))
                nCol_Provv = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Provv"))
                nCol_percentRic = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "percentRic"))
                nCol_CalcRitAcconto = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CalcRitAcconto"))
                nCol_Magazzino = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Magazzino"))
                nCol_IDTipoConto = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoConto"))
                ncol_TipoConto = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "colTipoConto"))
                nCol_IDDocIncluso = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocIncluso"))
                nCol_IDTipoDocIncluso = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoDocIncluso"))
                nCol_ScaricaMagazzino = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ScaricaMagazzino"))
                ncol_SerialeLotto = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "SerialeLotto"))
                ncol_DataScadLotto = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "DataScadLotto"))
                ncol_IDTipologiaArt = (FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipologiaArt"))

                '****SORGENTE TESTATA 
                Dim Imponibile As Decimal = CDec(CType(Owner, Form_Documenti).txtTotImponibile.Text)
                ' The percentage base is read from the owner's header totals text. If either box
                ' is empty, CDec throws and no row is added.
                Dim TotIvato As Decimal = CDec(CType(Owner, Form_Documenti).txtTotIvato.Text)
                Dim NumDoc As String = Convert.ToString((CType(Owner, Form_Documenti).txtNumDoc.Text))
                Dim VarCombo As String = Convert.ToString((CType(Owner, Form_Documenti).cmbNr2.Text))
                Dim NumeroDocumento As String
                ' The document number joins the main number with the cmbNr2 suffix when there is
                ' one; "15" and "/A" give "15/A".
                If Len2(Convert.ToString((CType(Owner, Form_Documenti).cmbNr2.Text))) = 0 Then
                    NumeroDocumento = Trim(NumDoc)
                Else
                    NumeroDocumento = Trim(NumDoc) & Trim(VarCombo)
                End If

                '*****AGGIUNTA DELLE RIGHE NEI DETTAGLI******'
                Dim riga As Integer = 0
                For i = 0 To ds.Tables(0).Rows.Count - 1

                    Descrizione = ds.Tables(0).Rows(i).Item("Descrizione")

                    ' A calculated charge is a share of the total chosen in the editor. A taxable
                    ' total of 1000 at 2% gives 1000 × 2 / 100 = 20. A VAT-inclusive total of 1220
                    ' at 4% gives 48,80.
                    If opzInsRigaCalcolata.Checked = True Then
                        If opzTotSuImp.Checked = True Then
                            Prz = Imponibile
                        Else
                            Prz = TotIvato

                        End If
                        Prz = Prz * percSuTot / 100

                    ElseIf opzInsRigaImportoPredef.Checked = True Then
                        If Len2(txtPrzAcq4Dec.Text) = 0 Then
                            Prz = 0
                        Else
                            Prz = Convert.ToDecimal(txtPrzAcq4Dec.Text)
                        End If
                    End If

                    intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

                    Dim aliquota As Decimal = SQL_RicavaAliqIva(intIDcodIVA)

                    ' The new row's index is the row count read just before the row is added.
                    riga = CType(Owner, Form_Documenti).dgDettagli.RowCount
                    CType(Owner, Form_Documenti).dgDettagli.Rows.Add()

                    CType(Owner, Form_Documenti).dgDettagli(nCol_IDDocumento, riga).Value = intIDDocAttivo '===INT
                    CType(Owner, Form_Documenti).dgDettagli(nCol_NumDoc, riga).Value = Trim(NumeroDocumento) '===STR
                    ' "---" for the code and unit, with article and category ids of 0 below, marks
                    ' the row as a charge line, not a stocked article.
                    CType(Owner, Form_Documenti).dgDettagli(nCol_CodArticolo, riga).Value = "---"
                    CType(Owner, Form_Documenti).dgDettagli(nCol_categoria, riga).Value = ""
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Descrizione, riga).Value = Descrizione

                    CType(Owner, Form_Documenti).dgDettagli(nCol_UnitàM, riga).Value = "---"

                    ' This column has no index field, so the disabled-edit image is written by
                    ' column name.
                    CType(Owner, Form_Documenti).dgDettagli("col_ModArticolo", riga).Value = My.Resources.edita_InRigaDIsabled
                    CType(Owner, Form_Documenti).dgDettagli(nCol_IDCodIva, riga).Value = intIDcodIVA

                    ' VAT code 0 puts a prompt in place of a rate. Otherwise the cell holds the
                    ' code's description followed by "  (Apri...)".
                    If intIDcodIVA = 0 Then
                        CType(Owner, Form_Documenti).dgDettagli(nCol_AliquotaIVA, riga).Value = "Selezionare Aliquota"
                    Else
                        CType(Owner, Form_Documenti).dgDettagli(nCol_AliquotaIVA, riga).Value = SQL_RicavaDescrIva(intIDcodIVA).ToString & "  (Apri...)"
                    End If


                    CType(Owner, Form_Documenti).dgDettagli(nCol_IDTipoConto, riga).Value = intTipoConto
                    ' Account type 0 puts a prompt in the cell. Otherwise it holds the description
                    ' shown in this form.
                    If intTipoConto = 0 Then
                        CType(Owner, Form_Documenti).dgDettagli(ncol_TipoConto, riga).Value = "Tipo di Conto  (Apri...)"
                    Else
                        CType(Owner, Form_Documenti).dgDettagli(ncol_TipoConto, riga).Value = Trim(txtDescrizioneConto.Text) & "  (Apri...)"

                    End If

                    ' The warehouse is cleared here and set to 0 again further down, and its id
                    ' column is set to 0, so the charge line is tied to no warehouse.
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Magazzino, riga).Value = ""
                    CType(Owner, Form_Documenti).dgDettagli("colIDMagazzino", riga).Value = 0

                    ' With quantity 1 and both unit prices equal to Prz, the line total is the
                    ' charge itself. The VAT-inclusive price comes from CalcoloIVA with the same
                    ' code.
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Quantità, riga).Value = 1
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Listino, riga).Value = 0 '===INT
                    CType(Owner, Form_Documenti).dgDettagli(nCol_PrzUnit4dec, riga).Value = Prz
                    CType(Owner, Form_Documenti).dgDettagli(nCol_PrzIvaEscl, riga).Value = Prz
                    CType(Owner, Form_Documenti).dgDettagli(ncol_PrzIvaIncl, riga).Value = CalcoloIVA(Prz, intIDcodIVA)
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Sconto1, riga).Value = 0 '===NUM
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Sconto2, riga).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Sconto3, riga).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Sconto4, riga).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Sconto5, riga).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli(nCol_IDarticolo, riga).Value = 0 '==INT
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Anno, riga).Value = intAnnoDocumento
                    CType(Owner, Form_Documenti).dgDettagli(nCol_IDCategorie, riga).Value = 0 '==INT
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Provv, riga).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli(nCol_percentRic, riga).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli(nCol_prezzoAcquisto, riga).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli(ncol_przAcquistoIvato, riga).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli(nCol_CalcRitAcconto, riga).Value = RitAcc
                    CType(Owner, Form_Documenti).dgDettagli(nCol_Magazzino, riga).Value = 0 '==INT
                    CType(Owner, Form_Documenti).dgDettagli(ncol_SerialeLotto, riga).Value = Nothing
                    CType(Owner, Form_Documenti).dgDettagli(ncol_DataScadLotto, riga).Value = Nothing
                    CType(Owner, Form_Documenti).dgDettagli(ncol_IDTipologiaArt, riga).Value = Nothing

                    ' The owner's CalcoliInDettagli works out the line totals for this row, so it
                    ' must run only after every cell of the row has been written.
                    CType(Owner, Form_Documenti).CalcoliInDettagli(riga)
                    CType(Owner, Form_Documenti).dgDettagli.Refresh()
                Next

            ' Same steps for the warehouse-load invoice form. That grid is read through three
            ' discount columns and no Listino, Provv, percentRic, purchase-price or CalcRitAcconto
            ' column, so the withholding flag is not written here.
            Case 10, 15, 21 'FCM f. carico magazzino
                '***SORGENTE CONTROLLO HA NUMERICOLONNA
                nCol_IDRiga = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "IDRiga"))
                nCol_IDDocumento = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "IDDocumento"))
                nCol_NumDoc = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "NumDoc"))
                nCol_categoria = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "categoria"))
                nCol_CodArticolo = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "CodArticolo"))
                nCol_Descrizione = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "Descrizione"))
                nCol_UnitàM = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "UnitàM"))
                nCol_AliquotaIVA = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "AliquotaIVA"))
                nCol_Quantità = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "Quantità"))
                nCol_PrzUnit4dec = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "PrzUnit4dec"))
                nCol_PrzIvaEscl = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "PrzIvaEscl"))
                ncol_PrzIvaIncl = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "PrzIvaIncl"))
                nCol_TotImponibile = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "TotaleImponibile"))
                nCol_TotImposta = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "TotaleImposta"))
                nCol_Sconto1 = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "Sconto1"))
                nCol_Sconto2 = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "Sconto2"))
                nCol_Sconto3 = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "Sconto3"))
                nCol_TotImponibile = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "TotaleImponibile"))
                nCol_TotImposta = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "TotaleImposta"))
                nCol_IDarticolo = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "IDarticolo"))
                nCol_IDCodIva = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "IDCodIva"))
                nCol_Anno = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "Anno"))
                nCol_IDCategorie = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "IDCategorie"))
                nCol_Magazzino = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "Magazzino"))
                nCol_IDTipoConto = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "IDTipoConto"))
                ncol_TipoConto = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "colTipoConto"))
                nCol_IDDocIncluso = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "IDDocIncluso"))
                nCol_IDTipoDocIncluso = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "IDTipoDocIncluso"))
                ncol_SerialeLotto = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "SerialeLotto"))
                ncol_DataScadLotto = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "DataScadLotto"))
                ncol_IDTipologiaArt = (FnumCol(CType(Owner, Form_FattCaricoMagazzino).dgDettagli, "IDTipologiaArt"))

                '****SORGENTE TESTATA 
                Dim Imponibile As Decimal = CDec(CType(Owner, Form_FattCaricoMagazzino).txtTotImponibile.Text)
                ' As in the first branch, empty header totals make CDec throw before any row is
                ' added.
                Dim TotIvato As Decimal = CDec(CType(Owner, Form_FattCaricoMagazzino).txtTotIvato.Text)
                Dim NumDoc As String = Convert.ToString((CType(Owner, Form_FattCaricoMagazzino).txtNumDoc.Text))
                Dim VarCombo As String = Convert.ToString((CType(Owner, Form_FattCaricoMagazzino).cmbNr2.Text))
                Dim NumeroDocumento As String

                If Len2(Convert.ToString((CType(Owner, Form_FattCaricoMagazzino).cmbNr2.Text))) = 0 Then
                    NumeroDocumento = Trim(NumDoc)
                Else
                    NumeroDocumento = Trim(NumDoc) & Trim(VarCombo)
                End If

                '*****AGGIUNTA DELLE RIGHE NEI DETTAGLI******'
                Dim riga As Integer = 0
                ' One row for each record returned, priced with the same calculated-or-fixed rule
                ' as the first branch.
                For i = 0 To ds.Tables(0).Rows.Count - 1

                    Descrizione = ds.Tables(0).Rows(i).Item("Descrizione")

                    If opzInsRigaCalcolata.Checked = True Then
                        If opzTotSuImp.Checked = True Then
                            Prz = Imponibile
                        Else
                            Prz = TotIvato

                        End If
                        Prz = Prz * percSuTot / 100

                    ElseIf opzInsRigaImportoPredef.Checked = True Then
                        If Len2(txtPrzAcq4Dec.Text) = 0 Then
                            Prz = 0
                        Else
                            Prz = Convert.ToDecimal(txtPrzAcq4Dec.Text)
                        End If
                    End If

                    intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

                    Dim aliquota As Decimal = SQL_RicavaAliqIva(intIDcodIVA)

                    ' The index is read before Rows.Add, so it points at the row being appended.
                    riga = CType(Owner, Form_FattCaricoMagazzino).dgDettagli.RowCount
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli.Rows.Add()

                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_IDDocumento, riga).Value = intIDDocAttivo '===INT
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_NumDoc, riga).Value = Trim(NumeroDocumento) '===STR
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_CodArticolo, riga).Value = "---"
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_categoria, riga).Value = ""
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_Descrizione, riga).Value = Descrizione
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_UnitàM, riga).Value = "---"
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_IDCodIva, riga).Value = intIDcodIVA

                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli("col_ModArticolo", riga).Value = My.Resources.edita_InRigaDIsabled
                    If intIDcodIVA = 0 Then
                        CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_AliquotaIVA, riga).Value = "Selezionare Aliquota"
                    Else
                        CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_AliquotaIVA, riga).Value = SQL_RicavaDescrIva(intIDcodIVA).ToString & "  (Apri...)"
                    End If

                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_IDTipoConto, riga).Value = intTipoConto
                    If intTipoConto = 0 Then
                        CType(Owner, Form_FattCaricoMagazzino).dgDettagli(ncol_TipoConto, riga).Value = "Tipo di Conto  (Apri...)"
                    Else
                        CType(Owner, Form_FattCaricoMagazzino).dgDettagli(ncol_TipoConto, riga).Value = Trim(txtDescrizioneConto.Text) & "  (Apri...)"

                    End If

                    ' The warehouse name is cleared and its id set to 0. Unlike the other two
                    ' branches, this one does not write 0 into the Magazzino column afterwards.
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_Magazzino, riga).Value = ""
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli("colIDMagazzino", riga).Value = 0

                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_Quantità, riga).Value = 1

                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_PrzUnit4dec, riga).Value = Prz
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_PrzIvaEscl, riga).Value = Prz
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(ncol_PrzIvaIncl, riga).Value = CalcoloIVA(Prz, intIDcodIVA)
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_Sconto1, riga).Value = 0 '===NUM
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_Sconto2, riga).Value = 0
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_Sconto3, riga).Value = 0
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_IDarticolo, riga).Value = 0 '==INT
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_Anno, riga).Value = intAnnoDocumento
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(nCol_IDCategorie, riga).Value = 0 '==INT

                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(ncol_SerialeLotto, riga).Value = Nothing
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(ncol_DataScadLotto, riga).Value = Nothing
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli(ncol_IDTipologiaArt, riga).Value = Nothing

                    ' Line totals are worked out only after the row is complete, as in the first
                    ' branch.
                    CType(Owner, Form_FattCaricoMagazzino).CalcoliInDettagli(riga)
                    CType(Owner, Form_FattCaricoMagazzino).dgDettagli.Refresh()
                Next

            ' Same steps for the supplier delivery note form: three discounts, no withholding
            ' column, and the Magazzino column set to 0.
            Case 11, 16

                nCol_IDRiga = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "IDRiga"))
                nCol_IDDocumento = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "IDDocumento"))
                nCol_NumDoc = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "NumDoc"))
                nCol_categoria = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "categoria"))
                nCol_CodArticolo = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "CodArticolo"))
                nCol_Descrizione = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "Descrizione"))
                nCol_UnitàM = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "UnitàM"))
                nCol_AliquotaIVA = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "AliquotaIVA"))
                nCol_Quantità = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "Quantità"))
                nCol_PrzUnit4dec = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "PrzUnit4dec"))
                nCol_PrzIvaEscl = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "PrzIvaEscl"))
                ncol_PrzIvaIncl = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "PrzIvaIncl"))
                nCol_TotImponibile = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "TotaleImponibile"))
                nCol_TotImposta = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "TotaleImposta"))
                nCol_Sconto1 = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "Sconto1"))
                nCol_Sconto2 = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "Sconto2"))
                nCol_Sconto3 = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "Sconto3"))
                nCol_TotImponibile = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "TotaleImponibile"))
                nCol_TotImposta = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "TotaleImposta"))
                nCol_IDarticolo = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "IDarticolo"))
                nCol_IDCodIva = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "IDCodIva"))
                nCol_Anno = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "Anno"))
                nCol_IDCategorie = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "IDCategorie"))
                nCol_Magazzino = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "Magazzino"))
                nCol_IDTipoConto = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "IDTipoConto"))
                ncol_TipoConto = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "colTipoConto"))
                nCol_IDDocIncluso = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "IDDocIncluso"))
                nCol_IDTipoDocIncluso = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "IDTipoDocIncluso"))
                ncol_SerialeLotto = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "SerialeLotto"))
                ncol_DataScadLotto = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "DataScadLotto"))
                ncol_IDTipologiaArt = (FnumCol(CType(Owner, Form_DDTFornitori).dgDettagli, "IDTipologiaArt"))

                '****SORGENTE TESTATA + CONTROLLO HA NUMERICOLONNA
                Dim Imponibile As Decimal = CDec(CType(Owner, Form_DDTFornitori).txtTotImponibile.Text)
                ' Both totals are read once, before the loop, so every row added in this call uses
                ' the same base.
                Dim TotIvato As Decimal = CDec(CType(Owner, Form_DDTFornitori).txtTotIvato.Text)

                Dim NumDoc As String = Convert.ToString((CType(Owner, Form_DDTFornitori).txtNumDoc.Text))
                Dim VarCombo As String = Convert.ToString((CType(Owner, Form_DDTFornitori).cmbNr2.Text))
                Dim NumeroDocumento As String
                If Len2(Convert.ToString((CType(Owner, Form_DDTFornitori).cmbNr2.Text))) = 0 Then
                    NumeroDocumento = Trim(NumDoc)
                Else
                    NumeroDocumento = Trim(NumDoc) & Trim(VarCombo)
                End If

                '*****AGGIUNTA DELLE RIGHE NEI DETTAGLI******'
                Dim riga As Integer = 0
                For i = 0 To ds.Tables(0).Rows.Count - 1

                    Descrizione = ds.Tables(0).Rows(i).Item("Descrizione")

                    If opzInsRigaCalcolata.Checked = True Then
                        If opzTotSuImp.Checked = True Then
                            Prz = Imponibile
                        Else
                            Prz = TotIvato

                        End If
                        Prz = Prz * percSuTot / 100

                    ElseIf opzInsRigaImportoPredef.Checked = True Then
                        If Len2(txtPrzAcq4Dec.Text) = 0 Then
                            Prz = 0
                        Else
                            Prz = Convert.ToDecimal(txtPrzAcq4Dec.Text)
                        End If
                    End If

                    intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

                    Dim aliquota As Decimal = SQL_RicavaAliqIva(intIDcodIVA)

                    ' The index is read before Rows.Add, so it points at the row being appended.
                    riga = CType(Owner, Form_DDTFornitori).dgDettagli.RowCount
                    CType(Owner, Form_DDTFornitori).dgDettagli.Rows.Add()

                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_IDDocumento, riga).Value = intIDDocAttivo '===INT
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_NumDoc, riga).Value = Trim(NumeroDocumento) '===STR
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_CodArticolo, riga).Value = "---"
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_categoria, riga).Value = ""
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_Descrizione, riga).Value = Descrizione
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_UnitàM, riga).Value = "---"

                    CType(Owner, Form_DDTFornitori).dgDettagli("col_ModArticolo", riga).Value = My.Resources.edita_InRigaDIsabled
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_IDCodIva, riga).Value = intIDcodIVA
                    If intIDcodIVA = 0 Then
                        CType(Owner, Form_DDTFornitori).dgDettagli(nCol_AliquotaIVA, riga).Value = "Selezionare Aliquota"
                    Else
                        CType(Owner, Form_DDTFornitori).dgDettagli(nCol_AliquotaIVA, riga).Value = SQL_RicavaDescrIva(intIDcodIVA).ToString & "  (Apri...)"
                    End If


                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_IDTipoConto, riga).Value = intTipoConto
                    If intTipoConto = 0 Then
                        CType(Owner, Form_DDTFornitori).dgDettagli(ncol_TipoConto, riga).Value = "Tipo di Conto  (Apri...)"
                    Else
                        CType(Owner, Form_DDTFornitori).dgDettagli(ncol_TipoConto, riga).Value = Trim(txtDescrizioneConto.Text) & "  (Apri...)"

                    End If
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_Quantità, riga).Value = 1 '===INT
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_PrzUnit4dec, riga).Value = Prz ' === 4
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_PrzIvaEscl, riga).Value = Prz ' == 2 decimali
                    CType(Owner, Form_DDTFornitori).dgDettagli(ncol_PrzIvaIncl, riga).Value = CalcoloIVA(Prz, intIDcodIVA) ' == 2 decimali
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_Sconto1, riga).Value = 0 '===NUM
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_Sconto2, riga).Value = 0
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_Sconto3, riga).Value = 0
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_IDarticolo, riga).Value = 0 '==INT
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_Anno, riga).Value = intAnnoDocumento
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_IDCategorie, riga).Value = 0 '==INT
                    CType(Owner, Form_DDTFornitori).dgDettagli(nCol_Magazzino, riga).Value = 0 '==INT

                    CType(Owner, Form_DDTFornitori).dgDettagli(ncol_SerialeLotto, riga).Value = Nothing
                    CType(Owner, Form_DDTFornitori).dgDettagli(ncol_DataScadLotto, riga).Value = Nothing
                    CType(Owner, Form_DDTFornitori).dgDettagli(ncol_IDTipologiaArt, riga).Value = Nothing

                    ' The owner works out the totals for the row just filled.
                    CType(Owner, Form_DDTFornitori).CalcoliInDettagli(riga)
                    CType(Owner, Form_DDTFornitori).dgDettagli.Refresh()
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Keeps intIDCodIva matched to the combo. Empty text gives 0. If SelectedValue cannot be
    ''' converted, the exception is swallowed and the last value stays.
    ''' </summary>
    Private Sub cmbIVA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIVA.SelectedIndexChanged

        Try
            If Len2(cmbIVA.Text) = 0 Then
                intIDCodIva = Nothing
            Else
                intIDCodIva = Convert.ToInt32(cmbIVA.SelectedValue)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Text changes are caught as well as index changes, so clearing the combo's text also resets
    ''' intIDCodIva to 0.
    ''' </summary>
    Private Sub cmbIVA_TextChanged(sender As Object, e As EventArgs) Handles cmbIVA.TextChanged
        Try
            If Len2(cmbIVA.Text) = 0 Then
                intIDCodIva = Nothing
            Else
                intIDCodIva = Convert.ToInt32(cmbIVA.SelectedValue)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the VAT code list through visCodiciIva and then reloads the combo, because the list
    ''' may have changed. The intElementoSel value returned selects a code; if it is 0, the text
    ''' typed before the list opened is put back. The shared id is cleared first, so an old value is
    ''' not read as a pick.
    ''' </summary>
    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click
        Try

            intElementoSel = 0
            Dim testo As String = cmbIVA.Text
            visCodiciIva(Me)
            Me.PopolaCmbIva()

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(testo) = 0 Then
                    cmbIVA.Text = vbNullString
                Else

                    cmbIVA.Text = testo
                End If
            Else
                cmbIVA.SelectedValue = intElementoSel
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAggiungiInDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiInDoc.Click
        Call SelezionaVoce()
    End Sub

    ''' <summary>
    ''' Keeps only characters with codes 48 to 57, plus 8, 24, '.' and ','; anything else is
    ''' replaced by Chr(0). A point becomes a comma, so "5.5" is entered as "5,5". A comma is
    ''' refused as the first character and when the text already has one.
    ''' </summary>
    Private Sub txtpercSuTotale_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtpercSuTotale.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then KeyAscii = 0
        End If

        If e.KeyChar = "." Then KeyAscii = 44
        If txtpercSuTotale.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0 ' Virgola non accettata come primo carattere 
        If KeyAscii = 44 And txtpercSuTotale.Text.IndexOf(",") > 0 Then KeyAscii = 0 'Non accetta piu' di una virgola

        e.KeyChar = Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' Uses the same filter as the percentage box. Every key also empties txtPrzAcq4Dec, so the
    ''' next LostFocus works from the typed amount and not the stored four-decimal value.
    ''' </summary>
    Private Sub txtImporto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporto.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then KeyAscii = 0
        End If

        If e.KeyChar = "." Then KeyAscii = 44
        If txtImporto.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0 ' Virgola non accettata come primo carattere 
        If KeyAscii = 44 And txtImporto.Text.IndexOf(",") > 0 Then KeyAscii = 0 'Non accetta piu' di una virgola

        e.KeyChar = Chr(KeyAscii)
        txtPrzAcq4Dec.Text = Nothing
    End Sub
    ''' <summary>
    ''' Uses the same filter, but leaves txtPrzAcq4Dec alone, because the VAT-inclusive LostFocus
    ''' always rebuilds it from the typed value.
    ''' </summary>
    Private Sub txtImportoIvato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImportoIvato.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then KeyAscii = 0
        End If

        If e.KeyChar = "." Then KeyAscii = 44
        If txtImportoIvato.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0 ' Virgola non accettata come primo carattere 
        If KeyAscii = 44 And txtImportoIvato.Text.IndexOf(",") > 0 Then KeyAscii = 0 'Non accetta piu' di una virgola

        e.KeyChar = Chr(KeyAscii)
    End Sub
    Private Sub txtImportoIvato_GotFocus(sender As Object, e As EventArgs) Handles txtImportoIvato.GotFocus
        YellowColor(txtImportoIvato)
    End Sub
    Private Sub txtImporto_GotFocus(sender As Object, e As EventArgs) Handles txtImporto.GotFocus
        YellowColor(txtImporto)
    End Sub
    ''' <summary>
    ''' Parses the VAT-exclusive amount; empty text or a lone comma counts as 0. The VAT-inclusive
    ''' box is filled through CalcoloIVA for the selected code, rounded to SQL_intNumDecPrz
    ''' decimals. If the user only tabbed through, txtPrzAcq4Dec still holds its four-decimal value
    ''' and is used instead of the rounded visible one.
    ''' </summary>
    Private Sub txtImporto_LostFocus(sender As Object, e As EventArgs) Handles txtImporto.LostFocus
        WhiteColor(txtImporto)
        PuntoComeVirgolaDecimale(txtImporto)

        Dim Prezzo As Decimal
        If Len2(txtImporto.Text) = 0 Then
            Prezzo = 0

        ElseIf txtImporto.Text = "," Then
            Prezzo = 0

        Else
            Prezzo = CDec(txtImporto.Text)
        End If
        Dim codIvaSel As Integer = Convert.ToInt32(cmbIVA.SelectedValue)

        If Len2(txtPrzAcq4Dec.Text) = 0 Then
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(Prezzo, codIvaSel), SQL_intNumDecPrz())
        Else
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(CDec(txtPrzAcq4Dec.Text), codIvaSel), SQL_intNumDecPrz())
        End If
        txtImporto.Text = FormatNumber(Prezzo, SQL_intNumDecPrz())

        'importo a 4 decimali per inserimento nella tabella prezzilistini
        If Len2(txtPrzAcq4Dec.Text) = 0 Then
            txtPrzAcq4Dec.Text = FormatNumber(Prezzo, 4)
        End If

    End Sub
    ''' <summary>
    ''' Does the reverse of the exclusive-amount handler. The typed VAT-inclusive amount is rounded
    ''' for display, and both exclusive fields are worked out through scorporoIVA: the visible one
    ''' to SQL_intNumDecPrz decimals and the hidden one to four.
    ''' </summary>
    Private Sub txtImportoIvato_LostFocus(sender As Object, e As EventArgs) Handles txtImportoIvato.LostFocus
        WhiteColor(txtImportoIvato)
        PuntoComeVirgolaDecimale(txtImportoIvato)

        Dim PrzIvato As Decimal
        If Len2(txtImportoIvato.Text) = 0 Then
            PrzIvato = 0
        ElseIf txtImportoIvato.Text = "," Then
            PrzIvato = 0
        Else
            PrzIvato = CDec(txtImportoIvato.Text)
        End If
        Dim codIvaSel As Integer = Convert.ToInt32(cmbIVA.SelectedValue)

        txtImportoIvato.Text = FormatNumber(PrzIvato, SQL_intNumDecPrz())
        'scorpora iva
        txtImporto.Text = FormatNumber(scorporoIVA(PrzIvato, codIvaSel), SQL_intNumDecPrz())
        'scorpora iva per inserimento nella tabella prezzilistini
        txtPrzAcq4Dec.Text = FormatNumber(scorporoIVA(PrzIvato, codIvaSel), 4)
    End Sub

    ''' <summary>
    ''' Shows the explanation dialog modally; nothing on this form changes.
    ''' </summary>
    Private Sub lnk_infoRigaCalcolata_Click(sender As Object, e As EventArgs) Handles lnk_infoRigaCalcolata.Click
        frm_InfoRigaCalcolata.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets every amount to a formatted zero. It fills the account type with the id from
    ''' cl.idSpeseAccessorie and that id's Tab_TipoConto description, so a new charge starts with a
    ''' default account. It then shows the group box for the current mode.
    ''' </summary>
    Private Sub PulisciCampi()

        txtDescrizione.Text = Nothing
        txtpercSuTotale.Text = FormatNumber(0, 2) & "%"
        txtDescrizioneConto.Text = Nothing
        txtPrzAcq4Dec.Text = FormatNumber(0, 4)
        txtImporto.Text = FormatNumber(0, SQL_intNumDecPrz())
        txtImportoIvato.Text = FormatNumber(0, SQL_intNumDecPrz())

        Dim intIDTipoConto As Integer = cl.idSpeseAccessorie()
        txtIDConto.Text = intIDTipoConto

        txtDescrizioneConto.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto ='" & intIDTipoConto & "'")
        SelezionaTipoInserimentoRIga()
        ' The percentage ends as "0,00" with no "%"; every parser here removes "%" anyway, so both
        ' forms read as 0.
        txtpercSuTotale.Text = FormatNumber(0, 2)

    End Sub
    ''' <summary>
    ''' With no key it clears the editor; the lookup below then returns no rows, so the editor stays
    ''' blank. Otherwise it fills every field from the one record. Setting cmbIVA.SelectedValue
    ''' fires the combo events, which update intIDCodIva before the VAT-inclusive amount is worked
    ''' out from it.
    ''' </summary>
    Sub PopolaTextBox()
        If intIDSpeseC = Nothing Then
            intIDSpeseC = Nothing
            txtID.Clear()
            txtDescrizione.Clear()
            txtpercSuTotale.Text = FormatNumber(0, 2) & "%"
            cmbIVA.Text = vbNullString
            txtIDConto.Text = Nothing
            txtDescrizioneConto.Text = Nothing
            opzRitAcconto.Checked = False

            txtPrzAcq4Dec.Text = FormatNumber(0, 4)
            txtImporto.Text = FormatNumber(0, SQL_intNumDecPrz())
            txtImportoIvato.Text = FormatNumber(0, SQL_intNumDecPrz())

        End If

        Dim ds As DataSet = DS_SpeseC(intIDSpeseC)

        Dim i As Integer
        For i = 0 To ds.Tables(0).Rows.Count - 1

            txtDescrizione.Text = ds.Tables(0).Rows(i).Item("Descrizione")

            cmbIVA.SelectedValue = ds.Tables(0).Rows(i).Item("IDCodiceIva")

            txtpercSuTotale.Text = FormatNumber(ds.Tables(0).Rows(i).Item("percSuTotale"), 2) & "%"

            ' The stored amount fills both the four-decimal hidden field and the rounded visible
            ' one, so saving again without changes writes back the same value.
            txtPrzAcq4Dec.Text = FormatNumber(ds.Tables(0).Rows(i).Item("Importo"), 4)
            txtImporto.Text = FormatNumber(ds.Tables(0).Rows(i).Item("Importo"), SQL_intNumDecPrz())
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(ds.Tables(0).Rows(i).Item("Importo"), intIDCodIva), SQL_intNumDecPrz())
            Dim cst As Boolean = ds.Tables(0).Rows(i).Item("CalcolaSuImponibile")
            Dim cstTot As Boolean = ds.Tables(0).Rows(i).Item("CalcolaSuTotale")
            opzTotSuImp.Checked = cst
            opzTotSuIvato.Checked = cstTot
            opzRitAcconto.Checked = ds.Tables(0).Rows(i).Item("RitAcconto")
            ' A record with no account type leaves both account fields empty, and SelezionaVoce
            ' will not add it until one is chosen.
            If ds.Tables(0).Rows(i).Item("IDTipoConto") Is DBNull.Value Then
                txtIDConto.Text = Nothing
                txtDescrizioneConto.Text = Nothing

            Else
                txtIDConto.Text = Convert.ToInt32(ds.Tables(0).Rows(i).Item("IDTipoConto"))

                txtDescrizioneConto.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = '" & Convert.ToInt32(txtIDConto.Text) & "'"))
            End If

            ' Both calculation flags False is how a fixed-amount record is saved, so it reopens in
            ' predefined-amount mode. Any other pair reopens it as a calculated row.
            If cst = False And cstTot = False Then
                opzInsRigaImportoPredef.Checked = True
            Else
                opzInsRigaCalcolata.Checked = True
            End If
            SelezionaTipoInserimentoRIga()
        Next

    End Sub

    Private Sub opzInsRigaCalcolata_Click(sender As Object, e As EventArgs) Handles opzInsRigaCalcolata.Click
        SelezionaTipoInserimentoRIga()
    End Sub
    Private Sub opzInsRigaImportoPredef_Click(sender As Object, e As EventArgs) Handles opzInsRigaImportoPredef.Click
        SelezionaTipoInserimentoRIga()
    End Sub
    ''' <summary>
    ''' The two group boxes sit at the same position, so exactly one is shown for the mode chosen.
    ''' In insert mode the base always goes back to the taxable total. In edit mode it is set only
    ''' when neither base is checked, which is the state a fixed-amount record loads with.
    ''' </summary>
    Sub SelezionaTipoInserimentoRIga()
        If opzInsRigaCalcolata.Checked = True Then
            If Registra = True Then
                opzTotSuImp.Checked = True
            Else
                If opzTotSuImp.Checked = False And opzTotSuIvato.Checked = False Then
                    opzTotSuImp.Checked = True
                End If
            End If
            grp_TipoRIgaCalcolata.Visible = True
            grp_InsImporto.Visible = False
        ElseIf opzInsRigaImportoPredef.Checked = True Then
            grp_TipoRIgaCalcolata.Visible = False
            grp_InsImporto.Visible = True
            ' In fixed-amount mode the focus goes to the VAT-exclusive amount so it can be typed
            ' at once.
            txtImporto.Focus()
        End If
    End Sub


    ''' <summary>
    ''' visTipoConto returns the chosen account type through intElementoSel. That id fills the
    ''' hidden txtIDConto, its description is read from Tab_TipoConto, and the "Conto inesistente"
    ''' label is hidden.
    ''' </summary>
    Private Sub btnApriElenco_Click(sender As Object, e As EventArgs) Handles btnApriElenco.Click

        visTipoConto("", Me)
        If intElementoSel <> 0 Or intElementoSel <> Nothing Then
            txtIDConto.Text = intElementoSel
            txtDescrizioneConto.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'"))
            lblErr.Visible = False
        End If

    End Sub


    Private Sub btnApriDlgConti_Click(sender As Object, e As EventArgs) Handles btnApriDlgConti.Click

        Call ApriDLgRicerca()

    End Sub
    ''' <summary>
    ''' Does nothing while a form named "dlgPianoConti" is open. Otherwise it clears the shared id
    ''' and opens the account search, with any typed character as its starting text.
    ''' </summary>
    Sub ApriDLgRicerca(Optional strCarattere As String = Nothing)


        If VerificaFormAperto("dlgPianoConti") = True Then
            Exit Sub
        End If
        intElementoSel = Nothing
        VisualizzaFormDlgConti(strCarattere)
    End Sub

    ''' <summary>
    ''' Opens dlgPianoConti without blocking, sized to txtDescrizione's width and 300 pixels high,
    ''' at the coordinates returned for that text box. The starting character is put in the search
    ''' box with the caret after it, so typing carries on there.
    ''' </summary>
    Sub VisualizzaFormDlgConti(strCarattere As String)
        Dim myForm_dlgCostruzioneFormD As New dlgPianoConti()
        myForm_dlgCostruzioneFormD.txtCercaXDescr.Text = strCarattere & ""
        myForm_dlgCostruzioneFormD.txtCercaXDescr.SelectionStart = (myForm_dlgCostruzioneFormD.txtCercaXDescr.Text.Length)
        Dim coordinataX As String = Recuperacoordinate_Oggetto(txtDescrizione, "X")
        Dim coordinataY As String = Recuperacoordinate_Oggetto(txtDescrizione, "Y")
        Dim Largh As Integer = txtDescrizione.Width
        myForm_dlgCostruzioneFormD.ClientSize = New System.Drawing.Size(Largh, 300)
        myForm_dlgCostruzioneFormD.Owner = Me
        myForm_dlgCostruzioneFormD.Location = New Point(coordinataX, coordinataY)
        myForm_dlgCostruzioneFormD.Visualizza(Me)
        myForm_dlgCostruzioneFormD.Show()
    End Sub

    Private Sub txtDescrizioneConto_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizioneConto.GotFocus
        YellowColor(txtDescrizioneConto)
    End Sub

    Private Sub txtDescrizioneConto_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizioneConto.LostFocus
        WhiteColor(txtDescrizioneConto)
    End Sub
    ''' <summary>
    ''' Backspace clears the account type completely, both the visible description and the hidden
    ''' id.
    ''' </summary>
    Private Sub txtDescrizioneConto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizioneConto.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtDescrizioneConto.Text = Nothing
                txtIDConto.Text = Nothing
        End Select
    End Sub
    ''' <summary>
    ''' Any character except Backspace and Space opens the account search with that character as its
    ''' first letter.
    ''' </summary>
    Private Sub txtDescrizioneConto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrizioneConto.KeyPress


        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            ApriDLgRicerca(e.KeyChar)
        End If

    End Sub
    ''' <summary>
    ''' Clears the account type; SelezionaVoce will then refuse to add the charge until another is
    ''' chosen.
    ''' </summary>
    Private Sub lnkDelFiltroTipoConto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelFiltroTipoConto.LinkClicked
        txtIDConto.Text = Nothing
        txtDescrizioneConto.Text = Nothing
    End Sub


    ''' <summary>
    ''' The non-modal account search was placed at txtDescrizione's position, so it is closed when
    ''' this form moves and would no longer line up with the field.
    ''' </summary>
    Private Sub Form_SpeseCalcolate_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgPianoConti") = True Then
            ChiusuraForm_PerNome("dlgPianoConti")
        End If
    End Sub


End Class
