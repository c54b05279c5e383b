''' <summary>
''' Document charges of SpeseDocumento of one Tipologia ("Ricavo" for sales documents, "Costo" for
''' purchase ones), as Visualizza sets it. Charges can be added, changed and deleted; Seleziona or
''' a double click hands the chosen IDSpesaDoc back through intElementoSel and closes, any other
''' close leaves intElementoSel at 0.
''' </summary>
Public Class DlgSpese

    Private strTipologia As String
    Private intIDTipoDocAttivo As Integer
    Private intIDSpesaDoc As Integer
    Private VoceSelezionata As Boolean

    Public Sub Visualizza(ByVal intIDTipoDoc As Integer, ByVal strTipologiaConto As String)
        intIDTipoDocAttivo = intIDTipoDoc
        strTipologia = strTipologiaConto
        dgGrid.AutoGenerateColumns = False
        cmbCodiceIva.DataSource = cl._DataSet("SELECT * FROM TabellaCodiciIva ORDER BY Descrizione", "TabellaCodiciIva").Tables(0)
        cmbCodiceIva.DisplayMember = "Descrizione"
        cmbCodiceIva.ValueMember = "IDCodiceIva"
        VisTutto()
        Nuovo()
    End Sub

    Private Sub DlgSpese_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
    End Sub

    Private Sub DlgSpese_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If VoceSelezionata = False Then intElementoSel = 0
    End Sub

    Sub VisTutto()
        dgGrid.DataSource = DS_SpeseDoc(Nothing, strTipologia, "Descrizione").Tables("SpeseDocumento")
    End Sub

    Sub Nuovo()
        intIDSpesaDoc = 0
        txtDescrizione.Text = Nothing
        txtPrezzo.Text = FormatNumber(0, 2)
        txtDescrizione.Focus()
    End Sub

    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        Dim r As DataRowView = CType(dgGrid.Rows(e.RowIndex).DataBoundItem, DataRowView)
        intIDSpesaDoc = r("IDSpesaDoc")
        txtDescrizione.Text = r("Descrizione").ToString
        txtPrezzo.Text = FormatNumber(If(IsDBNull(r("Prezzo")), 0, r("Prezzo")), 2)
        If Not IsDBNull(r("IDCodiceIva")) Then cmbCodiceIva.SelectedValue = r("IDCodiceIva")
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        If Len2(Trim(txtDescrizione.Text)) = 0 Or cmbCodiceIva.SelectedValue Is Nothing Then
            MessageBox.Show("Indicare descrizione e codice IVA", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim valPrezzo As Decimal
        Decimal.TryParse(txtPrezzo.Text, valPrezzo)
        Dim valAliquota As Decimal = cl._sqlScalar_dec("SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = '" & CInt(cmbCodiceIva.SelectedValue) & "'")
        Dim prm As New Dictionary(Of String, Object) From {
            {"@Descrizione", Trim(txtDescrizione.Text)}, {"@AliquotaIVA", valAliquota}, {"@IDCodiceIva", cmbCodiceIva.SelectedValue},
            {"@Prezzo", valPrezzo}, {"@Tipologia", strTipologia}, {"@IDSpesaDoc", intIDSpesaDoc}}
        If intIDSpesaDoc = 0 Then
            cl._ExecuteNonQueryParam("INSERT INTO SpeseDocumento (Descrizione, AliquotaIVA, IDCodiceIva, Prezzo, IDTipoconto, Tipologia) VALUES (@Descrizione, @AliquotaIVA, @IDCodiceIva, @Prezzo, 0, @Tipologia)", prm)
        Else
            cl._ExecuteNonQueryParam("UPDATE SpeseDocumento SET Descrizione = @Descrizione, AliquotaIVA = @AliquotaIVA, IDCodiceIva = @IDCodiceIva, Prezzo = @Prezzo WHERE IDSpesaDoc = @IDSpesaDoc", prm)
        End If
        VisTutto()
        Nuovo()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        If intIDSpesaDoc = 0 Then Exit Sub
        If MessageBox.Show("Eliminare la spesa selezionata?", "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            cl._ExecuteNonQueryParam("DELETE FROM SpeseDocumento WHERE IDSpesaDoc = @IDSpesaDoc", New Dictionary(Of String, Object) From {{"@IDSpesaDoc", intIDSpesaDoc}})
            VisTutto()
            Nuovo()
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click, dgGrid.DoubleClick
        If dgGrid.CurrentRow Is Nothing Then Exit Sub
        intElementoSel = dgGrid.Item(0, dgGrid.CurrentRow.Index).Value
        VoceSelezionata = True
        Close()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Close()
    End Sub

End Class
