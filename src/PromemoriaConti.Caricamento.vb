Partial Public Class PromemoriaConti
    Inherits System.Windows.Forms.Form

#Region "Load"
    Private Sub PromemoriaConti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma

        ' Se non esiste, creo la colonna 'MostraOltrelaScadenza'
        If verificaEsistColonnaInDB("TabPromemoriaConti", "MostraOltrelaScadenza") = 0 Then
            ' The column is nullable, so rows that already exist get NULL in it until the UPDATE
            ' below gives every row an explicit False value.
            CreaColonnaInDB("TabPromemoriaConti", "MostraOltrelaScadenza", "bit NULL")
            'Setto tutti i valori su false
            cl._sql_comando("UPDATE TabPromemoriaConti SET [MostraOltrelaScadenza] = 'False'", "")

        End If

        ' The flag stays False while Load fills the controls and the grid, and it is set back to
        ' True only at the end, so code that reads it can tell these load-time changes apart from
        ' the user's.
        bitAvviaFiltro = False

        ' If neither option is checked, intIDTipoContatto keeps whatever value it already had.
        If opzClienti.Checked = True Then
            intIDTipoContatto = 1
        ElseIf opzFornitori.Checked = True Then
            intIDTipoContatto = 2
        End If


        ' Zero means no account was chosen before the form opened, so the search boxes and the
        ' three totals are reset and the grid is unbound instead of filled.
        If intIDAnagrafica = 0 Or intIDAnagrafica = Nothing Then
            txtCercaXNominativo.Text = Nothing
            txtIDAnagrafica.Text = Nothing
            'resetto i totali
            lblTotDaSaldare.Text = String.Format("{0:N}", "0,00")
            lblTotSaldoResiduo.Text = String.Format("{0:N}", "0,00")
            lblTotSaldato.Text = String.Format("{0:N}", "0,00")
            dgConti.DataSource = Nothing
        Else
            ' With a chosen account, its id goes into the hidden id box and its name is looked up
            ' in ANAGRAFICA. Spaces are trimmed so the search box holds only the name.
            txtIDAnagrafica.Text = intIDAnagrafica
            txtCercaXNominativo.Text = Trim(cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDAnagrafica & "'").ToString)

        End If

        ' The year box gets DataNow's year before the grid is refreshed, so that value is already
        ' in place for the first refresh.
        cmbAnno1.Text = DataNow.Year


        ' The refresh runs in both branches, including the one that has just set DataSource to
        ' Nothing.
        AggiornaDatagrid()

        ' From here on, changes to the controls are no longer treated as part of loading.
        bitAvviaFiltro = True

    End Sub

#End Region

End Class
