Imports System.Windows.Forms
Imports System.Data.SqlClient

Partial Public Class frmInsBuono
    Inherits System.Windows.Forms.Form

#Region " Caricamento form "
    ''' <summary>
    ''' PopolaTipologia binds the category list before NuovoNominativo writes "Persona Fisica" into
    ''' the combo, so that text has loaded items to match.
    ''' </summary>
    Private Sub frmInsBuono_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PopolaCmbIva()
        NuovoBuono()
        PopolaTipologia()
        NuovoNominativo()


        Dim dg As DataGridView = dgElencoBuoniCliente
        ' Builds a numeric format from the configured count of price decimals, e.g. 2 gives "N2",
        ' so 1234.5 shows with group separators and two decimals in the current culture; all four
        ' credit and residual columns use the same count.
        colTotaleResiduo.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
        colTotaleCredito.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
        colTotaleResiduoIvato.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
        colTotaleCreditoIvato.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
    End Sub
#End Region

#Region " Chiusura form "
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click

        Me.Close()

    End Sub
#End Region

#Region " Apri elenco nominativi "
    ''' <summary>
    ''' The global selection is reset to 0 before the list opens and read after the call returns, so
    ''' a closed list with no pick leaves 0 and the current customer stays as it was.
    ''' </summary>
    Private Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            AperturaForm.visElencoNominativiPerDoc(Me, 0, 0)
            ' For an Integer, Nothing is 0, so both tests catch the same no-selection case.
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then Exit Sub
            _intIDAnagrafica = VariabiliGlobali.intElementoSel
            txtIDAnagrafica.Text = _intIDAnagrafica
            ''inserisco dati nelle txtIDAnagrafica
            FIltraDatiAnagrafica(VariabiliGlobali.intElementoSel)

            Exit Sub

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region " Filtra dati anagrafica "
    ''' <summary>
    ''' Loads one customer into the form. It clears first so no field or voucher row of the previous
    ''' customer survives, then fills the boxes, applies the category, loads the vouchers, locks the
    ''' details and resets voucher entry.
    ''' </summary>
    Sub FIltraDatiAnagrafica(ByVal intIDAnagrafica As Integer)
        pulisci()

        ' pulisci leaves this field alone, so it is set here for callers that don't go through
        ' btnClienti_Click.
        _intIDAnagrafica = intIDAnagrafica

        ' Because of the IDAnagrafica > '0' condition, an ID of 0 or below matches no row, the
        ' loop below never runs and the boxes stay empty.
        Dim strSQLSelect As String = "SELECT Cognome, Nome, Indirizzo, Città, Cap, Provincia, Cellulare, Email, RagSociale, " &
            "IDTipologia, Nazione, Piva, CodiceFiscale, Cellulare, Email, PEC, CodUfficioPA FROM ANAGRAFICA  WHERE IDAnagrafica > '0' " &
            " AND IDAnagrafica = '" & intIDAnagrafica & "' ORDER BY DescrizioneNominativo"
        Dim dtsFornitori As New DataSet
        dtsFornitori = VariabiliGlobali.cl._DataSet(strSQLSelect, "ANAGRAFICA")

        Dim strTipologia As String
        Dim intIDTipologia As Integer

        ' Each returned row overwrites the boxes, so if several rows came back, the last one's
        ' values would be the ones left showing.
        For i As Integer = 0 To dtsFornitori.Tables(0).Rows.Count - 1

            ' Convert.ToInt32 throws on DBNull, so a missing category becomes 0 and is looked up
            ' as ID 0.
            If dtsFornitori.Tables(0).Rows(i)("IDTipologia") Is DBNull.Value Then
                intIDTipologia = 0
            Else
                intIDTipologia = Convert.ToInt32(dtsFornitori.Tables(0).Rows(i)("IDTipologia"))
            End If

            'ricavo il nome della tipologia
            strTipologia = VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipologiaSoggetto WHERE IDTipologia='" & intIDTipologia & "'")

            '##################################
            ' LEGGO DATI DI SPEDIZIONE CLIENTE
            '##################################
            cmbTipologiaSoggetto.Text = Trim(strTipologia)
            txtRagSocialeCL.Text = dtsFornitori.Tables(0).Rows(i)("RagSociale").ToString()
            txtCognome.Text = dtsFornitori.Tables(0).Rows(i)("Cognome").ToString()
            txtNome.Text = dtsFornitori.Tables(0).Rows(i)("Nome").ToString()
            txtIndirizzoCL.Text = dtsFornitori.Tables(0).Rows(i)("Indirizzo").ToString()
            txtCittà.Text = dtsFornitori.Tables(0).Rows(i)("Città").ToString()
            txtCAPCL.Text = dtsFornitori.Tables(0).Rows(i)("Cap").ToString()
            txtPrCL.Text = dtsFornitori.Tables(0).Rows(i)("Provincia").ToString()
            txtNazione.Text = dtsFornitori.Tables(0).Rows(i)("Nazione").ToString()
            ' Convert.ToString turns DBNull into an empty string, so a null VAT number or tax code
            ' clears the box instead of throwing.
            txtPIVACL.Text = Convert.ToString(dtsFornitori.Tables(0).Rows(i)("Piva")).ToString()
            txtCFCL.Text = Convert.ToString(dtsFornitori.Tables(0).Rows(i)("CodiceFiscale")).ToString()
            ' Only this code and the category description are trimmed of surrounding spaces; the
            ' other values are copied as stored.
            txtCodUfficioPA.Text = Trim(dtsFornitori.Tables(0).Rows(i)("CodUfficioPA").ToString())

            txtCellulareCL.Text = dtsFornitori.Tables(0).Rows(i)("Cellulare").ToString()
            txtEmailCL.Text = dtsFornitori.Tables(0).Rows(i)("Email").ToString()
            txtPEC.Text = dtsFornitori.Tables(0).Rows(i)("PEC").ToString()


        Next

        ' Runs after the combo holds the loaded customer's category, so it acts on that category
        ' and not on the previous one.
        FiltraTipologiaNominativo()
        PopolaDgElencoBuoni(_intIDAnagrafica)

        ' Details are locked only after they are filled. NuovoBuono comes last so voucher entry
        ' starts fresh for the customer just loaded.
        DisattivaScritturaTextBox()
        NuovoBuono()

    End Sub
#End Region

#Region " Popola cmb Tipologia soggetto"
    ''' <summary>
    ''' Binds categories with IDTipologia as value and Descrizione as display text;
    ''' FIltraDatiAnagrafica picks an item by setting Text to the description it reads from the same
    ''' table.
    ''' </summary>
    Sub PopolaTipologia()

        Dim dtsTipologia As New DataSet
        dtsTipologia = VariabiliGlobali.cl._DataSet("SELECT * FROM Tab_TipologiaSoggetto ORDER BY IDTipologia", "Tab_TipologiaSoggetto")
        cmbTipologiaSoggetto.DataSource = dtsTipologia.Tables("Tab_TipologiaSoggetto")
        cmbTipologiaSoggetto.DisplayMember = "Descrizione"
        cmbTipologiaSoggetto.ValueMember = "IDTipologia"


    End Sub
