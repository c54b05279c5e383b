Partial Public Class Scarica
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Quantity box: both the Load and Activated handlers move the caret here, so the user can type
    ''' the amount as soon as the dialog appears.
    ''' </summary>
    Friend WithEvents txtQtà As System.Windows.Forms.TextBox
    Friend WithEvents dteDataProd As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnApriElencoSerialiLotti As System.Windows.Forms.Button
    Friend WithEvents txtDataProdLotto As System.Windows.Forms.MaskedTextBox
    Friend WithEvents panVarianti As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents btnColori As System.Windows.Forms.Button
    Friend WithEvents cmbColori As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmbTaglie As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnTipoConto As System.Windows.Forms.Button
    Friend WithEvents btnApriDlgAnagrafica As System.Windows.Forms.Button
    Friend WithEvents txtNominativo As System.Windows.Forms.TextBox
    Friend WithEvents btnFornitore As System.Windows.Forms.Button
    ''' <summary>
    ''' Warehouse list, filled by PopolaCmbMagazzino through PopolaComboBox.
    ''' </summary>
    Friend WithEvents cmbMagazzino As System.Windows.Forms.ComboBox
    Friend WithEvents btnMagazzino As System.Windows.Forms.Button
    ''' <summary>
    ''' Account type list, filled by PopolaTipoConto through PopolaComboBox.
    ''' </summary>
    Friend WithEvents cmbTipoConto As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents panSelezionaArticolo As System.Windows.Forms.Panel
    Friend WithEvents btnApriDlgArticolo As System.Windows.Forms.Button
    Friend WithEvents txtDescrArticolo As System.Windows.Forms.TextBox
    Friend WithEvents btnRicercaArt As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCodArticolo As System.Windows.Forms.TextBox
    Friend WithEvents txtIDArticolo As System.Windows.Forms.TextBox
    Friend WithEvents txtCodBarre As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Unit price including VAT, which sits beside the net price in txtPrezzoU and the VAT code
    ''' chosen in cmbCodiceIVA.
    ''' </summary>
    Friend WithEvents txtPrezzoUIvato As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnDescIVA As System.Windows.Forms.Button
    Friend WithEvents txtPrezzoU As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' VAT code list, filled by PopolaCmbIva through PopolaComboBox.
    ''' </summary>
    Friend WithEvents cmbCodiceIVA As System.Windows.Forms.ComboBox
    Friend WithEvents dteDataOperazione As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents panScadenze As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs every time the form becomes the active window, including when the user returns to it
    ''' from another window. Because of that, focus goes back to the quantity box on each return,
    ''' not only on first display.
    ''' </summary>
    Private Sub Scarica_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtQtà.Focus()
    End Sub

    ''' <summary>
    ''' Sets the program icon first, then requests focus on the quantity box, then calls
    ''' VerificaCampiConversioneScaricoMagazzino. During Load the form is not shown yet, so a focus
    ''' request here may not take effect; the Activated handler repeats it once the form is visible.
    ''' </summary>
    Private Sub Scarica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
        Me.ActiveControl = Me.txtQtà
        VerificaCampiConversioneScaricoMagazzino()
    End Sub
    ''' <summary>
    ''' One call fills the VAT code, account type and warehouse lists, always in that order.
    ''' </summary>
    Sub PopolaComboBox()

        PopolaCmbIva()
        PopolaTipoConto()
        PopolaCmbMagazzino()

    End Sub

End Class
