Imports GalsaNor.FunzioniComuniClass
Imports GalsaNor.VariabiliGlobali

Partial Public Class Form_RiepilogoSaldo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setup order matters: both lists are bound before their text is cleared, the default sort,
    ''' period and status options are set, and only then does the first filtra() run. bitAvviaFiltro
    ''' is False throughout this setup and becomes True only after that first filtra() call.
    ''' </summary>
    Private Sub Form_RiepilogoSaldo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        bitAvviaFiltro = False
        PopolaCategoriaNominativo()
        PopolaModalitàPagamento()
        ' Index 0 requires cmbOrdinaPer to already hold items; on an empty list this assignment
        ' throws ArgumentOutOfRangeException.
        cmbOrdinaPer.SelectedIndex = 0
        opzAdOggi.Checked = True
        opzDaSaldare.Checked = True

        ' When OwnerName equals "Form_Documenti", the name search text and txtIDAnagr keep their
        ' current values, so the first filtra() uses them; from any other owner both start empty.
        If OwnerName <> "Form_Documenti" Then
            txtCercaXNominativo.Text = Nothing
            txtIDAnagr.Text = Nothing
        End If
        ' Assigning a DataSource selects the first row, so both combos are blanked here, after
        ' PopolaCategoriaNominativo and PopolaModalitàPagamento, so the first filtra() starts with
        ' no category or payment method shown; clearing them before binding would be undone by the
        ' binding.
        cmbCategNominativo.Text = Nothing
        cmbModPagamento.Text = Nothing

        ' This first pass uses the defaults set above: sort index 0, opzAdOggi and opzDaSaldare
        ' checked, and the combos blanked.
        filtra()

        bitAvviaFiltro = True

    End Sub

    ''' <summary>
    ''' Binds the category combo to the table returned by SQL_DSCategoriaCliente(Nothing); the
    ''' DataSet must contain a table named TabCategoriaCliente, or the lookup returns Nothing and
    ''' the combo is left without a source.
    ''' </summary>
    Public Sub PopolaCategoriaNominativo()

        Dim ds As DataSet = SQL_DSCategoriaCliente(Nothing)
        cmbCategNominativo.DataSource = ds.Tables("TabCategoriaCliente")
        ' DisplayMember and ValueMember must match column names of that table exactly; a mismatch
        ' gives wrong display text or values.
        cmbCategNominativo.DisplayMember = "CategoriaCliente"
        cmbCategNominativo.ValueMember = "IDcategoriaCliente"

    End Sub

    ''' <summary>
    ''' Loads every row of TabModalitaPagamento with no filter or ordering, so the combo lists
    ''' payment methods in whatever order the query returns them.
    ''' </summary>
    Public Sub PopolaModalitàPagamento()
        Dim sSQL As String
        sSQL = "SELECT * FROM TabModalitaPagamento"
        ' The table is then read back from the DataSet by the same name passed here as the second
        ' argument, so the two strings must stay identical.
        Dim ds As DataSet = cl._DataSet(sSQL, "TabModalitaPagamento")
        cmbModPagamento.DataSource = ds.Tables("TabModalitaPagamento")
        cmbModPagamento.DisplayMember = "descrizione"
        ' SelectedValue then yields IDModPagamento for the chosen row, and Nothing while the combo
        ' is blank, as it is after Load clears it.
        cmbModPagamento.ValueMember = "IDModPagamento"
    End Sub

End Class