#End Region

#Region " Pulsante Nuovo "
    ''' <summary>
    ''' Resets both the voucher entry and the customer section, leaving the form with no customer
    ''' and the details unlocked.
    ''' </summary>
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click

        NuovoBuono()
        NuovoNominativo()

    End Sub
#End Region

#Region " Pulisci "

    ''' <summary>
    ''' Prepares the form for a customer not yet in the registry. The combo text survives the
    ''' pulisci call because pulisci doesn't touch the combo, and the fields are unlocked before focus is set.
    ''' </summary>
    Sub NuovoNominativo()

        cmbTipologiaSoggetto.Text = "Persona Fisica"
        txtIDAnagrafica.Text = Nothing
        _intIDAnagrafica = Nothing
        pulisci()
        FiltraTipologiaNominativo()
        AttivaScritturaTextBox()
        txtCognome.Focus()

    End Sub

    ''' <summary>
    ''' Clears only the detail texts, the CF and VAT error markers and links, and the voucher grid.
    ''' The current ID, the category combo and the enabled state are left for the callers to set.
    ''' </summary>
    Sub pulisci()

        txtRagSocialeCL.Clear()
        txtCognome.Clear()
        txtNome.Clear()
        txtIndirizzoCL.Clear()
        txtCittà.Clear()
        txtCAPCL.Clear()
        txtPrCL.Clear()
        txtNazione.Clear()
        txtPIVACL.Clear()
        txtCFCL.Clear()
        txtCodUfficioPA.Clear()
        txtCellulareCL.Clear()
        txtEmailCL.Clear()
        txtPEC.Clear()

        lblErrPiva.Visible = False
        lblErrCF.Visible = False
        lnk_visAnagrConUgualeCF_piva1.Visible = False
        lnk_visAnagrConUgualeCF_piva.Visible = False

        dgElencoBuoniCliente.DataSource = Nothing

    End Sub
