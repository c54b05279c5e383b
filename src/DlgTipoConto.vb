Imports System.Data.SqlClient
Imports System.Text

Public Class DlgTipoConto

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Name is compared against fixed form names to hide Scegli, to choose which
    ''' ModificaTipoContoInDg to call and to decide whether the dialog closes after a choice. It
    ''' must be set before the dialog is shown, because Activated reads FormChiamante.Name without a
    ''' null check.
    ''' </summary>
    Public FormChiamante As Form
    ''' <summary>
    ''' When this is 0 or more, SelezionaVoce sends the choice to the caller's grid row with this
    ''' index. When it is negative, the ID goes into intElementoSel instead. An Integer field starts
    ''' at 0, so a caller that wants the intElementoSel path must set a negative value.
    ''' </summary>
    Public numRIgaDgFormChiamante As Integer '--> Numero della Riga del DataGrid da aggiornare del form chiamante

    ''' <summary>
    ''' Set by SelezionaVoce and read in FormClosing to decide whether intElementoSel is cleared
    ''' when the dialog closes.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' ID of the row last entered in the grid (set in RowEnter) and used by edit and delete. Nuovo
    ''' and a completed deletion reset it to 0, and EliminaRigaCorrente does nothing while it is 0.
    ''' </summary>
    Private intIDTipoConto As Integer

    Private CampiOK As Boolean

    ''' <summary>
    ''' Index of the current grid row, kept up to date by RowEnter. AggiornaRiga writes into this
    ''' row, so it must still point at the edited row when RegistraConto reports back.
    ''' </summary>
    Private numRiga As Integer
    Private strTipologiaConto As String

    Private cCont As New ClScrittureContabili

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    '******************************************************************
    Private Sub DlgTipoConto_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Activated fires every time the dialog regains focus, for example after the modal
        ' RegistraConto closes, so these visibility settings are reapplied each time, not only
        ' once.
        txtFiltraPerDescrizione.Focus()
        ' Opened from the main panel there is no document row to receive a choice, so the Scegli
        ' button is hidden.
        If FormChiamante.Name = "PannelloPrincipale" Then
            btnScegli.Visible = False
        End If
        ' The level ID text boxes and the A–D columns are hidden but still in use: the text boxes
        ' hold the selected level IDs that FiltraRecord, LivelloC and LivelloD read.
        txtIDB.Visible = False
        txtIDC.Visible = False
        txtIDD.Visible = False
        dgGrid.Columns("A").Visible = False
        dgGrid.Columns("B").Visible = False
        dgGrid.Columns("C").Visible = False
        dgGrid.Columns("D").Visible = False

    End Sub

    '******************************************************************
    Private Sub DlgTipoConto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' RowEnter overwrites intElementoSel on every row the user passes over. Clearing it here
        ' when nothing was chosen keeps a merely browsed row from looking like a selection.
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
    End Sub

    '******************************************************************
    Private Sub DlgTipoConto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clears any intElementoSel left over from earlier use. The row height of 22 set next
        ' overrides the designer's 18.
        Me.Icon = IconaProgramma()
        intElementoSel = 0
        dgGrid.RowTemplate.Height = 22
        Me.ActiveControl = txtFiltraPerDescrizione
        ' The section combo is still empty at load, so the type combo gets all five entries.
        _SezioneBilancio()

        ' Every listed column is made non-sortable, so the grid keeps the ORDER BY CodConto order
        ' from the query and the row indexes held in numRiga stay meaningful. The IDTipoConto
        ' column is not in this list and keeps its default sort mode.
        With dgGrid
            col_CodConto.SortMode = DataGridViewColumnSortMode.NotSortable
            CodConto1.SortMode = DataGridViewColumnSortMode.NotSortable
            CodConto2.SortMode = DataGridViewColumnSortMode.NotSortable
            Descrizione.SortMode = DataGridViewColumnSortMode.NotSortable
            colSezioneBilancio.SortMode = DataGridViewColumnSortMode.NotSortable
            Tipologia.SortMode = DataGridViewColumnSortMode.NotSortable
            bitVisibile.SortMode = DataGridViewColumnSortMode.NotSortable
            CodContropartita.SortMode = DataGridViewColumnSortMode.NotSortable
            A.SortMode = DataGridViewColumnSortMode.NotSortable
            B.SortMode = DataGridViewColumnSortMode.NotSortable
            C.SortMode = DataGridViewColumnSortMode.NotSortable
            D.SortMode = DataGridViewColumnSortMode.NotSortable
        End With


    End Sub

    '******************************************************************
    Private Sub btnModifica_Click(sender As Object, e As EventArgs) Handles btnModifica.Click
        With dgGrid
            ' Section and type are read from row numRiga, the row last entered, so with an empty
            ' grid nothing is opened.
            If .RowCount = 0 Then Exit Sub
            Dim strSezBilancio As String = CType(.Item("colSezioneBilancio", numRiga).Value, String)
            Dim strTipTologia As String = CType(.Item("Tipologia", numRiga).Value, String)
            Dim frm As New RegistraConto
            frm.Owner = Me
            frm._SelezBilancio = strSezBilancio
            frm._TipologiaConto = strTipTologia

            ' Registra = False opens RegistraConto on the existing record intIDTipoConto. Setting
            ' Owner to Me gives that form a reference back to this dialog. Because ShowDialog is
            ' modal, the current row, and with it this form's numRiga, cannot change while the
            ' edit is open.
            frm.Registra = False
            frm.intIDTipoConto = intIDTipoConto
            frm.numRiga = numRiga   '--> V. FUNZ. "AggiornaRiga"
            ' Called only after the ID, row and combo values have been assigned, and before the
            ' form is shown.
            frm.PopolaTextBox()
            frm.ShowDialog()
        End With
    End Sub

    '******************************************************************
    Public Sub AggiornaRiga(codCOnto1 As String, codCOnto2 As String, descrizione As String, _
                                        sezBilancio As String, tipologia As String, codCOntropartita As String, bitVisibile As Boolean)
        ' The grid cells of row numRiga are updated in place without a requery, so filters and
        ' position are kept. The hidden col_CodConto is rebuilt as the two codes joined, for
        ' example "60" and "01" give "6001". The ORDER BY CodConto sorting is only reapplied at
        ' the next FiltraRecord.
        With dgGrid
            .Item("col_CodConto", numRiga).Value = codCOnto1 & codCOnto2
            .Item("CodConto1", numRiga).Value = codCOnto1
            .Item("CodConto2", numRiga).Value = codCOnto2
            .Item("Descrizione", numRiga).Value = descrizione
            .Item("colSezioneBilancio", numRiga).Value = sezBilancio
            .Item("Tipologia", numRiga).Value = tipologia
            .Item("CodContropartita", numRiga).Value = codCOntropartita
            .Item("bitVisibile", numRiga).Value = bitVisibile

        End With
    End Sub

    ''' <summary>
    ''' The Elimina button and the Delete key in the grid both go through EliminaRigaCorrente.
    ''' </summary>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub

    ''' <summary>
    ''' Runs four counts against TAB_PARAMETRI, one per settings column. Every column holding the
    ''' code adds one line to strMessaggio. All four queries always run, so the message lists every
    ''' place the code is used. For example, a code found in CodContoUBanca and CodContoECassa gives
    ''' a two-line message and a return value of False. The function returns True only when no
    ''' column matched.
    ''' </summary>
    Public Function SQL_ConsentiElimMOvimentoGiroconto(ByVal strCodCOntropartita As String) As Boolean
        Dim strMessaggio As String
        Dim strCampiRif As String
        Dim conto As Boolean

        Dim flag As Boolean
        If SQL_verEsistControPartitaInTabella(strCodCOntropartita, "CodContoUBanca") = True Then
            strCampiRif = "Conto Prelievo dal conto corrente nella Scheda Impostazioni"
            ' strMessaggio starts as Nothing, and VB concatenation treats Nothing as an empty
            ' string, so the first match simply starts the list.
            strMessaggio = strMessaggio & " -" & strCampiRif & vbCrLf
            conto = False
        Else
            strCampiRif = Nothing
            conto = True
        End If

        Dim conto2 As Boolean
        If SQL_verEsistControPartitaInTabella(strCodCOntropartita, "CodContoEBanca") = True Then
            strCampiRif = "Conto Versamento sul conto corrente nella Scheda Impostazioni"
            strMessaggio = strMessaggio & " -" & strCampiRif & vbCrLf
            conto2 = False
        Else
            strCampiRif = Nothing
            conto2 = True
        End If

        Dim conto3 As Boolean
        If SQL_verEsistControPartitaInTabella(strCodCOntropartita, "CodContoUCassa") = True Then
            strCampiRif = "Conto Prelievo in cassa nella Scheda Impostazioni"
            strMessaggio = strMessaggio & " -" & strCampiRif & vbCrLf
            conto3 = False
        Else
            strCampiRif = Nothing
            conto3 = True
        End If

        Dim conto4 As Boolean
        If SQL_verEsistControPartitaInTabella(strCodCOntropartita, "CodContoECassa") = True Then
            strCampiRif = "Conto Versamento in cassa nella Scheda Impostazioni"
            strMessaggio = strMessaggio & " -" & strCampiRif & vbCrLf
            conto4 = False
        Else
            strCampiRif = Nothing
            conto4 = True
        End If

        ' The ElseIf chain makes flag False as soon as any one of the four columns matched. It is
        ' equivalent to conto And conto2 And conto3 And conto4.
        If conto = False Then
            flag = False
        ElseIf conto2 = False Then
            flag = False
        ElseIf conto3 = False Then
            flag = False
        ElseIf conto4 = False Then
            flag = False
        Else
            flag = True
        End If

        If flag = False Then
            MessageBox.Show("Ci sono Conti associati in:" & vbCrLf & vbCrLf & strMessaggio & "", " ATTENZIONE Impossibile Eliminare ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            Return True
        End If
    End Function


    '*****************************************************************
    Public Function SQL_verEsistControPartitaInTabella(ByVal strCodCOntropartita As String, ByVal strNomecampo As String) As Boolean
        Dim strsql As String
        ' A column name cannot be an SQL parameter, so it is spliced into the text, while the
        ' account code itself goes through @CodContropartita. The only callers pass the four fixed
        ' column names.
        strsql = " SELECT COUNT(*) FROM TAB_PARAMETRI WHERE " & strNomecampo & " = @CodContropartita"

        Using cn As New SqlConnection(GetConnectionString)
            Dim cmd As New SqlCommand(strsql, cn)
            ' AddWithValue with a Nothing value sends no parameter value at all and the command
            ' fails, so Nothing is turned into an empty string.
            cmd.Parameters.AddWithValue("@CodContropartita", If(strCodCOntropartita, ""))
            Try
                cn.Open()
                ' Any count above zero means at least one parameter row refers to the code in this
                ' column.
                If Convert.ToInt32(cmd.ExecuteScalar) = 0 Then
                    Return False
                Else
                    Return True
                End If

            Catch ex As Exception
                ' A failed count is treated as a match, so the code is not taken as unused.
                Return True
            End Try
        End Using
    End Function


    Public Sub EliminaRigaCorrente()
        ' Stops when no account type is current, for example right after a deletion or after
        ' Nuovo. It then also stops unless verificaPrivilegi approves the connected user.
        If intIDTipoConto = 0 Or intIDTipoConto = 0 Then Exit Sub
        If Not verificaPrivilegi(35, intIDUtenteConnesso) Then Exit Sub
        Dim numRiga As Integer
        Dim strMsg As String
        Dim strCodcontropartita As String

        ' This local numRiga hides the field of the same name and is taken from CurrentRow rather
        ' than from the value kept by RowEnter.
        numRiga = dgGrid.CurrentRow.Index
        ' A DBNull counter-account is treated as an empty code, which lets the deletion skip the
        ' settings check below.
        If Not IsDBNull(dgGrid.Item("CodContropartita", numRiga).Value) Then
            strCodcontropartita = Trim(CStr(dgGrid.Item("CodContropartita", numRiga).Value)).ToString
        Else
            strCodcontropartita = ""
        End If

        '- ora verifica se esiste una registrazione con questo codice conto
        '---------------------------------------------------------------------------------
        '- se non esiste movimento allora elimina

        If Len2(strCodcontropartita) = 0 OrElse SQL_ConsentiElimMOvimentoGiroconto(strCodcontropartita) Then
            ' Reached only when the code is empty or used in none of the four settings columns;
            ' OrElse skips those queries for an empty code. SQL_ConsentiEliminTipoConto is a
            ' second gate that must also pass before the confirmation appears.
            If SQL_ConsentiEliminTipoConto(intIDTipoConto) Then
                strMsg = "Vuoi eliminare il record corrente?"
                ' Assigning the DialogResult to a String, and CStr on vbYes, both produce the
                ' enum's numeric text. DialogResult.Yes and vbYes share the same underlying value,
                ' so the Case matches on Yes.
                strMsg = MessageBox.Show(strMsg, "Conferma eliminazione", MessageBoxButtons.YesNo)
                Select Case strMsg
                    Case CStr(vbYes)
                        numRiga = dgGrid.CurrentRow.Index
                        Dim intIDRiga As Integer = dgGrid.Item("IDTipoConto", numRiga).Value
                        ' The database row is deleted first and the grid row only afterwards, so
                        ' if the DELETE throws, the row stays visible.
                        SQL_Elimina_InTab_TipoConto(intIDTipoConto)

                        dgGrid.Rows.RemoveAt(numRiga)   'Toglie la riga corrente dal DataGridView
                        ' RemoveAt moves the grid to another row, and RowEnter sets that row's ID,
                        ' but this line then resets the ID to 0. A second Delete press therefore
                        ' does nothing until the user enters another row.
                        intIDTipoConto = Nothing

                    Case CStr(vbNo)
                End Select
            End If

        End If

    End Sub

    '*******************************************
    '*******************************************
    '       Elimina da Tab_TipoConto
    '*******************************************
    '*******************************************
    Public Sub SQL_Elimina_InTab_TipoConto(ByVal intID As Integer)

        ' Deletes by primary key without checks of its own; the usage checks are done by
        ' EliminaRigaCorrente before this is called.
        Dim strSQL As String
        '- Sql Connection
        Using connection As New SqlConnection(GetConnectionString)

        '- apre la connessione
        connection.Open()

        strSQL = "DELETE FROM Tab_TipoConto " & _
                 " WHERE IDTipoConto = @IDTipoConto"

        '- istruzione SQL
        Dim command As New SqlCommand(strSQL, connection)
        command.Parameters.AddWithValue("@IDTipoConto", intID)

        '- esegue il comando
        command.ExecuteNonQuery()

        '- chiude la connessione
        connection.Close()
        End Using

    End Sub

    '*******************************
    Public Sub SpostaUltimoRecord()
        ' The last row index is RowCount - 1; for example, 12 rows give index 11. Setting
        ' CurrentCell there fires RowEnter, which moves intIDTipoConto and numRiga to that row.
        Dim RCount As Integer = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid(1, RCount)
    End Sub


    '********************************************
    '*** VARIA IL VALORE DI "intElementoSel"
    '*** AL VARIARE DELLA RIGA NEL DATAGRID
    '********************************************
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        ' Column 0 is IDTipoConto, the first column in the designer's AddRange. The ID, the row
        ' index and intElementoSel follow every row the user enters, including rows entered when
        ' the grid is rebound.
        If dgGrid.RowCount <> 0 Then
            intElementoSel = dgGrid(0, e.RowIndex).Value    'Passaggio d'informazioni
            intIDTipoConto = dgGrid(0, e.RowIndex).Value
            numRiga = 0  '- inizializza la variabile
            numRiga = e.RowIndex
        End If

    End Sub

    '******************************************************************
    Public Sub Nuovo()
        '- inizializza il valore della variabile
        intIDTipoConto = 0
        '*** Nuovo Record (attiva compatibilmente alla Sez. Bilancio con Tipol. di Conto)

        Dim strSezBilancio As String
        Dim strTipTologia As String
        Dim strCod1 As String
        Dim strCod2 As String
        Dim strA As String
        Dim strB As String
        Dim strC As String
        Dim strD As String

        Dim intID As Integer

        ' The new record takes the section, type, codes and levels A–D of the current row as
        ' starting values in RegistraConto. With an empty grid they all stay Nothing.
        If dgGrid.RowCount <> 0 Then
            Dim iRigaCorr As Integer = dgGrid.CurrentRow.Index

            strSezBilancio = CType(dgGrid.Item("colSezioneBilancio", iRigaCorr).Value, String)
            strTipTologia = CType(dgGrid.Item("Tipologia", iRigaCorr).Value, String)

            strCod1 = CType(dgGrid.Item("CodConto1", iRigaCorr).Value, String)
            strCod2 = CType(dgGrid.Item("CodConto2", iRigaCorr).Value, String)

            strA = CType(dgGrid.Item("A", iRigaCorr).Value, String)
            strB = CType(dgGrid.Item("B", iRigaCorr).Value, String)
            strC = CType(dgGrid.Item("C", iRigaCorr).Value, String)
            strD = CType(dgGrid.Item("D", iRigaCorr).Value, String)

            intID = CType(dgGrid.Item("IDTipoConto", iRigaCorr).Value, Integer)

        End If

        ' Registra = True opens RegistraConto to create a record. This dialog does not requery the
        ' grid after ShowDialog returns.
        Dim frm As New RegistraConto
        frm.Owner = Me
        frm._SelezBilancio = strSezBilancio     '--> Nome della variabile assegnata
        frm._TipologiaConto = strTipTologia     '--> Nome della variabile assegnata

        frm._A = strA
        frm._B = strB
        frm._C = strC
        frm._D = strD

        frm._codConto1 = strCod1
        frm._codConto2 = strCod2
        frm.Registra = True


        frm.ShowDialog()

    End Sub

    '******************************************************************
    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        ' KeyDown on the grid shares the same deletion path, checks included, as the Elimina
        ' button.
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If
    End Sub

    '********************************************
    '*** CHIAMA LA FORM PER CREARE UN NUOVO RECORD
    '********************************************
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub

    Private Sub btnScegli_Click(sender As Object, e As EventArgs) Handles btnScegli.Click
        SelezionaVoce()
    End Sub


    '***************************************************************
    '*** PASSA L'ID DELLA TABELLA TIPOCONTO AL CHIAMANTE (DocBase)
    '***************************************************************
    Public Sub SelezionaVoce()
        ' With no rows there is nothing to hand back, so VoceSelezionata stays False and
        ' FormClosing will clear intElementoSel.
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = Not (True)
            Exit Sub
        Else
            VoceSelezionata = (True)
            numRiga = dgGrid.CurrentRow.Index
            Dim Descrizione As String = CType(dgGrid.Item("Descrizione", numRiga).Value, String)
            Dim iID As Integer = CType(dgGrid.Item("IDTipoConto", numRiga).Value, Integer)
            ' An empty joined code ends the method without passing anything and leaves the dialog
            ' open. VoceSelezionata is already True at this point, so closing afterwards keeps
            ' intElementoSel.
            Dim codCOnto As String = CType(dgGrid("col_CodConto", numRiga).Value, String)

            If Len2(codCOnto) = 0 Then
                Exit Sub
            Else
                ' The branch is chosen from FormChiamante.Name, but the method is called on Owner
                ' cast to that type, so FormChiamante and Owner must be the same form.
                If numRIgaDgFormChiamante >= 0 Then
                    If FormChiamante.Name = "Form_Documenti" Then
                        CType(Owner, Form_Documenti).ModificaTipoContoInDg(iID, Descrizione, numRIgaDgFormChiamante)
                    ElseIf FormChiamante.Name = "Form_FattCaricoMagazzino" Then
                        CType(Owner, Form_FattCaricoMagazzino).ModificaTipoContoInDg(iID, Descrizione, numRIgaDgFormChiamante)
                    ElseIf FormChiamante.Name = "Form_DDTFornitori" Then
                        CType(Owner, Form_DDTFornitori).ModificaTipoContoInDg(iID, Descrizione, numRIgaDgFormChiamante)
                    ElseIf FormChiamante.Name = "Form_RegFatture" Then
                        CType(Owner, Form_RegFatture).ModificaTipoContoInDg(iID, Descrizione, numRIgaDgFormChiamante)
                    ElseIf FormChiamante.Name = "Form_RegNCreditoForn" Then
                        CType(Owner, Form_RegNCreditoForn).ModificaTipoContoInDg(iID, Descrizione, numRIgaDgFormChiamante)
                    ElseIf FormChiamante.Name = "VBTouch_Screen" Then
                        CType(Owner, VBTouch_Screen).ModificaTipoContoInDg(iID, Descrizione, numRIgaDgFormChiamante)
                    ElseIf FormChiamante.Name = "PannelloPrincipale" Then
                    End If

                Else
                    ' With a negative caller row, the chosen ID is left in intElementoSel, read
                    ' from column 0 (IDTipoConto).
                    intElementoSel = dgGrid.Item(0, numRiga).Value
                End If
                ' Opened from the main panel, the dialog stays open for further browsing; from any
                ' other caller it closes once the choice has been made.
                If FormChiamante.Name <> "PannelloPrincipale" Then
                    Me.Close()
                End If

            End If
        End If

    End Sub

    '******************************************************
    '   FILTRO PER SEZ. DI BILANCIO E TIPOLOGIA DI CONTO
    '******************************************************
    Private Sub _SezioneBilancio()
        ' Keeps the type list consistent with the section: Economico offers Costo and Ricavo,
        ' Patrimoniale offers Attività and Passività, and no section offers all four. Clearing the
        ' items also clears any chosen type, so that filter drops.
        With cmbTipologia
            .Items.Clear()
            If cmbSezioneBilancio.Text = "Economico" Then
                .Items.Add("")
                .Items.Add("Costo")
                .Items.Add("Ricavo")
            ElseIf cmbSezioneBilancio.Text = "Patrimoniale" Then
                .Items.Add("")
                .Items.Add("Attività")
                .Items.Add("Passività")
            Else
                .Items.Add("")
                .Items.Add("Costo")
                .Items.Add("Ricavo")
                .Items.Add("Attività")
                .Items.Add("Passività")
            End If
        End With
    End Sub

    Private Sub txtFiltraPerDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtFiltraPerDescrizione.GotFocus
        YellowColor(txtFiltraPerDescrizione)
    End Sub

    '************************************************************************
    Private Sub txtFiltraPerDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtFiltraPerDescrizione.LostFocus
        WhiteColor(txtFiltraPerDescrizione)
    End Sub

    '************************************************************************
    Private Sub txtFiltraPerDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtFiltraPerDescrizione.TextChanged
        ' Every keystroke rebuilds the query and rebinds the grid.
        FiltraRecord()
    End Sub

    '************************************************************************
    Private Sub cmbSezioneBilancio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSezioneBilancio.SelectedIndexChanged
        ' The level IDs are cleared before the type list is rebuilt and the level combos are
        ' reloaded B→C→D, so LivelloC and LivelloD look up the parent "0" until a new level is
        ' picked. FiltraRecord runs last, once all inputs are settled.
        txtIDB.Text = Nothing
        _SezioneBilancio()
        txtIDB.Text = Nothing
        txtIDC.Text = Nothing
        txtIDD.Text = Nothing

        LivelloB()
        LivelloC()
        LivelloD()
        FiltraRecord()
    End Sub

    '************************************************************************
    Private Sub cmbTipologia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipologia.SelectedIndexChanged
        ' A type change can change the ID_A chosen in LivelloB, so the stale level IDs are cleared
        ' and the cascade is reloaded before filtering.
        txtIDB.Text = Nothing
        txtIDC.Text = Nothing
        txtIDD.Text = Nothing
        LivelloB()
        LivelloC()
        LivelloD()
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Every active filter adds a clause that starts with " AND ", so all clauses chain after
    ''' "IDTipoConto &lt;&gt; 0". For example, code 1 "6" with "contains" text "aff" and hidden rows
    ''' off gives " AND CodConto1 LIKE '6%' AND Descrizione LIKE '%aff%' AND Visibile = 'True'". The
    ''' grid is then rebound with the result.
    ''' </summary>
    Public Sub FiltraRecord()

        Dim FiltroSel As New Text.StringBuilder


        '**********************************************************************************************************************************

        If Trim(txtCodConto1.Text) <> String.Empty Then
            ' The trailing % makes both code filters prefix matches.
            FiltroSel.Append(" AND CodConto1 LIKE '" & Trim(Apici(txtCodConto1.Text)) & "%'")
        End If

        If Trim(txtCodConto2.Text) <> String.Empty Then
            FiltroSel.Append(" AND CodConto2 LIKE '" & Trim(Apici(txtCodConto2.Text)) & "%'")
        End If

        If Trim(txtFiltraPerDescrizione.Text) <> String.Empty Then
            ' The radio buttons choose between a prefix match and a match anywhere in the
            ' description.
            If opzCheIniziaPerDescrizione.Checked Then
                FiltroSel.Append(" AND Descrizione LIKE '" & Trim(Apici(txtFiltraPerDescrizione.Text)) & "%'")
            Else
                FiltroSel.Append(" AND Descrizione LIKE '%" & Trim(Apici(txtFiltraPerDescrizione.Text)) & "%'")
            End If
        End If

        If Len2(cmbSezioneBilancio.Text) <> 0 Then
            FiltroSel.Append(" AND SezioneBilancio = '" & Trim(cmbSezioneBilancio.Text) & "'")
        End If

        If Len2(cmbTipologia.Text) <> 0 Then
            FiltroSel.Append(" AND Tipologia = '" & Trim(cmbTipologia.Text) & "'")
        End If

        If chkMostraElementiNascosti.Checked = False Then
            ' Rows marked not visible are left out unless "Mostra conti nascosti" is checked.
            FiltroSel.Append(" AND Visibile = 'True'")
        End If

        '**********************************************************************************************************************************

        If chkFiltraLivelli.Checked Then

            ' Level conditions apply only while chkFiltraLivelli is checked, and each one only
            ' when its hidden ID box is filled. The compared value is the combo's SelectedValue,
            ' the ID_B, ID_C or ID_D of the chosen level.
            If Len2(txtIDB.Text) <> 0 Then
                FiltroSel.Append(" AND B = '" & Convert.ToString(cmbLivelloB.SelectedValue) & "'")
            End If

            If Len2(txtIDC.Text) <> 0 Then
                FiltroSel.Append(" AND C = '" & Convert.ToString(cmbLivelloC.SelectedValue) & "'")
            End If

            If Len2(txtIDD.Text) <> 0 Then
                FiltroSel.Append(" AND D = '" & Convert.ToString(cmbLivelloD.SelectedValue) & "'")
            End If

        End If
        '**********************************************************************************************************************************

        Dim strSQL As String
        ' SELECT * returns every column, and the designer columns pick theirs out by
        ' DataPropertyName.
        strSQL = "SELECT * FROM Tab_TipoConto " & _
                 "WHERE IDTipoConto <> 0 " & FiltroSel.ToString.Substring(0) & _
                 "ORDER BY CodConto"

        Dim ds As New DataSet
        ds = cl._DataSet(strSQL, "Tab_TipoConto")

        ' AutoGenerateColumns is turned off before DataSource is set, so binding does not add a
        ' column for each table field next to the designer columns.
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = ds
        dgGrid.DataMember = "Tab_TipoConto"

    End Sub


    ''' <summary>
    ''' A public alternative to FiltraRecord that loads rows for an account type. "Ricavo" shows
    ''' Ricavo and Attività rows, and "Costo" shows Costo and Passività rows. Any other non-empty
    ''' type adds no type condition. An empty type only hides rows marked not visible, and only
    ''' while hidden rows are not shown.
    ''' </summary>
    Public Sub VisualizzaDati(strTipoConto As String)

        Me.Icon = IconaProgramma()
        Dim SelezBilancio As New Text.StringBuilder
        dgGrid.RowTemplate.Height = 22
        strTipologiaConto = strTipoConto

        ' The hidden-rows checkbox is read at call time.
        If chkMostraElementiNascosti.Checked = False Then
            If Len2(strTipoConto) <> 0 Then
                If strTipoConto = "Ricavo" Then
                    SelezBilancio.Append(" AND (Visibile = 'True' AND (Tipologia = 'Ricavo') OR (Visibile = 'True') AND (Tipologia = 'Attività'))")
                ElseIf strTipoConto = "Costo" Then
                    SelezBilancio.Append(" AND (Visibile = 'True' AND (Tipologia = 'Costo') OR (Visibile = 'True') AND (Tipologia = 'Passività'))")
                End If
            Else
                SelezBilancio.Append(" AND Visibile = 'True'")
            End If
        Else
            If Len2(strTipoConto) <> 0 Then
                If strTipoConto = "Ricavo" Then
                    SelezBilancio.Append(" AND ((Tipologia = 'Ricavo') OR (Tipologia = 'Attività')) ")
                ElseIf strTipoConto = "Costo" Then
                    SelezBilancio.Append(" AND ((Tipologia = 'Costo') OR (Tipologia = 'Passività')) ")
                End If
            End If
        End If

        Dim strSQL As String
        strSQL = "SELECT * FROM Tab_TipoConto " & _
                 "WHERE IDTipoConto <> 0 " & SelezBilancio.ToString.Substring(0) & _
                 "ORDER BY CodConto"

        Dim ds As New DataSet
        ds = cl._DataSet(strSQL, "Tab_TipoConto")

        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = ds
        dgGrid.DataMember = "Tab_TipoConto"

    End Sub

    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so only a user click refilters; setting Checked
    ''' from code does not.
    ''' </summary>
    Private Sub chkMostraElementiNascosti_Click(sender As Object, e As EventArgs) Handles chkMostraElementiNascosti.Click
        FiltraRecord()
    End Sub

    Private Sub dgGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.CellClick

    End Sub

    Private Sub dgGrid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgGrid.CellFormatting

    End Sub

    '*******************************************************************************************
    '
    '*** FILTRA IL RECORDSET
    '
    '*******************************************************************************************
    Private Sub txtCodConto1_GotFocus(sender As Object, e As EventArgs) Handles txtCodConto1.GotFocus
        YellowColor(txtCodConto1)
    End Sub

    '************************************************************************
    Private Sub txtCodConto1_LostFocus(sender As Object, e As EventArgs) Handles txtCodConto1.LostFocus
        WhiteColor(txtCodConto1)
    End Sub

    '************************************************************************
    Private Sub txtCodConto2_GotFocus(sender As Object, e As EventArgs) Handles txtCodConto2.GotFocus
        YellowColor(txtCodConto2)
    End Sub

    '************************************************************************
    Private Sub txtCodConto2_LostFocus(sender As Object, e As EventArgs) Handles txtCodConto2.LostFocus
        WhiteColor(txtCodConto2)
    End Sub

    '******************************************************************
    Private Sub txtCodConto1_TextChanged(sender As Object, e As EventArgs) Handles txtCodConto1.TextChanged
        FiltraRecord()
    End Sub

    '******************************************************************
    Private Sub txtCodConto2_TextChanged(sender As Object, e As EventArgs) Handles txtCodConto2.TextChanged
        FiltraRecord()
    End Sub

    '******************************************************************
    Private Sub LivA_Click(sender As Object, e As EventArgs)
        FiltraRecord()
    End Sub

    '******************************************************************
    Private Sub txtCodConto_TextChanged(sender As Object, e As EventArgs)
        FiltraRecord()
    End Sub

    '******************************************************************
    '*** MOSTRA IL CODICE DEL LIVELLO IN UNA TXTBOX NASCOSTA 
    '*** SELEZIONANDO IL LIVELLO DALLA COMBO
    '******************************************************************
    Private Sub cmbLivelloB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLivelloB.SelectedIndexChanged
        Try
            ' The selected ID_B is copied into the hidden txtIDB, which LivelloC and FiltraRecord
            ' read. LivelloB sets DataSource before ValueMember, so this handler can fire while
            ' SelectedValue is still a DataRowView; the conversion then fails and the Try swallows
            ' it.
            If Len2(CStr(cmbLivelloB.SelectedValue)) <> 0 Then
                txtIDB.Text = cmbLivelloB.SelectedValue
            Else
                txtIDB.Text = Nothing
            End If
            LivelloC()
            LivelloD()
            FiltraRecord()
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Picks the ID_A of the level-B rows: Patrimoniale with Attività gives "PA", Patrimoniale with
    ''' Passività gives "PP", and Economico gives "EC" whatever the type. Any other combination
    ''' leaves strIDAssociato as Nothing.
    ''' </summary>
    Private Sub LivelloB()
        Dim strIDAssociato As String

        Dim strCBilancio As String = Trim(cmbSezioneBilancio.Text)
        Dim strCTipologia As String = Trim(cmbTipologia.Text)

        Select Case strCBilancio
            Case "Patrimoniale"
                Select Case strCTipologia
                    Case "Attività"
                        strIDAssociato = "PA"
                    Case "Passività"
                        strIDAssociato = "PP"
                End Select
            Case "Economico"
                strIDAssociato = "EC"
        End Select

        Dim ds As New DataSet
        ds = cl._DataSet("SELECT * FROM PianoConti_B WHERE ID_A ='" & strIDAssociato & "'", "PianoConti_B")

        'Assegnazione del valore "ID_B" alla proprietà "ValueMember" della Combo Libera (strIDB)
        cmbLivelloB.DataSource = ds.Tables(0)
        ' DataSource is set before DisplayMember and ValueMember, so the combo's change handler
        ' runs once before the members exist.
        cmbLivelloB.DisplayMember = "LivelloB"
        cmbLivelloB.ValueMember = "ID_B"
        '********************************
        LivelloC()

    End Sub

    '******************************************************************
    Private Sub LivelloC()
        ' The parent is the ID in txtIDB. When it is empty, "0" is used, so the list holds only
        ' rows whose ID_B is '0'. LivelloD then runs so level D follows level C.
        Dim strIDAssociato As String
        '*** VERIFICA VUOTO 
        If Len2(txtIDB.Text) <> 0 Then
            strIDAssociato = txtIDB.Text
        Else
            strIDAssociato = "0"
        End If

        Dim ds As New DataSet
        ds = cl._DataSet("SELECT * FROM PianoConti_C WHERE ID_B ='" & strIDAssociato & "'", "PianoConti_C")

        'Assegnazione del valore "ID_C" alla proprietà "ValueMember" della Combo Libera
        cmbLivelloC.DataSource = ds.Tables(0)
        cmbLivelloC.DisplayMember = "LivelloC"
        cmbLivelloC.ValueMember = "ID_C"

        LivelloD()
    End Sub

    '******************************************************************
    Private Sub cmbLivelloC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLivelloC.SelectedIndexChanged
        Try
            If Len2(CStr(cmbLivelloC.SelectedValue)) <> 0 Then
                ' The selected ID_C goes into txtIDC for LivelloD and the filter; level D is
                ' reloaded before the requery.
                txtIDC.Text = cmbLivelloC.SelectedValue
            Else
                txtIDC.Text = Nothing
            End If
            LivelloD()
            FiltraRecord()
        Catch ex As Exception
        End Try
    End Sub

    '******************************************************************
    Private Sub LivelloD()
        ' Same pattern one level down: the parent is the ID in txtIDC, or "0" when it is empty.
        Dim strIDAssociato As String
        '*** VERIFICA VUOTO 
        If Len2(txtIDC.Text) <> 0 Then
            strIDAssociato = txtIDC.Text
        Else
            strIDAssociato = "0"
        End If

        Dim ds As New DataSet
        ds = cl._DataSet("SELECT * FROM PianoConti_D WHERE ID_C ='" & strIDAssociato & "'", "PianoConti_D")

        'Assegnazione del valore "ID_D" alla proprietà "ValueMember" della Combo Libera
        cmbLivelloD.DataSource = ds.Tables(0)
        cmbLivelloD.DisplayMember = "LivelloD"
        cmbLivelloD.ValueMember = "ID_D"

    End Sub

    '******************************************************************
    Private Sub cmbLivelloD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLivelloD.SelectedIndexChanged
        Try
            If Len2(CStr(cmbLivelloD.SelectedValue)) <> 0 Then
                ' The selected ID_D goes into txtIDD, and FiltraRecord then applies it as the D
                ' condition.
                txtIDD.Text = cmbLivelloD.SelectedValue
            Else
                txtIDD.Text = Nothing
            End If
            FiltraRecord()
        Catch ex As Exception
        End Try
    End Sub

    '******************************************************************
    Private Sub chkFiltraLivelli_Click(sender As Object, e As EventArgs) Handles chkFiltraLivelli.Click
        ' The panel switches between 60 and 110 pixels high, and the grid shrinks or grows by the
        ' difference. For example, a 525-pixel grid becomes 525 - (110 - 60) = 475 with its top at
        ' 117; unchecking returns it to 475 + (110 - 60) = 525 at 67.
        Dim dgHeight As Integer = dgGrid.Height
        Dim panHeight As Integer = panFiltri.Height
        Dim newHeight As Integer = 110
        Dim oldHeight As Integer = 60

        ' Checking the box does not refilter; level IDs already set take effect at the next
        ' FiltraRecord. Unchecking clears all level selections and refilters at once.
        If chkFiltraLivelli.Checked Then
            panFiltri.Height = newHeight
            dgGrid.Height = dgHeight - (newHeight - panHeight)
            dgGrid.Location = New Point(2, 117)
        Else
            panFiltri.Height = oldHeight
            dgGrid.Height = dgHeight + (panHeight - oldHeight)
            dgGrid.Location = New Point(2, 67)
            cmbLivelloB.Text = Nothing
            cmbLivelloC.Text = Nothing
            cmbLivelloD.Text = Nothing
            txtIDB.Text = Nothing
            txtIDC.Text = Nothing
            txtIDD.Text = Nothing

            FiltraRecord()

        End If

        ' The anchor is set again to all four sides after the manual resize, so the grid keeps
        ' stretching with the form.
        dgGrid.Anchor = (AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom)
    End Sub

    '******************************************************************
    Private Sub opzCheIniziaPerDescrizione_Click(sender As Object, e As EventArgs) Handles opzCheIniziaPerDescrizione.Click
        ' The match mode matters only when there is description text, so with an empty box the
        ' requery is skipped.
        If Len2(txtFiltraPerDescrizione.Text) <> 0 Then
            FiltraRecord()
        End If
    End Sub

    '******************************************************************
    Private Sub opzCheContieneDescrizione_Click(sender As Object, e As EventArgs) Handles opzCheContieneDescrizione.Click
        ' Same rule as the "che inizia per" button: no requery when the description box is empty.
        If Len2(txtFiltraPerDescrizione.Text) <> 0 Then
            FiltraRecord()
        End If
    End Sub


End Class
