''' <summary>
''' Form that shows a contacts report: FIltraNuovoReport queries the contacts with a caller's
''' filter, binds the rows to the report's binding source and refreshes the viewer, and closing the
''' form disposes it.
''' </summary>
Public Class StampaContatti

    Private Sub StampaContatti_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()

    End Sub
    Public Sub FIltraNuovoReport(strCondizFiltro As String)
        Dim strSQL As String
        Dim MyDataset As New DataSet

        ' The left joins keep contacts that have no agent or payment method. The filter is
        ' appended after the WHERE condition, so it must be empty or start with a connective such
        ' as AND.
        strSQL = "SELECT ANAGRAFICA.*, TabModalitaPagamento.descrizione AS TipoPagamento, " _
               & "ANAGRAFICA_1.DescrizioneNominativo AS AgenteAssociato " _
               & "FROM ANAGRAFICA LEFT OUTER JOIN ANAGRAFICA AS ANAGRAFICA_1 ON ANAGRAFICA.IDAgenteAssociato = ANAGRAFICA_1.IDAnagrafica " _
               & "LEFT OUTER JOIN TabModalitaPagamento ON ANAGRAFICA.IDModPagamento = TabModalitaPagamento.IDModPagamento " _
               & "WHERE (ANAGRAFICA.IDAnagrafica > 0) " & strCondizFiltro _
               & " ORDER BY ANAGRAFICA.DescrizioneNominativo"

        MyDataset = cl._DataSet(strSQL, "ANAGRAFICA")
        TblAnagraficaBindingSource.DataSource = MyDataset
        ' This must match the table name passed to cl._DataSet.
        TblAnagraficaBindingSource.DataMember = "ANAGRAFICA"

        Me.rptSKContatti.RefreshReport()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub StampaSkContatti_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
End Class
