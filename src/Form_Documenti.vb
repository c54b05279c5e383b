Imports System.Windows.Forms
Imports System.Configuration.ConfigurationManager
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.ServiceProcess
Imports System.Collections.Generic
Imports System.Linq
Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form
    Private _Serv_Backup_Active As Boolean
    Private _campiConversioneScaricoMagazzinoVerificati As Boolean = False

    ''' <summary>
    ''' Prepares the sales document form when it opens. It sets the detail grid's colours and number
    ''' formats and makes sure the ARTICOLI columns for unit-converted stock unloading exist. It
    ''' picks the warehouse from the user or the parameters table, then hides or enables features by
    ''' licence, activation code and document type. CalcolaQuantitaScaricoMagazzinoConConversioneUM
    ''' turns a document quantity into the quantity unloaded from stock. It first asks
    ''' DocumentoAbilitaConversioneScaricoMagazzino whether the document type qualifies and calls
    ''' VerificaCampiConversioneScaricoMagazzino, which keeps a flag so its schema work stops once
    ''' it has succeeded.
    ''' </summary>
    Friend WithEvents dgIDModPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDataRata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDataPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgImportoRata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgImportoSaldato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgImportoResiduo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDescrizionePagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgTipoPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgAcconto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgSaldato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgEntrata As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgUscita As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgTipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDescrizioneDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgNumeroDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgImportoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgIDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgIDFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgRagSociale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDataFattura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgAccreditoInConto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgTipoConto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgBloccato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgIDBancaNominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgIDBancaAzienda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDescrBancaAzienda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDescrbancaNominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgNote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDataVersAssegni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAssegnoIncassato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colRibaEmessa As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents txtCodNominativoCommittente As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Order matters here: the grid is formatted and the schema checked before the warehouse,
    ''' licence and document type settings change individual columns and buttons.
    ''' </summary>
    Private Sub Form_Documenti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The backup flag is copied only when the USB check reports it active, so a false result
        ' leaves _Serv_Backup_Active at whatever value it already held.
        If clUSB.USB_Serv_Backup_Active Then
            _Serv_Backup_Active = clUSB.USB_Serv_Backup_Active
        End If

        Me.Icon = IconaProgramma()

        SetUpDataGridView()

        ' Verifica i campi aggiuntivi per lo scarico magazzino con conversione unità
        VerificaCampiConversioneScaricoMagazzino()

        insPrzManuale = False 'serve a verificare che in fase di salvataggio... non ci siano articoli con prezzo = 0

        ' "NoCopia" hides both path links, "Locale" relabels the view link and shows the open
        ' link, and "Personalizzato" only shows the open link; any other value leaves the links as
        ' designed.
        If _tipologiaPathDocumenti() = "NoCopia" Then
            lnk_ApriCartellaPredef.Visible = False
            lnk_visPathPredefinito.Visible = False
        ElseIf _tipologiaPathDocumenti() = "Locale" Then
            lnk_visPathPredefinito.Text = "Visualizza percorso locale"
            lnk_ApriCartellaPredef.Visible = True
        ElseIf _tipologiaPathDocumenti() = "Personalizzato" Then
            lnk_ApriCartellaPredef.Visible = True
        End If

        ' A user tied to a warehouse gets that warehouse locked both in the header combo and in
        ' the detail column, so rows cannot point elsewhere.
        If MagazzinoAssociatoUtente() <> 0 Then
            cmbMagazzino.Enabled = False
            cmbMagazzino.SelectedValue = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = " & intIDUtenteConnesso)
            dgDettagli.Columns(nCol_Magazzino).ReadOnly = True
        Else
            Dim intMagazzinoPredefinito As Integer = 0
            intMagazzinoPredefinito = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI")
            ' A zero default in TAB_PARAMETRI means none is set, so the combo falls back to the
            ' warehouse whose value is 1.
            If intMagazzinoPredefinito <> 0 Then
                cmbMagazzino.SelectedValue = intMagazzinoPredefinito
            Else
                cmbMagazzino.SelectedValue = 1
            End If
        End If

        '-----------------------------------------------------------------
        '" DISABILITAMENTO FUNZIONI PER LICENZA SMART "
        If ModuloAttivaLicenza.DisabilitaPerSmart Then
            TabControl1.TabPages.Remove(TabPageProvvigioni)
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
            dgDettagli.Columns("Provv").Visible = False
        End If

        Dim intTipoFatt As Integer

        ' strTipoFatt is refreshed only for a saved document; for a new one (intIDDocumento = 0)
        ' it keeps its previous value.
        If intIDDocumento <> 0 Then
            strTipoFatt = cl.sqlScalar_str("SELECT CodDocumento FROM TabDocumenti WHERE IDDocumento = " & intIDDocumento)
        End If

        ' A type 1 document coded "VISIONE" gets its transport reason forced to the VISIONE
        ' causale and locked, a yellow header (255, 255, 128) and the in-view column.
        If intTipoDocumento = eTipoDoc.Ddt And strTipoFatt = "VISIONE" Then
            intTipoFatt = cl._sqlScalar_int("SELECT IDCausale FROM TabCausaleTrasporto WHERE CodTrasporto = 'VISIONE'")
            cmbCausale.SelectedValue = intTipoFatt
            panIntestazione.BackColor = Color.FromArgb(255, 255, 128)

            dgDettagli.Columns("Col_InVisione").Visible = True

            cmbCausale.Enabled = False
            btnCausale.Visible = False
        End If
        ' The row selection column and its total start hidden and are shown below only when the
        ' licence activation code matches an entry in the list.
        dgDettagli.Columns("Col_SelezionaInDg").Visible = False
        TotArticoliSelect.Visible = False

        Dim cod_attivazione As String

        cod_attivazione = ModuloAttivaLicenza._LeggiCodAttivazLicenza

        Dim arrAttivazParticolari As New ArrayList

        arrAttivazParticolari.Add("CODICE-ATTIVAZIONE-PLACEHOLDER")

        For Each CodAttivazione As Object In arrAttivazParticolari
            If CodAttivazione = cod_attivazione Then
                dgDettagli.Columns("Col_SelezionaInDg").Visible = True
                TotArticoliSelect.Visible = True

            End If
        Next

        ' The costs and revenues checkbox is restored from a state saved under this form's name,
        ' and the show or hide call after it reads that state.
        chkMostraCostiRicavi.Checked = _VisStatoCheckBox("chkMostraCostiRicavi", Me.Name)

        '-----------------------------------------------------------------
        'Visualizza o nasconde (per es.) l'importocompenso
        MostraNascondiTextEColonneCostiRIcavi()

        'AbilitaDisabilita BtnFatturaPA
        Select Case intTipoDocumento
            ' The electronic invoice button is enabled only for types 2, 8 and 12, and only when
            ' the module setting equals 1 and the basic licence is not in use; every other case
            ' disables it.
            Case eTipoDoc.Fatture, eTipoDoc.VenditaDiretta, eTipoDoc.notediAccredito
                If ModuloFatturaElettronica = 1 And ModuloAttivaLicenza.DisabilitaPerSmart = False Then
                    btnCReaFatturaPA.Enabled = True
                Else
                    btnCReaFatturaPA.Enabled = False
                End If
            Case Else
                btnCReaFatturaPA.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Applies the grid's look and the display decimals of every numeric column, reading most
    ''' precisions from settings, then restores the saved column positions.
    ''' </summary>
    Private Sub SetUpDataGridView()

        With Me.dgDettagli
            .ColumnHeadersHeight = 30
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect

            'RIGHE DISPARI & PARI
            .RowsDefaultCellStyle.BackColor = Color.FromArgb(_BackColorDgDettagli("ColRIgheDgDettagli"))

            'SFONDO GRIGLIA
            .BackgroundColor = Color.FromArgb(_BackColorDgDettagli("ColSfondoDGDettagli"))

            'FORMATO SCONTI
            Sconto1.DefaultCellStyle.Format = "N" & _NumDecSconti()
            ' All five discount columns share one precision, so a setting of 2 gives "N2" and
            ' shows 12.5 as 12.50.
            Sconto2.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto3.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto4.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto5.DefaultCellStyle.Format = "N" & _NumDecSconti()

            'FORMATO COLLI
            NumColli.DefaultCellStyle.Format = "N" & _NumDecColli()


            ' Quantity and unit prices use their own precision settings, which can differ from the
            ' precision used for totals.
            Quantità.DefaultCellStyle.Format = "N" & SQL_intNumDecQta()
            PrzIvaEscl.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            PrzIvaIncl.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()

            col_ProvvigioneFissa.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()

            Importo.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            ImportoIvato.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            ' Discounted unit prices always show six decimals whatever the settings, so a price of
            ' 10 with a 3% discount shows as 9.700000.
            Dim NumDecimPrezzoUnitScontato As Integer = 6

            PrzUnitScontato.DefaultCellStyle.Format = "N" & NumDecimPrezzoUnitScontato
            PrzUnitScontatoIvato.DefaultCellStyle.Format = "N" & NumDecimPrezzoUnitScontato
            TotImponibileRicavo.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            prezzoAcquisto.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            przAcquistoIvato.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()

            TotaleImponibile.DefaultCellStyle.Format = "N" & SQL_intNumDecTotDoc()
            ' Tax totals always show eight decimals ("N8"), independent of the totals setting.
            TotaleImposta.DefaultCellStyle.Format = "N" & 8

            col_ImportoCompenso.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()

            TotImponibileRicavo.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()

            ' These assignments come after the ones above and replace them, so line amounts end up
            ' shown with the document totals precision, not the price precision.
            Importo.DefaultCellStyle.Format = "N" & SQL_intNumDecTotDoc()
            ImportoIvato.DefaultCellStyle.Format = "N" & SQL_intNumDecTotDoc()

            ' With auto-sized rows, the displayed cells grow in height and wrap long text such as
            ' descriptions.
            If _ReadAutoSizeRows() = True Then
                dgDettagli.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
                .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            End If

            ' Column positions are restored last, after every format has been set on the columns.
            AggiornaPosizioneColonne("dgDettagli")

        End With

    End Sub

    ''' <summary>
    ''' Verifica la presenza delle colonne [ScaricoMagazzinoConConversioneUM], [PesoUnitarioGrammi] e [FattoreConversioneScarico] nella tabella ARTICOLI.
    ''' Le colonne mancanti vengono create tramite CreaColonnaInDB.
    ''' Questa verifica e' pensata per le installazioni aggiornate da versioni precedenti.
    ''' </summary>
    Private Sub VerificaCampiConversioneScaricoMagazzino()

        ' Once the flag is set, every later call returns at once, so the column checks and the
        ' updates run again only while no call has yet succeeded.
        Try
            If _campiConversioneScaricoMagazzinoVerificati = True Then Exit Sub

            ' Verifica e creazione campo ScaricoMagazzinoConConversioneUM
            If verificaEsistColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM") = 0 Then
                ' The conversion flag is created nullable; the update below gives existing rows 0.
                CreaColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM", "bit NULL")
            End If

            ' Verifica e creazione campo PesoUnitarioGrammi
            If verificaEsistColonnaInDB("ARTICOLI", "PesoUnitarioGrammi") = 0 Then
                ' The unit weight in grams is stored with three decimals.
                CreaColonnaInDB("ARTICOLI", "PesoUnitarioGrammi", "decimal(18,3) NULL")
            End If

            ' Verifica e creazione campo FattoreConversioneScarico
            If verificaEsistColonnaInDB("ARTICOLI", "FattoreConversioneScarico") = 0 Then
                ' The conversion factor keeps six decimals, so small factors such as 0.001250 are
                ' stored exactly.
                CreaColonnaInDB("ARTICOLI", "FattoreConversioneScarico", "decimal(18,6) NULL")
            End If

            ' Imposta i valori di default dove sono null
            cl._sql_comando("UPDATE ARTICOLI SET [ScaricoMagazzinoConConversioneUM] = 0 WHERE [ScaricoMagazzinoConConversioneUM] IS NULL", "")
            ' These updates run on every call that reaches here, not only when a column was just
            ' created, so rows left NULL since then are also set to 0.
            cl._sql_comando("UPDATE ARTICOLI SET [PesoUnitarioGrammi] = 0 WHERE [PesoUnitarioGrammi] IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI SET [FattoreConversioneScarico] = 0 WHERE [FattoreConversioneScarico] IS NULL", "")

            ' The flag is set only after every step has succeeded; on an error it stays false, so
            ' the next call tries again and can show the message again.
            _campiConversioneScaricoMagazzinoVerificati = True

        Catch ex As Exception
            MessageBox.Show("Errore durante la verifica dei campi per lo scarico magazzino con conversione unità." & vbCrLf & ex.Message, "Scarico magazzino con conversione unità", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Verifica se la tipologia documento tratta magazzino con scarico tramite UM.
    ''' Lo scarico e' sempre verso magazzino senza UM, quindi non abilita carichi,
    ''' inventari o altri movimenti dove l'utente deve gestire le UM in modo specifico.
    ''' </summary>
    Private Function DocumentoAbilitaConversioneScaricoMagazzino() As Boolean

        ' Only types 1, 2 and 8 convert the unloaded quantity. This set differs from the
        ' electronic invoice set, which takes 12 but not 1.
        Try
            Select Case intTipoDocumento
                Case eTipoDoc.Ddt, eTipoDoc.Fatture, eTipoDoc.VenditaDiretta
                    Return True
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            MessageBox.Show("Errore durante la verifica del tipo documento per la conversione dello scarico magazzino." & vbCrLf & ex.Message, "Scarico magazzino con conversione unità", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Calcola la quantita' da scaricare in magazzino.
    ''' Quando l'opzione e' attivata nell'articolo, la quantita' documento sull'UM contabile rimane invariata,
    ''' mentre in magazzino viene scaricata la quantita' moltiplicata per il fattore di conversione.
    ''' Se il fattore non e' valido, il programma usa la quantita' documento.
    ''' </summary>
    Private Function CalcolaQuantitaScaricoMagazzinoConConversioneUM(ByVal intIDArt As Integer, ByVal valQuantitaDocumento As Decimal) As Decimal

        ' Each early return hands back the document quantity unchanged, so stock follows the
        ' document unless every condition for conversion holds.
        Try
            ' An ID of zero or less, or a zero quantity, skips the database reads entirely.
            If intIDArt <= 0 Then Return valQuantitaDocumento
            If valQuantitaDocumento = 0 Then Return valQuantitaDocumento

            If DocumentoAbilitaConversioneScaricoMagazzino() = False Then Return valQuantitaDocumento

            ' The schema check runs before the reads so the queried columns exist on databases
            ' that lack them.
            VerificaCampiConversioneScaricoMagazzino()

            ' ISNULL makes a NULL flag count as off, so such an article unloads the plain document
            ' quantity.
            Dim boScaricoMagConUM As Boolean = cl.sqlScalar_bit(String.Format("SELECT ISNULL(ScaricoMagazzinoConConversioneUM, 0) FROM ARTICOLI WHERE IDArticolo = {0}", intIDArt))
            If boScaricoMagConUM = False Then Return valQuantitaDocumento

            Dim valFattoreConversione As Decimal = cl._sqlScalar_dec(String.Format("SELECT ISNULL(FattoreConversioneScarico, 0) FROM ARTICOLI WHERE IDArticolo = {0}", intIDArt))

            ' A factor of zero, which the schema check stores for unset rows, or a negative one,
            ' counts as invalid, so the quantity is not converted.
            If valFattoreConversione <= 0 Then Return valQuantitaDocumento

            ' The document quantity itself stays as entered; only stock gets the product. For
            ' example, 4 units with factor 0.250000 unload 1.000, and a negative quantity such as
            ' a return of -2 with factor 0.5 gives -1.
            Return valQuantitaDocumento * valFattoreConversione

        Catch ex As Exception
            ' Any failure, including an overflowing Decimal product, shows the message and falls
            ' back to the unconverted document quantity.
            MessageBox.Show("Errore durante il calcolo della quantità da scaricare con conversione unità." & vbCrLf & "Il programma userà la quantità documento senza conversione." & vbCrLf & vbCrLf & ex.Message, "Scarico magazzino con conversione unità", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return valQuantitaDocumento
        End Try

    End Function

End Class
