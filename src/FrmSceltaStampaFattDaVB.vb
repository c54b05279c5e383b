Imports Microsoft.Reporting.WinForms

Public Class FrmSceltaStampaFattDaVB
    Private FormAttivo As New Form

    ''' <summary>
    ''' Any way of closing the dialog runs the FormClosing handler below, so the owner always starts
    ''' a new document.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub FrmSceltaStampaFattDaVB_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The cast needs Owner to be a VBTouch_Screen; the dialog must be shown with that form as
        ' its owner.
        Dim frm As VBTouch_Screen = Me.Owner
        frm.NuovoDocumento()
    End Sub

    Private Sub FrmSceltaStampaFattDaVB_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
    End Sub

    ''' <summary>
    ''' Call this before showing the dialog: the A4 button reads the invoice id back from the hidden
    ''' txtIDDoc.
    ''' </summary>
    Public Sub Inizializza(ByVal frm As Form, ByVal strNumeroDoc As String, ByVal intIDDoc As Integer)
        FormAttivo = frm
        txtIDDoc.Text = intIDDoc
        lblInfoDoc.Text = "La Fattura è stata registrata con il numero: " & strNumeroDoc
    End Sub

    Private Sub btnChiusuraFiscaleGiornaliera_Click(sender As Object, e As EventArgs) Handles btnChiusuraFiscaleGiornaliera.Click
        Dim frm As VBTouch_Screen = Me.Owner
        ' The owner form drives the fiscal register with the "Fattura" command.
        Call frm.EseguiComandiECR("Fattura", Nothing, 0)
        Me.Close()
    End Sub

    Private Sub btnStampaFatt_Click(sender As Object, e As EventArgs) Handles btnStampaFatt.Click
        ' Convert.ToInt32 throws on empty text, so this fails unless Inizializza has set the id.
        Dim intIDDocFattura As Integer = Convert.ToInt32(txtIDDoc.Text)
        Dim bitStampaPrzIvati As Boolean = opzInsPrzIvato.Checked
        ' Always "FACC", so StampaDocFattura takes the branch that refreshes rptFattAccRitAcc.
        Dim strTipoFattura As String = "FACC"

        Call StampaDocFattura(intIDDocFattura, strTipoFattura, bitStampaPrzIvati)
    End Sub

    ''' <summary>
    ''' Fires once RefreshReport in StampaDocFattura has rendered the report; any error from the
    ''' print dialog is shown to the user.
    ''' </summary>
    Private Sub rptFattAcc_RenderingComplete(sender As Object, e As RenderingCompleteEventArgs) Handles rptFattAccRitAcc.RenderingComplete
        Try
            Me.rptFattAccRitAcc.PrintDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub StampaDocFattura(ByVal intIDDocFattura As Integer,
                                ByVal strTipoFattura As String,
                                ByVal bitStampaPrzIvati As Boolean)
        Dim Parametri_rptFatt As New Object
        Parametri_rptFatt = New Object

        Parametri_rptFatt = Parametri_StampaFattura(intIDDocFattura, strTipoFattura, bitStampaPrzIvati, 0, Nothing, True)

        ' The rows must be bound before RefreshReport, since the report reads them through its
        ' "DSDettaglioDoc" data source.
        TabDocumenti_DettaglioBindingSource.DataSource = DSDettaglioDoc(intIDDocFattura)
        TabDocumenti_DettaglioBindingSource.DataMember = "TabDocumenti_Dettaglio"

        ' Only "FACC" renders; "FIMM" and any other type do nothing.
        If strTipoFattura = "FIMM" Then

        Else
            If strTipoFattura = "FACC" Then
                rptFattAccRitAcc.LocalReport.SetParameters(Parametri_rptFatt)
                rptFattAccRitAcc.RefreshReport()
            End If
        End If
    End Sub


End Class
