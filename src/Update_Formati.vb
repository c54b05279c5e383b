''' <summary>
''' Edits one existing format, opened modally by Form_Formati from the edit column of its grid.
''' The caller binds both unit combos (PopolacmbUM, PopolacmbUM2) and then passes the format read
''' from TabFormati to PopolaValoriFormato. Aggiorna writes the fields back with
''' Sql_Update_Formato and closes; Form_Formati reloads its grid afterwards.
''' </summary>
Public Class Update_Formati
    Private _iDFormato As Integer

    Public Sub PopolacmbUM()
        Dim ds As DataSet = MosSQL_tabelle.SQL_DSTabellaUnitaMisura(Nothing)
        cmbUmDimensione.DataSource = ds.Tables("TabellaUnitaMisura")
        cmbUmDimensione.DisplayMember = "UM"
        cmbUmDimensione.ValueMember = "IDUnitaMisura"
    End Sub

    Public Sub PopolacmbUM2()
        Dim ds As DataSet = MosSQL_tabelle.SQL_DSTabellaUnitaMisura(Nothing)
        cmbUmPeso.DataSource = ds.Tables("TabellaUnitaMisura")
        cmbUmPeso.DisplayMember = "UM"
        cmbUmPeso.ValueMember = "IDUnitaMisura"
    End Sub

    ''' <summary>
    ''' Shows the values of the format with two decimals, as Form_Formati sends them on.
    ''' </summary>
    Public Sub PopolaValoriFormato(ByVal dati As ClassFormati)
        _iDFormato = dati.IDFormato
        txtPeso.Text = FormatNumber(dati.Peso, 2)
        cmbUmPeso.Text = dati.UmPeso
        txtLunghezza.Text = FormatNumber(dati.Lunghezza, 2)
        txtProfondità.Text = FormatNumber(dati.Profondità, 2)
        txtAltezza.Text = FormatNumber(dati.Altezza, 2)
        txtDiametro.Text = FormatNumber(dati.Diametro, 2)
        cmbUmDimensione.Text = dati.UmDimensione
    End Sub

    ''' <summary>
    ''' Same rules as Form_Formati.InserisciFormato: a blank measure becomes 0 and at least one
    ''' measure must be set.
    ''' </summary>
    Private Sub btnAggiorna_Click(sender As Object, e As EventArgs) Handles btnAggiorna.Click
        Dim dati As New ClassFormati
        dati.IDFormato = _iDFormato
        If Len2(txtPeso.Text) = 0 Then dati.Peso = 0.0 Else dati.Peso = CDec(Trim(txtPeso.Text))
        dati.UmPeso = cmbUmPeso.Text
        If Len2(txtAltezza.Text) = 0 Then dati.Altezza = 0.0 Else dati.Altezza = txtAltezza.Text
        If Len2(txtLunghezza.Text) = 0 Then dati.Lunghezza = 0.0 Else dati.Lunghezza = txtLunghezza.Text
        If Len2(txtProfondità.Text) = 0 Then dati.Profondità = 0.0 Else dati.Profondità = txtProfondità.Text
        If Len2(txtDiametro.Text) = 0 Then dati.Diametro = 0.0 Else dati.Diametro = txtDiametro.Text
        dati.UmDimensione = cmbUmDimensione.Text

        If Not dati.VerificaInserimentoValori Then
            MessageBoxAutoClose.Show("Inserire almeno un valore per il formato!", "Attenzione")
            Exit Sub
        End If
        dati.Sql_Update_Formato()
        Me.Close()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub Update_Formati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub
End Class
