''' <summary>
''' Confirmation asked by SQL_ConsentiEliminArticolo for each article of a multiple deletion: the
''' caller writes the article in Label2 and the warning in Label1, and reads DialogResult (OK
''' proceeds, Cancel keeps the article, Ignore proceeds and stops asking).
''' </summary>
Public Class FormConsentiEliminazione

    Private Sub FormConsentiEliminazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
    End Sub

End Class
