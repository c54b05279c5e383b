Partial Public Class Carico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs every time the window becomes active, not just on first display, so the cursor goes
    ''' back to the quantity field after the user returns from another window.
    ''' </summary>
    Private Sub Carico_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.txtQtà.Focus()
    End Sub

    ''' <summary>
    ''' The icon is set and the update-price option is restored from the state stored under the
    ''' checkbox name and this form's name; the focus call here may not take hold before the form is
    ''' visible, which is why the Activated handler repeats it.
    ''' </summary>
    Private Sub Carico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        Me.ActiveControl = Me.txtQtà
        Me.opzAggiornaPrezzo.Checked = _VisStatoCheckBox("opzAggiornaPrezzo", Me.Name)
    End Sub

    ''' <summary>
    ''' The warehouse list must be filled before VIsualizzaArticolo sets cmbMagazzino.SelectedValue,
    ''' because a selected value only takes hold if the list already holds that value.
    ''' </summary>
    Sub PopolaComboBox()
        PopolaCmbIva()
        PopolaTipoConto()
        PopolaCmbMagazzino()
    End Sub

    ''' <summary>
    ''' Returns the window to an empty entry with no article shown (article ID 0) and a default
    ''' quantity of 1. The lot/serial, date and size/colour controls stay disabled here and are left
    ''' for other code to enable.
    ''' </summary>
    Public Sub PulisciCampi()
        intIDArticolo = 0                   'ID dell'articolo visualizzato 
        Me.txtIDArticolo.Text = intIDArticolo

        Me.txtLottoSeriale.Enabled = False                                          'textbox numero seriale/lotto disabilitata
        Me.btnApriElencoSerialiLotti.Enabled = False                                'button apertura elenchi seriali/lotti disabilitato
        Me.txtDataScadenza.Enabled = False
        Me.dteDataScad.Enabled = False
        Me.txtDataProdLotto.Enabled = False
        Me.dteDataProd.Enabled = False
        Me.cmbTaglie.Enabled = False
        Me.cmbColori.Enabled = False
        Me.btnColori.Enabled = False
        ' The data sources are released first because Items.Clear throws while a ComboBox is bound
        ' to a DataSource.
        Me.cmbTaglie.DataSource = Nothing
        Me.cmbColori.DataSource = Nothing
        Me.cmbTaglie.Items.Clear()
        Me.cmbColori.Text = Nothing
        Me.txtCodArticolo.Text = Nothing
        Me.txtBarcode.Text = Nothing
        Me.txtQtà.Text = "1"
        ' Prices are written as zero with the number of decimals that SQL_intNumDecPrz returns, so
        ' 2 gives 0.00 in the current culture's format; the four-decimal price field always uses
        ' 4.
        Me.txtPrezzoU.Text = FormatNumber(0, SQL_intNumDecPrz())
        Me.txtPrezzoUIvato.Text = FormatNumber(0, SQL_intNumDecPrz())
        Me.txtPrz4Dec.Text = FormatNumber(0, 4)
        Me.txtDataPrimoCarico.Text = Nothing
        Me.txtDataUltimoCarico.Text = Nothing
        Me.txtTotQtàCaricata.Text = Nothing
        Me.txtCostoMedio.Text = Nothing
        Me.txtCostoUltimo.Text = Nothing
        Me.txtDataUltimoScarico.Text = Nothing
        Me.txtTotQtàScaricata.Text = Nothing
        Me.txtQtàDisponibile.Text = Nothing
        Me.txtIDNominativo.Text = Nothing
        Me.txtFornitore.Text = Nothing
        Me.txtDescrArticolo.Text = Nothing
        Me.txtLottoSeriale.Text = Nothing
        Me.txtDataScadenza.Text = ""
        Me.txtDataProdLotto.Text = ""
    End Sub

''' <summary>
''' Shows one article for loading, in order: its ID, the backup flag, the warehouse, the supplier,
''' and finally the article data itself.
''' </summary>
Public Sub VIsualizzaArticolo(ByVal intIDArt As Integer, ByVal intIDCl As Integer, ByVal intIDForn As Integer)

        Me.txtIDArticolo.Text = intIDArt
        ' The colBACK bit of the article is read only when the backup service reports itself
        ' active; otherwise _colBack keeps its previous value.
        _Serv_Backup_Active = clUSB.USB_Serv_Backup_Active
        If _Serv_Backup_Active = True Then
            _colBack = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = " & intIDArt)
        End If

        ' A user bound to a warehouse cannot change it: both the combo and its button are locked,
        ' and the warehouse is taken from that user's UTENTI row.
        If MagazzinoAssociatoUtente() Then
            Me.cmbMagazzino.Enabled = False
            btnMagazzino.Enabled = False
            Dim intIDMagaz As Integer = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = " & intIDUtenteConnesso, Nothing)
            Me.cmbMagazzino.SelectedValue = intIDMagaz
        Else
            Dim intMagPred As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
            ' The Integer is converted to Boolean, so any nonzero default is used: 3 selects
            ' warehouse 3, while 0, meaning no default is set, falls through to warehouse 1.
            If intMagPred Then
                Me.cmbMagazzino.SelectedValue = intMagPred
            Else
                Me.cmbMagazzino.SelectedValue = 1   'magazzino centrale by default
            End If
        End If
        Me.txtIDNominativo.Text = intIDForn
        ' SafeText handles the scalar result before Trim removes surrounding blanks from the
        ' supplier name.
        Me.txtFornitore.Text = SafeText(cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDForn)).Trim

        ' The filter clause starts with AND so it can be appended to a longer condition, and for
        ' article 42 it becomes "AND IDArticolo = 42 ". The dataset is then passed straight to
        ' SelezionaArticolo.
        Dim Ric As String = "AND IDArticolo = " & intIDArt & " "
        Me.SelezionaArticolo(SQL_DSArticoli(Ric, intIDArt))

    End Sub

    ''' <summary>
    ''' Together with the LostFocus handler, this makes the article-code box yellow only while it
    ''' has focus.
    ''' </summary>
    Private Sub txtCodArticolo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub

End Class
