Imports Microsoft.Reporting.WinForms

Public Class StampaPromemoriaConti

    Private Sub StampaPromemoriaConti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = CType(VariabiliGlobali.IconaProgramma(), Icon)
        rptPromemoria.RefreshReport()
    End Sub

    ''' <summary>
    ''' Feeds the report's DataNoteMemo source through the binding source, so ds must contain a
    ''' table named TabPromemoriaConti for rows to appear.
    ''' </summary>
    Public Sub AnteprimaPromemoriaConti(ds As DataSet)

        Me.TabPromemoriaContiBindingSource.DataSource = ds
        Me.TabPromemoriaContiBindingSource.DataMember = "TabPromemoriaConti"
        ' Re-renders the report so it reflects the newly bound rows.
        rptPromemoria.RefreshReport()

    End Sub
End Class
