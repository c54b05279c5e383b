Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Imports System.Data.Common

''' <summary>
''' Lists the vehicle deadline types of TabVeicoliTipoScadenze in a read-only grid, inserts or
''' renames the type typed in txtDescrizione, deletes a type only when ElencoScadenzeVeicoli has no
''' rows for it, and returns the chosen ID through the shared intElementoSel. Entering a grid row
''' loads intID and the text box and puts the form in edit mode (Registra False), while Nuovo
''' restores insert mode. Every write is followed by VisTutto, which rebinds the whole grid, so the
''' caller then puts the current cell back by index. Closing without a choice sets intElementoSel to
''' 0.
''' </summary>
Public Class DlgTipoScadenzeVeicoli
   ''' <summary>
   ''' Set to True only by SelezionaVoce when a row exists; FormClosing and btnEsci read it to
   ''' decide whether to clear intElementoSel.
   ''' </summary>
   Dim VoceSelezionata As Boolean
   ''' <summary>
   ''' ID of the row entered last; 0 makes the update and delete guards do nothing.
   ''' </summary>
   Dim intID As Integer
   ''' <summary>
   ''' True makes Salva insert a new type, False makes it update intID; RowEnter sets it False, and
   ''' Load and Nuovo set it True.
   ''' </summary>
   Dim Registra As Boolean
   Dim CampiOK As Boolean
   Dim numRiga As Integer

   Private Sub DlgTipoScadenzeVeicoli_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
      ' Every close path, the title bar button included, passes here, so a dialog closed without a
      ' choice hands back 0.
      If VoceSelezionata = False Then
         intElementoSel = 0
      End If
      txtID.Text = Nothing
   End Sub

   Private Sub DlgTipoScadenzeVeicoli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      Me.Icon = IconaProgramma()
      dgGrid.RowTemplate.Height = 22
      Call VisTutto()
      ' Called after the grid is bound, so a RowEnter raised by the binding cannot leave the dialog
      ' opening in edit mode.
      Call Nuovo()

   End Sub

   Public Sub VisTutto()
      ' Nothing means no ID filter, so every type is listed.
      Filtra_TipoScadenzeVeicoli(Nothing)
   End Sub

   Public Sub Filtra_TipoScadenzeVeicoli(strID As String)
      ' With generation off, only the two designer columns show, bound by their DataPropertyName
      ' to IDTipoScadenza and Descrizione.
      dgGrid.AutoGenerateColumns = False
      dgGrid.DataSource = SQL_DSTabVeicoli_TipoScadenze(strID)
      dgGrid.DataMember = "TabVeicoliTipoScadenze"
   End Sub

   Public Function SQL_DSTabVeicoli_TipoScadenze(strID As String) As DataSet
      Dim sb As New Text.StringBuilder
      Dim sqlString As String

      ' Nothing or an empty string adds no filter; otherwise the text must convert to an integer,
      ' e.g. "7" appends AND IDTipoScadenza = '7'.
      If Not strID = Nothing Then
         Dim inID As Integer = Convert.ToInt32(strID)
         sb.Append(" AND IDTipoScadenza = '" & inID & "'")
      End If

      ' The fixed > '0' condition lets the optional filter always begin with AND; with intID 0 the
      ' filter is '0', so no row is returned; rows come back by Descrizione, so a grid index
      ' follows alphabetical order.
      sqlString = "SELECT * FROM TabVeicoliTipoScadenze " &
            " WHERE IDTipoScadenza > '0' " & sb.ToString.Substring(0) & " ORDER BY Descrizione "

      Dim RicavaTabella As New DataSet
      RicavaTabella = cl._DataSet(sqlString, "TabVeicoliTipoScadenze")
      Return RicavaTabella
   End Function

   Public Sub InserisciModificaRiga()
      Dim CurrRow As Integer
      If dgGrid.RowCount = 0 Then
      Else
         CurrRow = dgGrid.CurrentRow.Index
      End If

      ' Moving to the last record raises RowEnter, which reloads the fields and sets edit mode, so
      ' Nuovo must run after it to clear them and restore insert mode.
      If Registra = True Then
         SQL_InserisciInTabVeicoli_TipoScadenze()
         '--------------------------
         txtDescrizione.Clear()
         txtID.Clear()
         txtDescrizione.Focus()

         Call SpostaUltimoRecord()
         Call Nuovo()
      Else

         Dim Risposta As String
         ' Yes runs the update; No leaves the database and the fields unchanged.
         Risposta = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
         Select Case Risposta
            Case vbYes
               Call SQL_ModificaInTabVeicoli_TipoScadenze()
            Case vbNo
               Exit Sub
         End Select
      End If
   End Sub
   Public Sub SQL_InserisciInTabVeicoli_TipoScadenze()
      Try
         Dim strDescrizione As String = Trim(txtDescrizione.Text)

         Call Ins_DlgTabVeicoli_TipoScadenze(strDescrizione)

         Call VisTutto()

         Dim jj As Integer = dgGrid.Rows.Count - 1
         ' Column 1 is used because the ID column is hidden and a hidden cell cannot become
         ' current; on an empty grid the index is -1 and the exception is shown by the handler
         ' below.
         dgGrid.CurrentCell = dgGrid(1, jj)

      Catch ex As Exception
         MessageBox.Show(ex.Message)
      End Try
   End Sub

   Public Sub SQL_ModificaInTabVeicoli_TipoScadenze()

      ' An Integer compared with Nothing is compared with 0, so both tests check the same thing: a
      ' type must have been entered.
      If dgGrid.RowCount = 0 Then
      Else
         If intID = 0 Or intID = Nothing Then
         Else
            Dim intCurRow As Integer
            Dim strDescrizione As String = Trim(txtDescrizione.Text)

            ' Index taken before the rebind and reused after it; a renamed type may sort to
            ' another index.
            intCurRow = dgGrid.CurrentRow.Index
            Call Upd_DlgTabVeicoli_TipoScadenze(strDescrizione, intID)
            Call VisTutto()
            dgGrid.CurrentCell = dgGrid(1, intCurRow)
            ' Put back after the rebind, since the RowEnter it raises overwrites the text box.
            txtID.Text = intID
         End If
      End If
   End Sub

   Public Sub Ins_DlgTabVeicoli_TipoScadenze(ByVal strDescrizione As String)
      Try
         Dim sqlString As String

         ' Only Descrizione is supplied; the ID is not given here.
         sqlString = "INSERT INTO TabVeicoliTipoScadenze ([Descrizione]) " &
                     "VALUES (@Descrizione) "

         ' Using disposes the connection on every path, including the inner catch.
         Using con As New SqlConnection(DB_connessione.GetConnectionString)
            Dim cmd As New SqlCommand(sqlString, con)
            '-----------------------------------------------------------------
            cmd.Parameters.AddWithValue("@Descrizione", strDescrizione)
            '-----------------------------------------------------------------
            Try
               con.Open()
               cmd.ExecuteNonQuery()
               con.Close()
            Catch ex As Exception
               Throw
            End Try
         End Using
         '-----------------------------------------------------------------   
      Catch ex As Exception
         Me.Cursor = Cursors.Default
         Attendere.Close()
         MessageBox.Show(ex.Message)
      End Try
   End Sub

   Public Sub Upd_DlgTabVeicoli_TipoScadenze(ByVal strDescrizione As String, ByVal intID As Integer)
      Try
         Dim sqlString As String

         sqlString = "UPDATE TabVeicoliTipoScadenze SET [Descrizione] = @Descrizione " &
                     " WHERE IDTipoScadenza = '" & intID & "'"
         Using con As New SqlConnection(DB_connessione.GetConnectionString)
            Dim cmd As New SqlCommand(sqlString, con)
            '-----------------------------------------------------------------
            cmd.Parameters.AddWithValue("@Descrizione", strDescrizione)
            '-----------------------------------------------------------------
            Try
               con.Open()
               cmd.ExecuteNonQuery()
               con.Close()
            Catch ex As Exception
               Throw
            End Try
         End Using
      Catch ex As Exception
         Me.Cursor = Cursors.Default
         Attendere.Close()
         MessageBox.Show(ex.Message)
      End Try
   End Sub

   Public Function SQL_ConsentiEliminTipoScadenze(ByVal intIDTipoScadenza As Integer) As Boolean
      Dim strTabellaLegata As String
      Dim strTabella As String
      Dim sts As String
      Dim CheckEliminNonConv As Boolean
      Dim CheckEliminNonConv2 As Boolean

      ' Counts the vehicle deadlines that use this type; any count above 0 refuses deletion and
      ' names the linked table in the message.
      sts = " SELECT COUNT(*) FROM ElencoScadenzeVeicoli " &
            " WHERE IDTipoScadenza = '" & intIDTipoScadenza & "'"
      If cl._sqlScalar_int(sts, Nothing) > 0 Then
         strTabella = "Tabella Scadenze Auto"
         strTabellaLegata &= " -" & strTabella & vbCrLf
         CheckEliminNonConv = False
      Else
         strTabella = Nothing
         CheckEliminNonConv = True
      End If
      '-------------------------------------------
      If CheckEliminNonConv = False Then
         CheckEliminNonConv2 = False
      Else
         CheckEliminNonConv2 = True
      End If
      '-----------------------------------------------------------------
      If CheckEliminNonConv2 = False Then
         MessageBox.Show("Questa Scadenza è associata in:" & vbCrLf & vbCrLf & strTabellaLegata & "", " ATTENZIONE Impossibile Eliminare ", MessageBoxButtons.OK, MessageBoxIcon.Information)
         Return False
      End If

      Return True
   End Function

   Public Sub EliminaRigaCorrente()

      If intID = 0 Or intID = Nothing Then
      Else
         Dim Risposta As String
         Risposta = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
         Select Case Risposta
            Case vbYes
               ' Row index read before the delete and rebind; Nuovo afterwards clears the fields
               ' reloaded by the rebind's RowEnter.
               Dim currRow = dgGrid.CurrentRow.Index
               Call SQL_Elimina_InTabTabVeicoli_TipoScadenze(intID)
               Call VisTutto()
               If currRow > dgGrid.RowCount - 1 Then currRow = dgGrid.RowCount - 1
               If currRow >= 0 Then dgGrid.CurrentCell = dgGrid(1, currRow)

               txtDescrizione.Clear()

               intID = Nothing

               Call Nuovo()

            Case vbNo
               Exit Sub
         End Select
      End If
   End Sub

   ''' <summary>
   ''' The parameter hides the intID field, so the ID passed in is the one deleted.
   ''' </summary>
   Public Sub SQL_Elimina_InTabTabVeicoli_TipoScadenze(intID As Integer)
      Dim StringaSql As String

      StringaSql = "DELETE FROM TabVeicoliTipoScadenze " &
                   " WHERE IDTipoScadenza = '" & intID & "'"
      cl._sql_comando(StringaSql, "")

   End Sub

   Public Sub SpostaUltimoRecord()
      Dim jj As Integer
      ' An empty grid is skipped, since index -1 cannot be a current cell; otherwise moving the
      ' cell raises RowEnter.
      If dgGrid.RowCount = 0 Then
      Else
         jj = dgGrid.RowCount - 1
         dgGrid.CurrentCell = dgGrid(1, jj)
      End If
   End Sub

   ''' <summary>
   ''' Raised on every row change, including the ones set in code and by rebinding; it copies the
   ''' hidden ID into intElementoSel, intID and txtID, reloads the description from the database and
   ''' switches Salva to Modifica.
   ''' </summary>
   Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
      If dgGrid.RowCount = 0 Then
      Else
         intElementoSel = dgGrid("ID", e.RowIndex).Value
         intID = dgGrid("ID", e.RowIndex).Value
         txtID.Text = dgGrid("ID", e.RowIndex).Value
         numRiga = Nothing
         numRiga = e.RowIndex
         Call PopolaTextBox()
         btnInsert.Text = "Modifica"
         Registra = False
      End If
   End Sub

   Public Sub PopolaTextBox()
      ' With intID 0 the fields are cleared and the query below returns no rows; with intID 5 the
      ' single matching row fills both boxes.
      If intID = 0 Then
         txtID.Text = Nothing
         txtDescrizione.Text = Nothing
      End If

      Dim dsScad As DataSet
      dsScad = SQL_DSTabVeicoli_TipoScadenze(intID)

      With dsScad
         For Riga As Integer = 0 To .Tables(0).Rows.Count - 1
            txtID.Text = .Tables(0).Rows(Riga)("IDTipoScadenza")
            txtDescrizione.Text = .Tables(0).Rows(Riga)("Descrizione")
         Next
      End With
      dsScad = Nothing
   End Sub

   Public Sub Nuovo()
      ' Insert mode with intID 0, so update and delete do nothing until a row is entered again.
      Registra = True
      btnInsert.Text = "Salva"
      PulisciCampi()
      intID = 0
      txtID.Clear()
      txtDescrizione.Text = Nothing

      txtDescrizione.Focus()
   End Sub

   Private Sub PulisciCampi()
      txtID.Clear()
      txtDescrizione.Text = Nothing
   End Sub

   Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
      ' As in btnDel, confirmation is asked only after SQL_ConsentiEliminTipoScadenze allows the
      ' delete.
      If e.KeyCode = Keys.Delete Then
         If SQL_ConsentiEliminTipoScadenze(intID) = True Then
            Call EliminaRigaCorrente()
         End If
      End If
   End Sub

   Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
      Call SelezionaVoce()
   End Sub

   Public Sub SelezionaVoce()
      If dgGrid.RowCount = 0 Then
         VoceSelezionata = False
         Exit Sub
      Else
         VoceSelezionata = True
         numRiga = dgGrid.CurrentRow.Index
         ' Column 0 is the hidden ID; Close then runs FormClosing, which keeps this value because
         ' VoceSelezionata is True.
         intElementoSel = dgGrid(0, numRiga).Value
         Me.Close()
      End If
   End Sub

   Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
      Call SelezionaVoce()
   End Sub

   Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
      Call Nuovo()
   End Sub

   Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
      ' An empty description stops here, before any insert or update.
      If Len2(txtDescrizione.Text) = 0 Then
         MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
         txtDescrizione.Focus()
         Exit Sub
      End If
      Call InserisciModificaRiga()
   End Sub

   Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
      If dgGrid.RowCount = 0 Then
      Else
         Dim numRow As Integer
         ' Reads the highlighted row directly instead of relying on intID, and asks for
         ' confirmation only after the usage check allows the delete.
         numRow = dgGrid.CurrentRow.Index
         intElementoSel = dgGrid(0, numRow).Value
         intID = dgGrid(0, numRow).Value
         txtID.Text = dgGrid(0, numRow).Value
         Dim strTipoScadenza As String = dgGrid("col_TipoScadenza", numRow).Value
         If SQL_ConsentiEliminTipoScadenze(intID) = True Then
            Call EliminaRigaCorrente()
         End If
      End If
   End Sub

   Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
      txtID.Text = Nothing
      ' Same reset as FormClosing, which Close also raises.
      If VoceSelezionata = False Then
         intElementoSel = 0
      End If
      Me.Close()
   End Sub

   Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
      ' Highlights the box while it has focus; LostFocus restores white.
      YellowColor(txtDescrizione)
   End Sub

   Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
      WhiteColor(txtDescrizione)
   End Sub
End Class
