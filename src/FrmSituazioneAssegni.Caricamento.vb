Imports System.Data.OleDb

Imports ClosedXML.Excel
Imports System.Text.Encoding
Partial Public Class FrmSituazioneAssegni
    Inherits System.Windows.Forms.Form

    Private Sub FrmSituazioneAssegni_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub
    Private Sub FrmSituazioneAssegni_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        ' Focus is set here because a control can take focus only once the form is visible, which
        ' Shown guarantees and Load does not.
        txtCercaXNominativo.Focus()
        ' The window is maximized only when the stored chkMaxGestPagamenti setting reads True;
        ' otherwise the window state is left as it is.
        If Mod_CreaFileConfig._VisStatoCheckBox("chkMaxGestPagamenti", "") = True Then
            Me.WindowState = FormWindowState.Maximized

        End If

    End Sub
    Private Sub FrmSituazioneAssegni_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Icon = VariabiliGlobali.IconaProgramma()

        ' bitAvviaFiltro stays False while the defaults below are assigned and becomes True only
        ' after the first Filtra and the grid setup, so any code that checks it can tell setup
        ' apart from user changes.
        bitAvviaFiltro = False

        Me.cmbOrdinaPer.SelectedIndex = 0

        ' Assigning Checked from code raises CheckedChanged but not Click, so the highlight
        ' colouring in opzAdOggi_Click does not run here, and the first Filtra call below is made
        ' explicitly.
        Me.opzAdOggi.Checked = True
        Me.opzDaIncassare.Checked = True
        Me.txtCercaXNominativo.Text = Nothing
        Me.cmbTipoPagamento.Text = "Mostra Tutto"
        Filtra()


        ' Only displayed rows are sized to their content, and with wrapping on, long text grows
        ' the row height instead of being cut off.
        dgPagamenti.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
        dgPagamenti.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        bitAvviaFiltro = True
        Me.ActiveControl = Me.txtCercaXNominativo
        ' The three amount columns share one display format built from SQL_intNumDecTotDoc and
        ' _TipoValuta. Setting it after Filtra still works because the format is applied when
        ' cells are painted.
        dgPagamenti.Columns("ncol_ImportoDocumento").DefaultCellStyle.Format = RicavaFormattazioneNumeri(
          SQL_intNumDecTotDoc, _TipoValuta)
        dgPagamenti.Columns("ncol_ImportoSaldato").DefaultCellStyle.Format = RicavaFormattazioneNumeri(
           SQL_intNumDecTotDoc, _TipoValuta)
        dgPagamenti.Columns("ncol_ImportoRata").DefaultCellStyle.Format = RicavaFormattazioneNumeri(
           SQL_intNumDecTotDoc, _TipoValuta)

    End Sub

    Private Sub opzAdOggi_Click(sender As System.Object, e As System.EventArgs) Handles opzAdOggi.Click

        ' The five date-mode options follow one scheme: the active one gets the highlight blue
        ' with white text, and the rest become transparent with black text. Up to today needs no
        ' range, so the range label is hidden before filtering again.
        Me.opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        Me.opzAdOggi.ForeColor = Color.White
        Me.opzDateVersamentoAssegni.BackColor = Color.Transparent
        Me.opzDateVersamentoAssegni.ForeColor = Color.Black
        Me.opzDateSaldo.BackColor = Color.Transparent
        Me.opzDateSaldo.ForeColor = Color.Black
        Me.opzDateScadenza.BackColor = Color.Transparent
        Me.opzDateScadenza.ForeColor = Color.Black
        Me.opzDate.BackColor = Color.Transparent
        Me.opzDate.ForeColor = Color.Black
        Me.lblDate.Visible = False
        Call Filtra()

    End Sub

    Private Sub opzDate_Click(sender As System.Object, e As System.EventArgs) Handles opzDate.Click

        Me.opzAdOggi.BackColor = Color.Transparent
        Me.opzAdOggi.ForeColor = Color.Black
        Me.opzDateVersamentoAssegni.BackColor = Color.Transparent
        Me.opzDateVersamentoAssegni.ForeColor = Color.Black
        Me.opzDateSaldo.BackColor = Color.Transparent
        Me.opzDateSaldo.ForeColor = Color.Black
        Me.opzDateScadenza.BackColor = Color.Transparent
        Me.opzDateScadenza.ForeColor = Color.Black
        ' The same scheme is used here with the range option highlighted.
        Me.opzDate.BackColor = Color.FromArgb(44, 149, 207)
        Me.opzDate.ForeColor = Color.White
        ' ShowDialog blocks until the range dialog closes, so DataInizio and DataFine are read
        ' only after the user has finished with it.
        FiltraIntervalloDate.ShowDialog()
        Me.lblDate.Visible = True
        ' The label is filled before the check below, so it shows whatever DataInizio and DataFine
        ' hold at this point, even when no filtering follows.
        Me.lblDate.Text = "dal " & DataInizio & " al " & DataFine
        ' Filtra runs unless both bounds equal Nothing, so a single bound that is set is enough to
        ' trigger filtering.
        If DataInizio = Nothing And DataFine = Nothing Then
        Else
            Call Filtra()
        End If

    End Sub

End Class
