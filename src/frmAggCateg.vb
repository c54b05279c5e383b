Public Class frmAggCateg
    ''' <summary>
    ''' Filled by the caller before the dialog is shown; each element is read with CStr as an
    ''' article ID, and its count appears in the label and the confirmation prompt.
    ''' </summary>
    Public CollElemSelezionati As New Collection
    Private Sub frmAggCateg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        Call PopolaCategorie()
        ' Clears the text shown after binding, so the user starts with an empty category box.
        cmbCat.Text = Nothing
        lblArtSelezionati.Text = "Articoli selezionati: " & CollElemSelezionati.Count
    End Sub
    Public Sub PopolaCategorie()
        Dim ds As DataSet = MosSQL_tabelle.SQL_DSTabCATEGORIE(Nothing)
        ' The binding makes SelectedValue return the IDcategorie of the chosen row, which the
        ' confirm handler writes to each article.
        cmbCat.DataSource = ds.Tables("CATEGORIE")
        cmbCat.DisplayMember = "categoria"
        cmbCat.ValueMember = "IDcategorie"
    End Sub
    Private Sub btnConfermaCategoria_Click(sender As Object, e As EventArgs) Handles btnConfermaCategoria.Click
        Dim IDnuovaCategoria As Integer
        Try
            ' With no row selected, SelectedValue is Nothing, which converts to 0 and triggers the
            ' warning.
            IDnuovaCategoria = cmbCat.SelectedValue
            If IDnuovaCategoria = 0 Then
                MessageBox.Show("Selezionare una categoria!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If MessageBox.Show("Procedere con l'aggiornamento delle " & CollElemSelezionati.Count & " voci selezionate?", "Aggiornamento Categorie", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                Attendere.Show()
                For Each elem In CollElemSelezionati
                    ' One UPDATE runs per selected article, and apostrophes are doubled so an ID
                    ' such as O'1 becomes 'O''1' inside the SQL literal.
                    cl._sql_comando("UPDATE ARTICOLI SET IDcategorie = '" & IDnuovaCategoria & "' WHERE IDArticolo ='" & Replace(CStr(elem), "'", "''") & "'", "")
                Next
                Me.Cursor = Cursors.Default
                Attendere.Close()
                ' Owner must be an OrdiniWeb form; otherwise the cast throws and the Catch block
                ' runs.
                CType(Owner, OrdiniWeb).FiltraArticoli()
                MessageBox.Show("Operazione terminata", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Restores the cursor and wait window, then reports the error to the user.
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show("Errore durante l'aggiornamento delle categorie: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmbCat_GotFocus(sender As Object, e As EventArgs) Handles cmbCat.GotFocus
        YellowColor(cmbCat)
    End Sub
    Private Sub cmbCat_LostFocus(sender As Object, e As EventArgs) Handles cmbCat.LostFocus
        WhiteColor(cmbCat)
    End Sub
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
End Class
