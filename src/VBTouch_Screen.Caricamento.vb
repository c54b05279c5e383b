Imports System.Math
Imports System.Management
Imports Saraff.Twain
Imports System.Drawing.Printing

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Funzione che va ad aprire la scheda che hai lasciato Aperta per lavorare
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UltimaSchedaAttiva()
        ' The saved value is compared with button names, and any value that matches none of them,
        ' including an empty one, falls through to tab 0.
        strUltimaSchedaAttiva = _VisStatoCampoTesto("UltimaSchedaAttiva", "VBTouch_Screen")
        If strUltimaSchedaAttiva = "btnDatiCliente" Then
            ' Tab mapping: customer data is tab 1, payments tab 2, notes tab 3, and the buttons
            ' tab is 0.
            TabConfigurazione.SelectedIndex = 1
        ElseIf strUltimaSchedaAttiva = "btnPagamentiDoc" Then
            TabConfigurazione.SelectedIndex = 2
        ElseIf strUltimaSchedaAttiva = "btnSchedaNote" Then
            TabConfigurazione.SelectedIndex = 3
        ElseIf strUltimaSchedaAttiva = "TornaSchedaPulsanti" Then
            TabConfigurazione.SelectedIndex = 0
        Else
            TabConfigurazione.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Every time the form is activated again, focus goes back to the barcode box so scanner input
    ''' lands there. KeyPreview lets the form see keystrokes before the focused control does.
    ''' </summary>
    Private Sub VBTouch_ScreenActivated(sender As Object, e As EventArgs) Handles Me.Activated
        txtBarcode.Focus()
        Me.KeyPreview = True
    End Sub

    Public Sub selezionaDisplay()

    End Sub

    Private Sub VBTouch_Screen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = CType(IconaProgramma(), Icon)

        ' The flag is copied only when it is True, so a False value leaves _Serv_Backup_Active
        ' unchanged.
        If clUSB.USB_Serv_Backup_Active = True Then
            _Serv_Backup_Active = clUSB.USB_Serv_Backup_Active
        End If

        ' This runs before the licence check, so it executes even when the form is about to close.
        VerificaCampiConversioneScaricoMagazzino()

        Dim CodVersione As String
        ' Trim removes padding so it cannot make the equality tests below fail.
        CodVersione = Trim(_LeggiCodAttivazLicenza())
        ' _GenCod runs whatever activation code was read.
        _GenCod()
        ' These four version codes show a self-closing message and close the form; any other code
        ' leaves it open. Close does not leave this handler, so the remaining steps of Load still
        ' run afterwards.
        If CodVersione = VersioneFullSenzaModuli Then
            MessageBoxAutoClose.Show("Modulo non Acquistato!", "Attenzione")
            Me.Close()
        ElseIf CodVersione = VersioneFullConModuloSV Then
            MessageBoxAutoClose.Show("Modulo non Acquistato!", "Attenzione")
            Me.Close()
        ElseIf CodVersione = VersioneSmartSenzaModuli Then
            MessageBoxAutoClose.Show("Modulo non Acquistato!", "Attenzione")
            Me.Close()
        ElseIf CodVersione = VersioneSmartConModuloSV Then
            MessageBoxAutoClose.Show("Modulo non Acquistato!", "Attenzione")
            Me.Close()

        End If

        Me.ActiveControl = txtBarcode

        ' The default warehouse ID is read from the parameters table. A result of 0 falls back to
        ' warehouse ID 1.
        Dim Dim_MagazzPredef As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)  'RIPRENDE IL Magazzino denominato Predefinito
        If Dim_MagazzPredef <> 0 Then
            cmbMagazzino.SelectedValue = Dim_MagazzPredef
        Else
            cmbMagazzino.SelectedValue = 1
        End If

        ' The costs checkbox is keyed by Me.Name, while the two display options below use the
        ' literal form name. Both describe the same form as long as its Name is unchanged.
        chkMostraCostiRicavi.Checked = _VisStatoCheckBox("chkMostraCostiRicavi", Me.Name)
        ' These options only hide controls. Nothing here sets them back to visible, so they keep
        ' whatever visibility the designer gave them.
        If _VisStatoCheckBox("chkNascondiPrezzoSuDisplay", "VBTouch_Screen") = True Then
            txtDisplay.Visible = False
        End If
        If _VisStatoCheckBox("chkNascondiPrezzoSuDisplayTotale", "VBTouch_Screen") = True Then
            lblTotIvato.Visible = False
            LabelTotaleivato.Visible = False
        End If

        ' This runs after chkMostraCostiRicavi has been restored from settings, so it sees the
        ' saved state.
        MostraNascondiTextEColonneCostiRIcavi()

        ' These fonts replace the designer's fonts. If DejaVu Serif Condensed is not installed,
        ' System.Drawing substitutes a default family.
        txtDisplayDescr.Font = New System.Drawing.Font("DejaVu Serif Condensed", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDisplay.Font = New System.Drawing.Font("DejaVu Serif Condensed", 22.0!, System.Drawing.FontStyle.Bold)
        txtDisplayDescr.ForeColor = Color.LightCyan
        txtDisplay.ForeColor = Color.LightCyan

        lblNumPezzi.Font = New System.Drawing.Font("DejaVu Serif Condensed", 14.25!, System.Drawing.FontStyle.Bold)
        lblScontoTot.Font = New System.Drawing.Font("DejaVu Serif Condensed", 14.25!, System.Drawing.FontStyle.Bold)
        lblTotIvato.Font = New System.Drawing.Font("DejaVu Serif Condensed", 18.0!, System.Drawing.FontStyle.Bold)

        ' The department number is compared as text. CInt rounds the decimal rate with banker's
        ' rounding, so 22.0 gives 22 and 10.5 gives 10.
        Dim AliquotaRep1 As Integer = CInt(cl._sqlScalar_dec("SELECT Aliquota FROM ARTICOLI_REPARTI WHERE NumReparto = '1'"))
        Dim AliquotaRep2 As Integer = CInt(cl._sqlScalar_dec("SELECT Aliquota FROM ARTICOLI_REPARTI WHERE NumReparto = '2'"))
        Dim AliquotaRep3 As Integer = CInt(cl._sqlScalar_dec("SELECT Aliquota FROM ARTICOLI_REPARTI WHERE NumReparto = '3'"))

        ' A rate of 0 leaves the designer's button text in place. A rate of 22 gives "Rep 1 ",
        ' then a line break, then "22%".
        If AliquotaRep1 <> 0 Then
            btnRep1.Text = "Rep 1 " & vbCrLf & Convert.ToString(AliquotaRep1) & "%"
        End If
        If AliquotaRep2 <> 0 Then
            btnRep2.Text = "Rep 2 " & vbCrLf & Convert.ToString(AliquotaRep2) & "%"
        End If
        If AliquotaRep3 <> 0 Then
            btnRep3.Text = "Rep 3 " & vbCrLf & Convert.ToString(AliquotaRep3) & "%"
        End If


        ' With loyalty cards on, the card-code box, its label, the points display and the
        ' points-detail controls are shown.
        If gestFidelityCard = True Then
            txtCodTesseraPunti.Visible = True
            lblTesseraPunti.Visible = True
            btnDettaglioPunti.Visible = True
            lblInfoDettPunti.Visible = True


            txtDisplayPunti.Visible = True
            btnDettaglioPunti.Visible = True
            lblInfoDettPunti.Visible = True
        Else
            txtCodTesseraPunti.Visible = False
            lblTesseraPunti.Visible = False

            txtDisplayPunti.Visible = False
            btnDettaglioPunti.Visible = False
            lblInfoDettPunti.Visible = False
            ' With loyalty cards off, the height of the hidden points display is added to the
            ' price display. For example, 40 + 30 gives 70, so the price display fills the freed
            ' space.
            Dim hTxtDispPunti As Integer
            hTxtDispPunti = txtDisplayPunti.Height
            txtDisplay.Height = txtDisplay.Height + hTxtDispPunti
        End If

        ' The last-used tab is reopened after every other setup step in Load.
        UltimaSchedaAttiva()

    End Sub

    ''' <summary>
    ''' ' VALORIZZO LE COSTANTI
    ''' </summary>
    Public Sub ValorizzaNumCol()
        ' Caches each column's position in dgDettagli by looking it up by name. The cached values
        ' no longer match the grid if columns are added, removed or reordered after this runs.
        nCol_IDRiga = FnumCol(dgDettagli, "IDRiga")
        nCol_IDDocumento = FnumCol(dgDettagli, "IDDocumento")
        nCol_NumDoc = FnumCol(dgDettagli, "NumDoc")
        nCol_CodArticolo = FnumCol(dgDettagli, "CodArticolo")
        nCol_categoria = FnumCol(dgDettagli, "categoria")
        nCol_Descrizione = FnumCol(dgDettagli, "Descrizione")
        nCol_UnitàM = FnumCol(dgDettagli, "UnitàM")
        nCol_AliquotaIVA = FnumCol(dgDettagli, "AliquotaIVA")
        nCol_Quantità = FnumCol(dgDettagli, "Quantità")
        nCol_Listino = FnumCol(dgDettagli, "Listino")
        nCol_PrzUnit4dec = FnumCol(dgDettagli, "PrzUnit4dec")
        nCol_PrzIvaEscl = FnumCol(dgDettagli, "PrzIvaEscl")
        ncol_PrzIvaIncl = FnumCol(dgDettagli, "PrzIvaIncl")
        nCol_Sconto1 = FnumCol(dgDettagli, "Sconto1")
        nCol_Sconto2 = FnumCol(dgDettagli, "Sconto2")
        nCol_Sconto3 = FnumCol(dgDettagli, "Sconto3")
        nCol_Sconto4 = FnumCol(dgDettagli, "Sconto4")
        nCol_Sconto5 = FnumCol(dgDettagli, "Sconto5")
        nCol_TotImponibile = FnumCol(dgDettagli, "TotaleImponibile")
        nCol_TotImposta = FnumCol(dgDettagli, "TotaleImposta")
        nCol_IDarticolo = FnumCol(dgDettagli, "IDarticolo")
        nCol_IDCodIva = FnumCol(dgDettagli, "IDCodIva")
        nCol_Anno = FnumCol(dgDettagli, "Anno")
        nCol_IDCategorie = FnumCol(dgDettagli, "IDCategorie")
        nCol_Importo = FnumCol(dgDettagli, "Importo")
        ncol_ImportoIvato = FnumCol(dgDettagli, "ImportoIvato")
        nCol_Provv = FnumCol(dgDettagli, "Provv")
        nCol_percentRic = FnumCol(dgDettagli, "percentRic")
        nCol_prezzoAcquisto = FnumCol(dgDettagli, "prezzoAcquisto")
        ncol_przAcquistoIvato = FnumCol(dgDettagli, "przAcquistoIvato")
        nCol_CalcRitAcconto = FnumCol(dgDettagli, "CalcRitAcconto")
        nCol_Magazzino = FnumCol(dgDettagli, "Magazzino")
        nCol_IDTipoConto = FnumCol(dgDettagli, "IDTipoConto")
        ' The lookup name is colTipoConto, the declared column name, while IDTipoConto above uses
        ' its own name.
        ncol_TipoConto = FnumCol(dgDettagli, "colTipoConto")
        nCol_IDDocIncluso = FnumCol(dgDettagli, "IDDocIncluso")
        nCol_IDTipoDocIncluso = FnumCol(dgDettagli, "IDTipoDocIncluso")
        nCol_ScaricaMagazzino = FnumCol(dgDettagli, "ScaricaMagazzino")
        ncol_Giacenza = FnumCol(dgDettagli, "Giacenza")
        ncol_SerialeLotto = FnumCol(dgDettagli, "SerialeLotto")
        ncol_DataScadLotto = FnumCol(dgDettagli, "DataScadLotto")
        ncol_IDTipologiaArt = FnumCol(dgDettagli, "IDTipologiaArt")
        ncol_NumReparto = FnumCol(dgDettagli, "NumReparto")



        ' Size and colour column positions are cached whether or not the module is active; only
        ' their visibility depends on it.
        ncol_Taglia = FnumCol(dgDettagli, "Taglia")
        ncol_Colore = FnumCol(dgDettagli, "Colore")
        ncol_IDColore = FnumCol(dgDettagli, "IDColore")
        ncol_IDTaglia = FnumCol(dgDettagli, "IDTaglia")

        ' Only the value 1 shows the size and colour columns; any other value hides them.
        If ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = True
            dgDettagli.Columns("Taglia").Visible = True
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False

        End If

        ' The lot/serial columns and the reference-supplier name column are shown or hidden
        ' together.
        If _GestLottiSeriali() = False Then
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
        Else
            dgDettagli.Columns("SerialeLotto").Visible = True
            dgDettagli.Columns("DataScadLotto").Visible = True
            dgDettagli.Columns("DataProdLotto").Visible = True
            dgDettagli.Columns("NomeFornitoreRif").Visible = True

        End If

        ' These lookups come after the visibility changes. Hiding a column does not change its
        ' index, so the order does not affect the values.
        ncol_ModListino = FnumCol(dgDettagli, "ModListino")
        nCol_DataProdLotto = FnumCol(dgDettagli, "DataProdLotto")

        ncol_IdFornRif = FnumCol(dgDettagli, "IdFornRiferimento")
        ncol_NomeFornRif = FnumCol(dgDettagli, "NomeFornitoreRif")
        ' The returns column position is cached last, along with the supplier-reference columns.
        ncol_reso = FnumCol(dgDettagli, "Reso")
    End Sub


End Class
