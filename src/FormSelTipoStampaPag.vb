Public Class FormSelTipoStampaPag
    ''' <summary>
    ''' Holds "StampaSelezione" or "StampaFiltro", the same strings as the radio buttons' Tag
    ''' values, and is what gets handed back to the owner form; it stays Nothing when neither option
    ''' is checked.
    ''' </summary>
    Dim TipoRecord As String
    ''' <summary>
    ''' Must be set by the caller to "Form_RiepilogoSaldo" or "Form_ElencoAnagrafica" before the
    ''' preview button is pressed; any other value closes the dialog without calling back.
    ''' </summary>
    Public FormChiamante As String
    ''' <summary>
    ''' Passed through untouched, and only to Form_RiepilogoSaldo.
    ''' </summary>
    Public TipoDiStampa As String
    Private Sub FormSelTipoStampaPag_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub FormSelTipoStampaPag_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = VariabiliGlobali.IconaProgramma
    End Sub

    Private Sub Annulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Annulla.Click
        TipoRecord = Nothing
        Me.Close()
    End Sub

    Private Sub btnAnteprima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnteprima.Click

        If opzStampaSelezione.Checked Then
            TipoRecord = "StampaSelezione"
        ElseIf opzStampaPerFiltro.Checked Then
            TipoRecord = "StampaFiltro"
        End If

        If FormChiamante = "Form_RiepilogoSaldo" Then
            ' Owner must be set and be of the type named in FormChiamante, otherwise CType fails
            ' here.
            CType(Owner, Form_RiepilogoSaldo).SelTIpoStampa(TipoRecord, TipoDiStampa)
        ElseIf FormChiamante = "Form_ElencoAnagrafica" Then
            CType(Owner, Form_ElencoAnagrafica).SelTIpoStampa(TipoRecord)
        End If

        Me.Close()

    End Sub

End Class
