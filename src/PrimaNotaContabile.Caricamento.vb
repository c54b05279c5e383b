Imports System.Drawing.Printing
Imports GalsaNor.Mod_CreaFileConfig
Imports GalsaNor.ModPublic
Imports Microsoft.Reporting.WinForms
Imports System.Management
Imports System.Security.Cryptography
Imports GalsaNor.ModuloFunzioniVarie2


Partial Public Class PrimaNotaContabile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the shared start and end dates in VariabiliGlobali and this form's filter string to
    ''' Nothing when the form closes.
    ''' </summary>
    Private Sub Form_NotaSpese_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        VariabiliGlobali.DataInizio = Nothing
        VariabiliGlobali.DataFine = Nothing
        FiltraPrimaNota = Nothing
    End Sub

    ''' <summary>
    ''' Binds every payment method to cmbModPagamento, since Nothing is passed as the filter: the
    ''' description is shown and IDModPagamento is the value. Load blanks the combo's text
    ''' afterwards.
    ''' </summary>
    Sub PopolaModPagamenti()

        Dim mydataSet As DataSet

        mydataSet = SQL_DSTabModalitaPagamento(Nothing)

        With cmbModPagamento
            .DataSource = mydataSet.Tables("TabModalitaPagamento")
            .DisplayMember = "descrizione"
            .ValueMember = "IDModPagamento"
        End With

    End Sub


    ''' <summary>
    ''' Loads only the e-invoice codes whose TipoCodifica is 'MP'. The query must run before
    ''' DS_TabCodificaFattPA is read, so the empty DataSet created here is simply replaced by the
    ''' one the class filled.
    ''' </summary>
    Sub PopolaTipoPagamentoFattPA()

        Dim mydataSet As New DataSet
        Dim classe As New ClDatiDocumento
        classe.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")
        mydataSet = classe.DS_TabCodificaFattPA

        With cmbTipoPagamento
            .DataSource = mydataSet.Tables("TabCodificaFattPA")
            .DisplayMember = "Descrizione"
            .ValueMember = "IDCodifica"
        End With
    End Sub

    Sub PopolaBanche()

        Dim ID As Integer
        Dim mydataSet As DataSet
        ID = 0

        ' ID is always 0, so the text filter becomes "WHERE IDAnagrafica = '0'". Rows come sorted
        ' by NomeBanca, which sets the order of the combo's list.
        mydataSet = SQL_DSTabBanche("WHERE IDAnagrafica = '" & ID & "'  ", "Order by NomeBanca")

        With cmbNsBanca
            .DataSource = mydataSet.Tables("TabBanche")
            .DisplayMember = "NomeBanca"
            .ValueMember = "IDBanca"
        End With

    End Sub
    ''' <summary>
    ''' Must run after PopolaBanche, because setting SelectedValue on cmbNsBanca needs its
    ''' DataSource to be bound already.
    ''' </summary>
    Sub BancaPredefinitaAzienda()

        Dim ID As Integer
        ' A Boolean True assigned to a String becomes "True", so the filter reads Predefinito =
        ' 'True'.
        Dim ValPredef As String = True
        Dim mydataSet As DataSet
        ID = 0

        mydataSet = SQL_DSTabBanche("WHERE IDAnagrafica = '" & ID & "'  AND Predefinito = '" & ValPredef & "' ", "Order by NomeBanca")

        ' Each matching row overwrites the previous one, so with several default banks the last
        ' one by NomeBanca is kept. With none, neither control changes.
        For i = 0 To mydataSet.Tables(0).Rows.Count - 1
            ID = mydataSet.Tables(0).Rows(i)("IDBanca")
            cmbNsBanca.SelectedValue = ID
            txtIDBancaNs.Text = ID
        Next

    End Sub

    Private Sub PrimaNotaContabile_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = IconaProgramma()

        LeggiParametriAltezzaMenuRicerca()
        bitAvviaFiltro = False
        ' The year combo starts at the current year taken from DataNow.
        cmbAnno1.Text = DataNow.Year

        ' Marks the cash-and-bank option as the active one with a blue background and white text.
        ' The cash-only and bank-only options get a transparent background and black text.
        opzCassaBanca.BackColor = Color.FromArgb(44, 149, 207) '#2C95CF
        opzCassaBanca.ForeColor = Color.White
        opzCassa.BackColor = Color.Transparent
        opzCassa.ForeColor = Color.Black
        opzBanca.BackColor = Color.Transparent
        opzBanca.ForeColor = Color.Black

        ' Order matters: the bank list must be bound before BancaPredefinitaAzienda selects the
        ' default bank in it.
        PopolaBanche()
        PopolaModPagamenti()
        PopolaTipoPagamentoFattPA()

        BancaPredefinitaAzienda()

        ' Only the combos' text and the account number are blanked here, so txtIDBancaNs keeps the
        ' default bank ID set just before.
        cmbModPagamento.Text = Nothing
        cmbTipoPagamento.Text = Nothing
        cmbNsBanca.Text = Nothing
        txtCCNumNsAzienda.Text = Nothing

        ' The saved sort choice is read by control name and form name. If nothing is saved (zero
        ' length), the first entry is used; otherwise the saved text is put back into the combo.
        If Len2(_VisStatoCampoTesto("cmbOrdinaPer", Me.Name)) = 0 Then
            cmbOrdinaPer.SelectedIndex = 0
        Else
            cmbOrdinaPer.Text = _VisStatoCampoTesto("cmbOrdinaPer", Me.Name)
        End If


        dgPrimaNota.Columns("NomeBanca").Visible = True

        ' The first filtering runs while bitAvviaFiltro is still False, and the flag is turned on
        ' right after.
        FiltraRecord()

        bitAvviaFiltro = True

        ' One format string, built from the number of decimals for document totals and the
        ' configured currency, is applied alike to the income, expense and amount columns after
        ' the rows are loaded.
        dgPrimaNota.Columns("Col_Entrate").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
        dgPrimaNota.Columns("Col_Uscite").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
        dgPrimaNota.Columns("ImportoDoc_").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)

    End Sub


End Class
