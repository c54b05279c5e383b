Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' Lets the user replace one VAT code with another across the database. Both combo boxes are filled
''' from the same VAT code table. Their IDs are passed to four updates that run in a fixed order:
''' articles, customer articles, price lists, and then a refresh of the rate stored on every price
''' list row. Each update opens and closes its own connection. The search button can reload the
''' target list after the user edits VAT codes elsewhere.
''' </summary>
Public Class FormAggAliquote

    Private Sub FormAggAliquote_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        Call PopolaAliIVa()
        Call PopolaAliIVaPreced()
        ' Clearing Text after binding leaves neither combo showing a rate, so the empty check in
        ' btnOK_Click forces the user to choose both.
        Me.cmbAliqPredefinita.Text = Nothing
        Me.cmbAliqPrecedente.Text = Nothing
    End Sub

    Sub PopolaAliIVa()
        ' Both lists are bound to separate DataSets, so choosing in one combo never moves the
        ' other.
        Dim ds As DataSet = Mod_TabCodiciIva.SQL_DSTabellaCodiciIva(Nothing)
        cmbAliqPredefinita.DataSource = ds.Tables("TabellaCodiciIva")
        cmbAliqPredefinita.DisplayMember = "Descrizione"
        cmbAliqPredefinita.ValueMember = "IDCodiceIva"
    End Sub
    Sub PopolaAliIVaPreced()
        Dim ds As DataSet = Mod_TabCodiciIva.SQL_DSTabellaCodiciIva(Nothing)
        cmbAliqPrecedente.DataSource = ds.Tables("TabellaCodiciIva")
        cmbAliqPrecedente.DisplayMember = "Descrizione"
        cmbAliqPrecedente.ValueMember = "IDCodiceIva"
    End Sub

    Public Sub aggiornaAliquote()
        Dim intIDCodIvaPred As Integer = Convert.ToInt32(Me.cmbAliqPrecedente.SelectedValue)
        Dim intIDCodIva As Integer = Convert.ToInt32(Me.cmbAliqPredefinita.SelectedValue)
        ' The price list update must come before CopiaValoreAliquotaInTabListiniPrezzi, because
        ' that copy reads each row's IDCodiceIva after it has been switched.
        Call SQL_AggiornaAliquote(intIDCodIvaPred, intIDCodIva)
        Call SQL_AggiornaAliquoteARTICOLI_CLIENTE(intIDCodIvaPred, intIDCodIva)
        Call SQL_AggiornaAliquoteInListini(intIDCodIvaPred, intIDCodIva)
        Call CopiaValoreAliquotaInTabListiniPrezzi()
        MessageBox.Show("aggiornamento eseguito!")
    End Sub

    Public Sub SQL_AggiornaAliquoteARTICOLI_CLIENTE(ByVal intIDCodIva1 As Integer, ByVal intIDCodIva2 As Integer)
        Dim strSQL As String

        Dim cn As New SqlConnection(DB_connessione.GetConnectionString())
        cn.Open()
        ' The rate is read for the new code, and its comma decimal separator is turned into a dot.
        Dim strAliquota As String = Convert.ToString(SQL_RicavaAliqIva(intIDCodIva2))
        strAliquota = strAliquota.ToString.Replace(",", ".")

        ' Only the code is switched here, with no company filter and no price recalculation.
        strSQL = "UPDATE ARTICOLI_CLIENTE SET [IDCodiceIva] = @IDCodiceIva2 " _
                & "WHERE  IDCodiceIva = @IDCodiceIva1"
        Dim command As SqlCommand = New SqlCommand(strSQL, cn)
        command.Parameters.AddWithValue("@IDCodiceIva2", intIDCodIva2)
        command.Parameters.AddWithValue("@IDCodiceIva1", intIDCodIva1)
        Try
            command.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub cmbAliqPrecedente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAliqPrecedente.SelectedIndexChanged
        ' Copies the selected ID into a hidden text box, so the chosen value is kept outside the
        ' combo.
        Me.txtIDAliq1.Text = Convert.ToInt32(Me.cmbAliqPrecedente.SelectedValue)
    End Sub
    Private Sub cmbAliqPredefinita_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAliqPredefinita.SelectedIndexChanged
        Me.txtIDAliq2.Text = Convert.ToInt32(Me.cmbAliqPredefinita.SelectedValue)
    End Sub

    Public Sub SQL_AggiornaAliquote(ByVal intIDCodIva1 As Integer, ByVal intIDCodIva2 As Integer)
        Dim strSQL As String

        Dim cn As New SqlConnection(DB_connessione.GetConnectionString())
        cn.Open()
        ' The comma becomes a dot so that CAST(@Aliquota AS decimal) can parse it; for example,
        ' "10,5" becomes "10.5".
        Dim strAliquota As String = Convert.ToString(SQL_RicavaAliqIva(intIDCodIva2))
        strAliquota = strAliquota.ToString.Replace(",", ".")

        ' The price with VAT is rebuilt from the supplier price. With PrezzoFornitore 200 and rate
        ' 10, it is 200 + (200*10)/100 = 220. Only articles of the current company
        ' (intIDAziendaCorrente) are changed.
        strSQL = "UPDATE ARTICOLI SET [IDCodiceIva] = @IDCodiceIva2, " _
                & "PrezzoFornitoreIvato = [PrezzoFornitore] + (([PrezzoFornitore]* CAST(@Aliquota AS decimal(18,4))) /100), " _
                & "AliquotaIva = @Aliquota" _
                & " WHERE IDAzienda = @IDAzienda AND IDCodiceIva = @IDCodiceIva1"
        Dim command As SqlCommand = New SqlCommand(strSQL, cn)
        command.Parameters.AddWithValue("@IDCodiceIva2", intIDCodIva2)
        command.Parameters.AddWithValue("@Aliquota", strAliquota)
        command.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
        command.Parameters.AddWithValue("@IDCodiceIva1", intIDCodIva1)
        Try
            command.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub
    Public Sub SQL_AggiornaAliquoteInListini(ByVal intIDCodIva1 As Integer, ByVal intIDCodIva2 As Integer)
        Dim strSQL As String

        Dim cn As New SqlConnection(DB_connessione.GetConnectionString())
        cn.Open()
        Dim strAliquota As String = Convert.ToString(SQL_RicavaAliqIva(intIDCodIva2))
        strAliquota = strAliquota.ToString.Replace(",", ".")

        ' Unlike the articles update, this one touches price list rows of every company.
        ' PrezzoIvato is rebuilt from Prezzo: 50 at 10 gives 55.
        strSQL = "UPDATE TabListiniPrezzi SET [IDCodiceIva] = @IDCodiceIva2, " _
                & "PrezzoIvato = [Prezzo] + (([Prezzo]* CAST(@Aliquota AS decimal(18,4))) /100) " _
                & "WHERE IDCodiceIva = @IDCodiceIva1"
        Dim command As SqlCommand = New SqlCommand(strSQL, cn)
        command.Parameters.AddWithValue("@IDCodiceIva2", intIDCodIva2)
        command.Parameters.AddWithValue("@Aliquota", strAliquota)
        command.Parameters.AddWithValue("@IDCodiceIva1", intIDCodIva1)
        Try
            command.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub

    Public Sub CopiaValoreAliquotaInTabListiniPrezzi()
        Dim strSQL As String

        Dim cn As New SqlConnection(DB_connessione.GetConnectionString())
        cn.Open()
        ' This rewrites AliquotaIva on every price list row, not only the switched ones. A row
        ' whose IDCodiceIva has no match in TabellaCodiciIva gets NULL from the subquery.
        strSQL = "UPDATE TabListiniPrezzi SET [AliquotaIva] = (SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = TabListiniPrezzi.IDCodiceIva)"

        Dim command As SqlCommand = New SqlCommand(strSQL, cn)
        command.ExecuteNonQuery()
        cn.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Checks the displayed Text rather than SelectedValue, so the blank state set in Load
        ' counts as nothing chosen.
        If Len2(Me.cmbAliqPrecedente.Text) = 0 Or Len2(Me.cmbAliqPredefinita.Text) = 0 Then
            MessageBox.Show("Valori selezionati non corretti", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim intRispMsgBox As String
        intRispMsgBox = MessageBox.Show("Procedere con l'operazione?", "conferma", MessageBoxButtons.YesNo)
        Select Case intRispMsgBox
            ' Any answer other than Yes leaves the database untouched.
            Case vbYes
                Call aggiornaAliquote()
            Case vbNo

        End Select
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click
        ' Resetting to 0 first means that a zero after the call shows the VAT code form returned
        ' no selection.
        intElementoSel = 0
        AperturaForm.visCodiciIva(Me)
        ' The list is rebound so codes added in the VAT code form appear.
        Dim strCausEstera As String = Me.cmbAliqPredefinita.Text
        Call PopolaAliIVa()
        If intElementoSel = Nothing Or intElementoSel = 0 Then
            If Len2(strCausEstera) = 0 Then
                Me.cmbAliqPredefinita.Text = Nothing
            Else
                Me.cmbAliqPredefinita.Text = strCausEstera
            End If
        Else
            ' A nonzero result selects the returned IDCodiceIva directly.
            Me.cmbAliqPredefinita.SelectedValue = intElementoSel
        End If
    End Sub
End Class
