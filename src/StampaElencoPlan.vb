Public Class StampaElencoPlan

    Private Sub StampaElencoPlan_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.rptElenco.RefreshReport()

    End Sub
    ''' <summary>
    ''' Rebinds the DTPlanning report source from the designer's own data set to the caller's data
    ''' set, so ds must hold a table named TabPlanning before the report is redrawn.
    ''' </summary>
    Sub StampaElenco(ds As DataSet)
        Me.TblPlanningBindingSource.DataSource = ds
        Me.TblPlanningBindingSource.DataMember = "TabPlanning"
        Me.rptElenco.RefreshReport()

    End Sub


End Class