#End Region

#Region " Attivazione e disattivazione caselle indirizzo "
    ''' <summary>
    ''' Covers the same controls as DisattivaScritturaTextBox, including the city and country picker
    ''' buttons, so a new customer can be typed in or picked from those lists.
    ''' </summary>
    Sub AttivaScritturaTextBox()
        cmbTipologiaSoggetto.Enabled = True
        txtRagSocialeCL.Enabled = True
        txtCognome.Enabled = True
        txtNome.Enabled = True
        txtIndirizzoCL.Enabled = True
        txtCittà.Enabled = True
        txtCAPCL.Enabled = True
        txtPrCL.Enabled = True
        txtNazione.Enabled = True
        txtPIVACL.Enabled = True
        txtCFCL.Enabled = True
        txtCodUfficioPA.Enabled = True
        txtCellulareCL.Enabled = True
        txtEmailCL.Enabled = True
        txtPEC.Enabled = True
        btnElencoComuni.Enabled = True
        btnStato.Enabled = True

    End Sub

    ''' <summary>
    ''' Locks a customer loaded from the registry, picker buttons included, so its details can't be
    ''' changed while its vouchers are shown.
    ''' </summary>
    Sub DisattivaScritturaTextBox()

        cmbTipologiaSoggetto.Enabled = False
        txtRagSocialeCL.Enabled = False
        txtCognome.Enabled = False
        txtNome.Enabled = False
        txtIndirizzoCL.Enabled = False
        txtCittà.Enabled = False
        txtCAPCL.Enabled = False
        txtPrCL.Enabled = False
        txtNazione.Enabled = False
        txtPIVACL.Enabled = False
        txtCFCL.Enabled = False
        txtCodUfficioPA.Enabled = False
        txtCellulareCL.Enabled = False
        txtEmailCL.Enabled = False
        txtPEC.Enabled = False
        btnElencoComuni.Enabled = False
        btnStato.Enabled = False

    End Sub
#End Region

#Region " Visualizza altre info "
    ''' <summary>
    ''' Toggles the extra-details panel. 100 is the cut between collapsed (25) and expanded (127),
    ''' so a panel at 127 collapses on the next click. The form grows by 100 (535 to 635) while the
    ''' panel grows by 102.
    ''' </summary>
    Private Sub lnkAltreInfo_Click(sender As Object, e As EventArgs) Handles lnkAltreInfo.Click

        If panAltreInfo.Height < 100 Then
            'VEDO LE INFO DI SPEDIZIONE
            Me.Height = 635
            panAltreInfo.Height = 127
            panAltreInfo.AutoScroll = True
        Else
            Me.Height = 535
            panAltreInfo.Height = 25
            panAltreInfo.AutoScroll = False

        End If

    End Sub
#End Region

End Class
