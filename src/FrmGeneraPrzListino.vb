Imports System.ComponentModel

''' <summary>
''' Dialog that works out one price-list price for one row of the owning Form_Articoli's
''' dgListiniPrezzi grid and writes it back there. The caller fills txtNumRiga and then calls
''' FiltraListino, which stores the row, article, VAT code and base-list index in fields, binds the
''' combos and restores the row's saved markup, fixed amount and discount. Load, the base-source
''' handlers and the manual base boxes all feed a base price into the hidden txtPrzBase4Dec, and
''' CalcolaPrezzoLisitinoFinale turns that into the net and gross result. Conferma copies the result
''' and settings into grid row numRiga. Every Owner access casts to Form_Articoli, so the dialog
''' needs that owner set before these methods run.
''' </summary>
Public Class FrmGeneraPrzListino
    Dim intIDArt As Int32
    Dim intIDCodiceIva As Integer
    Dim indicePrzBase As Int32
    Dim intIDListino As Integer
    Dim numRiga As Int32
    ''' <summary>
    ''' Stays False while FiltraListino rebinds and reselects the VAT combo, so the
    ''' SelectedIndexChanged events fired by that setup do not recalculate the price from
    ''' half-loaded fields.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean
    ''' <summary>
    ''' Backing list for cmbPrzBase, rebuilt on each AggiornaCmbPrzBaseListini call. Entry 0 is
    ''' always the purchase price, and the other entries are lists read from the database.
    ''' </summary>
    Dim lstData As New BindingList(Of CL_Listini)

    Private Sub FrmGeneraPrzListino_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        ' indicePrzBase is only set by FiltraListino, so the price loaded here depends on
        ' FiltraListino having run first. With the field still 0 the helper gives the purchase
        ' price. With opzPrzBase unchecked the base seeded by FiltraListino for manual mode stays.
        If Me.opzPrzBase.Checked Then
            Dim prezzoBase As Decimal = RecuperaPrezzoBaseXIndiceBase(indicePrzBase)
            ' The hidden 4-decimal box is the value the final calculation reads. The visible boxes
            ' are rounded to SQL_intNumDecPrz only for display.
            txtPrzBase4Dec.Text = FormatNumber(prezzoBase, 4)

            txtPrzBaseIvaEsclusa.Text = FormatNumber(prezzoBase, SQL_intNumDecPrz)
            txtPrzBaseIvato.Text = FormatNumber(CalcoloIVA(prezzoBase, intIDCodiceIva), SQL_intNumDecPrz)
        End If

        CalcolaPrezzoLisitinoFinale()
    End Sub

#Region "Popolamento Campi"
    ''' <summary>
    ''' Puts every numeric box back to a formatted zero so that values left by an earlier call
    ''' cannot leak into the next calculation.
    ''' </summary>
    Public Sub AzzeraCampiNumerici()
        txtRicaricoFisso.Text = FormatNumber(0, SQL_intNumDecPrz)
        txtPercRicarico.Text = FormatNumber(0, 2) & "%"
        txtSconto.Text = FormatNumber(0, 0) & "%"
        txtPrzListinoIvaEscl.Text = FormatNumber(0, SQL_intNumDecPrz)
        txtPrzListinoIvaIncl.Text = FormatNumber(0, SQL_intNumDecPrz)
        txtPrzBase4Dec.Text = FormatNumber(0, 4)
    End Sub

    ''' <summary>
    ''' Entry point used by the caller. The order of steps matters: numRiga must be read before the
    ''' base option is set, because PrzBaseNonSelezionato reads the owner grid at that row, and the
    ''' recalculation runs only after all saved values are back in the boxes.
    ''' </summary>
    Public Sub FiltraListino(intID_Listino As Integer, bitModalitaMnuale As Boolean, intIDPrzBase As Integer, bitAggAutomPrzBase As Boolean, intIDarticolo As Integer, intIDIva As Integer, percRic As Decimal, ricImpFisso As Decimal, bitPrzBaseSelezionato As Boolean, valSconto As Single)
        'Impedisce filtro doppio
        bitAvviaFiltro = False

        'Reset dei campi
        AzzeraCampiNumerici()

        intIDArt = intIDarticolo
        intIDCodiceIva = intIDIva
        indicePrzBase = intIDPrzBase
        intIDListino = intID_Listino
        ' txtNumRiga must hold an integer before this call. Convert.ToInt32 throws on empty or
        ' non-numeric text.
        numRiga = Convert.ToInt32(txtNumRiga.Text)

        PopolaCmbIva()

        AggiornaCmbPrzBaseListini()
        ' Setting the VAT combo after it is bound fires SelectedIndexChanged, but bitAvviaFiltro
        ' is still False here, so no recalculation happens yet.
        Me.cmbCodiceIVA.SelectedValue = intIDCodiceIva

        'Popola titolo frm
        lblNomeListino.Text = RicavaNomeListino(intIDListino)

        'Verifica quale opzione è selezionata
        If bitPrzBaseSelezionato Then
            'Seleziona Opzione prezzi di base
            opzPrzBase.Checked = True
            ' Setting Checked above may already have run opzPrzBase_CheckedChanged, so this state
            ' change can happen twice. It also forces opzAggAutomPrezzo on, which the saved value
            ' overrides further down.
            PrzBaseSelezionato()

            'Seleziona prezzo base indicato nel datagrid
            If intIDPrzBase = 0 Then
                ' Chooses item 0 of lstData by its display text. That entry has ID 0, which
                ' RecuperaPrezzoBaseXIndiceBase maps to the article's purchase price.
                cmbPrzBase.Text = "Prezzo Acquisto"
            Else
                cmbPrzBase.Text = RicavaNomeListino(Convert.ToInt32(indicePrzBase))
            End If

        Else
            'Se non seleziona sara possibile generare da modalità manuale
            opzPrzBase.Checked = False
            ' In manual mode the base boxes are seeded from this row's own current 4-decimal price
            ' in the owner grid.
            PrzBaseNonSelezionato()
        End If

        ' Must come after PrzBaseSelezionato, which forces the box on. Otherwise the saved setting
        ' would be lost.
        opzAggAutomPrezzo.Checked = bitAggAutomPrzBase

        ' From here the percentage boxes carry a "%" suffix, which is why every later read passes
        ' them through CleanInput first.
        txtPercRicarico.Text = FormatNumber(percRic, 2) & "%"
        txtRicaricoFisso.Text = FormatNumber(ricImpFisso, SQL_intNumDecPrz)
        txtSconto.Text = FormatNumber(valSconto, 0) & "%"

        CalcolaPrezzoLisitinoFinale()

        'Permette il ricalcolo filtro
        bitAvviaFiltro = True
    End Sub

    Public Sub AggiornaCmbPrzBaseListini()
        cmbPrzBase.Text = ""
        Dim bitOrdinamento As Boolean = True

        Dim strDescrizione As String
        Dim intIDListino As Integer

        ' CStr(True) gives "True", so the filter asks only for rows whose abilitato column equals
        ' 'True'.
        Dim tabRes As DataSet = SQL_DSTabListiniDescrizione(" AND abilitato = '" & CStr(bitOrdinamento) & "'")

        lstData.Clear()

        ' Keeps ID 0 free for the purchase price, so database lists must not use ID 0 or they
        ' would clash with this entry.
        lstData.Add(New CL_Listini(0, "Prezzo Acquisto"))
        For rw As Integer = 0 To tabRes.Tables(0).Rows.Count - 1
            strDescrizione = tabRes.Tables(0).Rows(rw).Item("Descrizione")
            intIDListino = tabRes.Tables(0).Rows(rw).Item("IDListino")
            lstData.Add(New CL_Listini(intIDListino, strDescrizione))
        Next

        ' Rebinding to the same list refreshes the combo's items. SelectedValue then returns the
        ' ID field and Text shows the Descrizione field.
        cmbPrzBase.DataSource = lstData
        cmbPrzBase.DisplayMember = "Descrizione"
        cmbPrzBase.ValueMember = "ID"
    End Sub

    Public Sub PopolaCmbIva()
        ' Binds the combo to the "TabellaCodiciIva" table, so SelectedValue is the IDCodiceIva
        ' that CalcoloIVA and the grid write receive.
        Dim DS As DataSet = SQL_DSTabellaCodiciIva(Nothing)
        cmbCodiceIVA.DataSource = DS.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"
    End Sub
#End Region

#Region "Cambia Listino Partenza"
    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user choice, not on the programmatic Text changes
    ''' made during setup. That keeps the setup from reloading the base price.
    ''' </summary>
    Private Sub cmbPrzBase_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPrzBase.SelectionChangeCommitted
        Dim prezzoBase As Decimal
        Dim indexPzBase As Int32

        indexPzBase = Me.cmbPrzBase.SelectedValue
        prezzoBase = RecuperaPrezzoBaseXIndiceBase(indexPzBase)

        txtPrzBase4Dec.Text = FormatNumber(prezzoBase, 4)
        txtPrzBaseIvaEsclusa.Text = FormatNumber(prezzoBase, SQL_intNumDecPrz)
        ' intIDCodiceIva is the code captured at the last recalculation or by FiltraListino, not
        ' necessarily the one shown in the combo right now.
        txtPrzBaseIvato.Text = FormatNumber(CalcoloIVA(prezzoBase, intIDCodiceIva), SQL_intNumDecPrz)
        CalcolaPrezzoLisitinoFinale()
    End Sub

    ''' <summary>
    ''' The parameter shadows the field of the same name. When opzPrzBase is unchecked, nothing is
    ''' read and the Decimal default of 0 is returned.
    ''' </summary>
    Public Function RecuperaPrezzoBaseXIndiceBase(indicePrzBase As Int32) As Decimal
        Dim prezzoBase As Decimal
        Dim numRW As Integer

        If Me.opzPrzBase.Checked Then
            'Se l'indice del prezzo di base non è zero, rinominalo, va inserito manualmente se un indice non è presente nella costante
            If indicePrzBase <> 0 And indicePrzBase <> 100 Then
                'Cicla le righe del datagrid per trovare l'indice del prezzo di base
                Dim rw As Integer = 0
                ' Searches the owner grid for the row whose dgList_IDListino equals the requested
                ' index. numRW starts at 0, so row 0 is used unless a match is stored.
                Do Until rw = CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Rows.Count
                    If CInt(CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_IDListino", rw).Value) = indicePrzBase Then
                        numRW = rw
                        Exit Do
                    End If
                    rw += 1
                Loop
            End If

            ' Cases 1 to 10 all read the same 4-decimal price column of the found row. Any index
            ' outside 0 to 10 returns 0.
            Select Case (indicePrzBase)
                Case 0
                    'Se l'indice del prezzo di base sara zero, carica il costo del prodotto
                    prezzoBase = Convert.ToDecimal(CType(Me.Owner, Form_Articoli).txtPrzAcq4Dec.Text)
                Case 1
                    'Listino Pubblico
                    prezzoBase = CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRW).Value
                Case 2
                    'Listino Rivenditore
                    prezzoBase = CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRW).Value
                Case 3
                    'Listino Privato
                    prezzoBase = CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRW).Value
                Case 4
                    'Listino Market
                    prezzoBase = CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRW).Value
                Case 5
                    'Listino Lavoro
                    prezzoBase = CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRW).Value
                Case 6
                    'Listino Globale
                    prezzoBase = CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRW).Value
                Case 7
                    'Listino Ricavo
                    prezzoBase = CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRW).Value
                Case 8
                    'Listino 3
                    prezzoBase = CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRW).Value
                Case 9
                    'Listino 4
                    prezzoBase = CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRW).Value
                Case 10
                    'Listino Esportazione
                    prezzoBase = CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRW).Value
            End Select
        End If


        Return prezzoBase
    End Function
#End Region

#Region "Selezione Prezzo Partenza"
    Private Sub opzPrzBase_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opzPrzBase.CheckedChanged
        If Me.opzPrzBase.Checked Then
            ' Switches the panel to source mode before reading the combo, because the helper
            ' returns 0 while the option is unchecked.
            PrzBaseSelezionato()

            If indicePrzBase = 0 Then
                cmbPrzBase.Text = "Prezzo Acquisto"
            Else
                cmbPrzBase.Text = RicavaNomeListino(Convert.ToInt32(indicePrzBase))
            End If

            ' Reads SelectedValue after the Text assignment above, so the base price follows
            ' whichever item that text selected.
            Dim intIDListinoBase As Integer = cmbPrzBase.SelectedValue
            Dim prezzoBase As Decimal = RecuperaPrezzoBaseXIndiceBase(intIDListinoBase)
            txtPrzBase4Dec.Text = FormatNumber(prezzoBase, 4)
            txtPrzBaseIvaEsclusa.Text = FormatNumber(prezzoBase, SQL_intNumDecPrz)
            txtPrzBaseIvato.Text = FormatNumber(CalcoloIVA(prezzoBase, intIDCodiceIva), SQL_intNumDecPrz)

            CalcolaPrezzoLisitinoFinale()
        Else
            PrzBaseNonSelezionato()
        End If
    End Sub

    ''' <summary>
    ''' In source mode the base price comes from the selected list or the purchase price, so the
    ''' manual base boxes are disabled and auto-update is forced on.
    ''' </summary>
    Public Sub PrzBaseSelezionato()
        cmbPrzBase.Enabled = True
        opzAggAutomPrezzo.Enabled = True
        opzAggAutomPrezzo.Checked = True
        txtPrzBaseIvaEsclusa.Enabled = False
        txtPrzBaseIvato.Enabled = False
    End Sub

    Public Sub PrzBaseNonSelezionato()
        cmbPrzBase.Enabled = False
        ' Clears the displayed source so that no list name remains shown while the base is typed
        ' by hand.
        cmbPrzBase.Text = Nothing
        opzAggAutomPrezzo.Enabled = False
        txtPrzBaseIvaEsclusa.Enabled = True
        txtPrzBaseIvato.Enabled = True

        ' Starts manual entry from the price already stored for this row, so reopening the dialog
        ' in manual mode shows the current price as the base.
        Dim prezzoBase As Decimal = Convert.ToDecimal(CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRiga).Value)

        txtPrzBase4Dec.Text = FormatNumber(prezzoBase, 4)
        txtPrzBaseIvaEsclusa.Text = FormatNumber(prezzoBase, SQL_intNumDecPrz)
        txtPrzBaseIvato.Text = FormatNumber(CalcoloIVA(prezzoBase, intIDCodiceIva), SQL_intNumDecPrz)
    End Sub
#End Region

#Region "Calcola Prezzo Listino"
    ''' <summary>
    ''' Applies the steps in a fixed order: percentage markup, then the fixed amount, then the
    ''' discount, then VAT for display only. The fixed amount is therefore not marked up but is
    ''' discounted. If CalcolaPrezzoConRicarico returns 12 for base 10 at 20%, a fixed 2 gives 14
    ''' before CalcoloPrzScontato applies the discount.
    ''' </summary>
    Public Sub CalcolaPrezzoLisitinoFinale()

        'Base
        Dim prezzoBase As Decimal
        ' Empty text counts as zero in each of these reads. The KeyPress handler of the net base
        ' box empties this hidden box on every keystroke.
        If Len2(txtPrzBase4Dec.Text) = 0 Then
            prezzoBase = 0
        Else
            prezzoBase = Convert.ToDecimal(txtPrzBase4Dec.Text)
        End If

        Dim percentualeAgg As Decimal
        If Len2(txtPercRicarico.Text) = 0 Then
            percentualeAgg = 0
        Else
            percentualeAgg = Convert.ToDecimal(CleanInput(txtPercRicarico.Text))
        End If

        Dim importoFisso As Decimal
        If Len2(txtRicaricoFisso.Text) = 0 Then
            importoFisso = 0
        Else
            importoFisso = Convert.ToDecimal(txtRicaricoFisso.Text)
        End If

        Dim prePrezzoRicarico As Decimal

        Dim percentualeSconto As Single
        If Len2(txtSconto.Text) = 0 Then
            percentualeSconto = 0
        Else
            percentualeSconto = Convert.ToSingle(CleanInput(txtSconto.Text))
        End If

        'Calcolo Prezzo Ricarico percentuale
        prePrezzoRicarico = CalcolaPrezzoConRicarico(prezzoBase, percentualeAgg)

        'Calcolo Prezzo Ricarico Importo Fisso
        prePrezzoRicarico = prePrezzoRicarico + importoFisso

        'Calcolo percentuale di sconto prezzo ricarico
        prePrezzoRicarico = CalcoloPrzScontato(prePrezzoRicarico, percentualeSconto, 0, 0)

        'Visualizzazione Prezzi
        intIDCodiceIva = Convert.ToInt32(Me.cmbCodiceIVA.SelectedValue)

        ' The 4-decimal result is what AggiornaListinoDatagridFormArticoli stores. The two rounded
        ' boxes are for display.
        txtPrzListino4dec.Text = FormatNumber(prePrezzoRicarico, 4)
        txtPrzListinoIvaEscl.Text = FormatNumber(prePrezzoRicarico, SQL_intNumDecPrz)

        txtPrzListinoIvaIncl.Text = FormatNumber(CalcoloIVA(prePrezzoRicarico, intIDCodiceIva), SQL_intNumDecPrz)

    End Sub
#End Region

#Region "Cambia Prezzo iva escl/incl"
    ''' <summary>
    ''' Net base edited by hand. The gross box is rebuilt first and the hidden 4-decimal base is
    ''' then derived back from that rounded gross value.
    ''' </summary>
    Private Sub txtPrzBaseIvaEsclusa_LostFocus(sender As Object, e As EventArgs) Handles txtPrzBaseIvaEsclusa.LostFocus
        WhiteColor(txtPrzBaseIvaEsclusa)
        PuntoComeVirgolaDecimale(txtPrzBaseIvaEsclusa)

        Dim valPreIva As Decimal

        If Len2(txtPrzBaseIvaEsclusa.Text) = 0 Then
            valPreIva = 0
        Else
            ' A lone comma is the only non-numeric text the key filter lets through, and CDec
            ' would fail on it, so it is taken as zero.
            If txtPrzBaseIvaEsclusa.Text = "," Then
                valPreIva = 0
            Else
                valPreIva = CDec(txtPrzBaseIvaEsclusa.Text)
            End If
        End If


        ' The hidden box is empty only after typing in this field, and then the typed value drives
        ' VAT. If the field only gained and lost focus, the stored 4-decimal value is used, so no
        ' precision is lost.
        If Len2(txtPrzBase4Dec.Text) = 0 Then
            txtPrzBaseIvato.Text = FormatNumber(CalcoloIVA(valPreIva, intIDCodiceIva), SQL_intNumDecPrz)
        Else
            txtPrzBaseIvato.Text = FormatNumber(CalcoloIVA(CDec(txtPrzBase4Dec.Text), intIDCodiceIva), SQL_intNumDecPrz)
        End If

        txtPrzBaseIvaEsclusa.Text = FormatNumber(valPreIva, SQL_intNumDecPrz)

        ' The net figure stored for the calculation comes from taking VAT back out of the rounded
        ' gross box, not from the typed value directly.
        txtPrzBase4Dec.Text = FormatNumber((scorporoIVA(CDec(txtPrzBaseIvato.Text), intIDCodiceIva)), 4)

        CalcolaPrezzoLisitinoFinale()
    End Sub

    ''' <summary>
    ''' Gross base edited by hand. Both the net display and the 4-decimal base are obtained by
    ''' taking VAT out of the typed figure.
    ''' </summary>
    Private Sub txtPrzBaseIvato_LostFocus(sender As Object, e As EventArgs) Handles txtPrzBaseIvato.LostFocus
        WhiteColor(txtPrzBaseIvato)
        PuntoComeVirgolaDecimale(txtPrzBaseIvato)

        Dim valIvato As Decimal

        If Len2(txtPrzBaseIvato.Text) = 0 Then
            valIvato = 0
        Else
            If txtPrzBaseIvato.Text = "," Then
                valIvato = 0
            Else
                valIvato = CDec(txtPrzBaseIvato.Text)
            End If
        End If

        txtPrzBaseIvato.Text = FormatNumber(valIvato, SQL_intNumDecPrz)
        txtPrzBaseIvaEsclusa.Text = FormatNumber(scorporoIVA(valIvato, intIDCodiceIva), SQL_intNumDecPrz)

        txtPrzBase4Dec.Text = FormatNumber(scorporoIVA(valIvato, intIDCodiceIva), 4)

        CalcolaPrezzoLisitinoFinale()
    End Sub
#End Region

#Region "Selezione Prezzo fornitore"
    ''' <summary>
    ''' Strips the "%" suffix that the formatting code appends, so that Convert can parse the
    ''' number.
    ''' </summary>
    Public Function CleanInput(ByVal strIn As String) As String
        Return Replace(strIn, "%", "")
    End Function

    Public Sub AggiornaListiniDaModificaPrzBase()

        CalcolaPrezzoLisitinoFinale()
    End Sub

    ''' <summary>
    ''' Recalculates on a VAT change only after FiltraListino has finished, so the bind and reselect
    ''' steps of setup are ignored.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCodiceIVA.SelectedIndexChanged
        If bitAvviaFiltro Then
            CalcolaPrezzoLisitinoFinale()
        End If
    End Sub
#End Region

#Region "Aggiorna Listini Datagrid"
    ''' <summary>
    ''' Runs on Conferma. It rejects the choice of this same list as its own base, then writes the
    ''' computed price and its settings into owner grid row numRiga and closes the dialog.
    ''' </summary>
    Public Sub AggiornaListinoDatagridFormArticoli()

        'Varibili di Calcolo Prezzi
        Dim opzPrzBaseSel As Boolean
        Dim opzAggAutoPrz As Boolean
        Dim percRic As Decimal
        Dim ricImpFisso As Decimal
        Dim percSconto As Single
        Dim idPrzBase As Integer

        'Se Seleziona listino uguale al prezzo di partenza impedisce
        If CInt(Me.cmbPrzBase.SelectedValue) = intIDListino Then
            MessageBox.Show("Impossibile impostare come base il Listino stesso!" & vbNewLine & "Selezionare un prezzo di partenza differente!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        If Me.opzPrzBase.Checked Then
            opzPrzBaseSel = True
        Else
            opzPrzBaseSel = False
        End If

        opzAggAutoPrz = Convert.ToBoolean(opzAggAutomPrezzo.Checked)
        If Len2(txtPercRicarico.Text) = 0 Then
            percRic = 0
        Else
            percRic = Convert.ToDecimal(CleanInput(txtPercRicarico.Text))
        End If

        If Len2(txtRicaricoFisso.Text) = 0 Then
            ricImpFisso = 0
        Else
            ricImpFisso = Convert.ToDecimal(txtRicaricoFisso.Text)
        End If

        If Len2(txtSconto.Text) = 0 Then
            percSconto = 0
        Else
            percSconto = Convert.ToSingle(CleanInput(txtSconto.Text))
        End If


        ' Only source mode saves the chosen source and the pricing settings. Manual mode keeps the
        ' previous base index and stores markup, fixed amount and discount as zero, even though
        ' the price written is the one just computed.
        If opzPrzBaseSel Then
            idPrzBase = cmbPrzBase.SelectedValue
        Else
            'Se il prezzo di base deciso in automatico
            idPrzBase = indicePrzBase
            percRic = 0
            ricImpFisso = 0
            percSconto = 0
        End If

        Dim intIDCodIVA As Integer
        intIDCodIVA = Convert.ToInt32(Me.cmbCodiceIVA.SelectedValue)

        ' The implicit string-to-Decimal conversion uses the current culture, matching the
        ' FormatNumber output that filled the box.
        Dim prezzoFinalePreIva As Decimal = txtPrzListino4dec.Text
        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prz4Dec", numRiga).Value = prezzoFinalePreIva
        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_percRic", numRiga).Value = percRic
        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_RicFisso", numRiga).Value = ricImpFisso
        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_sc1", numRiga).Value = percSconto
        ' The second and third discounts are always stored as zero. This dialog works with a
        ' single discount only.
        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_sc2", numRiga).Value = 0
        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_sc3", numRiga).Value = 0
        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_AggAutomPrzBase", numRiga).Value = opzAggAutoPrz
        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_IDPrzBase", numRiga).Value = idPrzBase
        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_PrzBaseSel", numRiga).Value = opzPrzBaseSel

        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("IDCodIvaListino", numRiga).Value = intIDCodIVA

        ' Stores the 4-decimal price plus display copies of the net and gross figures rounded to
        ' SQL_intNumDecPrz, with the gross figure using the VAT code chosen here.
        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_Prezzo", numRiga).Value = FormatNumber(prezzoFinalePreIva, SQL_intNumDecPrz)
        CType(Me.Owner, Form_Articoli).dgListiniPrezzi.Item("dgList_PrezzoIvato", numRiga).Value = FormatNumber(CalcoloIVA(prezzoFinalePreIva, intIDCodIVA), SQL_intNumDecPrz)

        'Chiudi Form
        Me.Close()
    End Sub

    Private Sub txtPrzBaseIvaEsclusa_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPrzBaseIvaEsclusa.GotFocus
        YellowColor(txtPrzBaseIvaEsclusa)
    End Sub

    Private Sub txtPrzBaseIvato_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPrzBaseIvato.GotFocus
        YellowColor(txtPrzBaseIvato)
    End Sub

    ''' <summary>
    ''' Lets only digits (48 to 57), backspace (8), code 24 and the comma (44) through, and any
    ''' other key becomes Chr(0), which drops it. A typed "." is first zeroed and then turned into a
    ''' comma. A leading comma, or a second comma when one already sits past position 0, is also
    ''' dropped.
    ''' </summary>
    Private Sub txtPrzBaseIvaEsclusa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrzBaseIvaEsclusa.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 48 To 57, 24, 8, 44
            Case Else
                KeyAscii = 0
        End Select

        If e.KeyChar = "." Then
            KeyAscii = Asc(",")
        End If

        If txtPrzBaseIvaEsclusa.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And (txtPrzBaseIvaEsclusa.Text.IndexOf(",") > 0) = True Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)
        ' Emptying the hidden base on any keystroke tells the LostFocus handler to compute from
        ' the typed value rather than the stored 4-decimal one.
        txtPrzBase4Dec.Text = Nothing
    End Sub

    Private Sub txtPrzBaseIvato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrzBaseIvato.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 48 To 57, 24, 8, 44
            Case Else
                KeyAscii = 0
        End Select

        If e.KeyChar = "." Then
            KeyAscii = Asc(",")
        End If

        If txtPrzBaseIvato.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And (txtPrzBaseIvato.Text.IndexOf(",") > 0) = True Then
            KeyAscii = 0
        End If

        ' This handler does not clear the hidden base, because its LostFocus always rebuilds that
        ' value from the gross figure.
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtPercRicarico_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercRicarico.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 48 To 57, 24, 8, 44
            Case Else
                KeyAscii = 0
        End Select

        If e.KeyChar = "." Then
            KeyAscii = Asc(",")
        End If

        If txtPercRicarico.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And (txtPercRicarico.Text.IndexOf(",") > 0) = True Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtRicaricoFisso_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRicaricoFisso.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 48 To 57, 24, 8, 44
            Case Else
                KeyAscii = 0
        End Select

        If e.KeyChar = "." Then
            KeyAscii = Asc(",")
        End If

        If txtRicaricoFisso.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And (txtRicaricoFisso.Text.IndexOf(",") > 0) = True Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtSconto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 48 To 57, 24, 8, 44
            Case Else
                KeyAscii = 0
        End Select

        If e.KeyChar = "." Then
            KeyAscii = Asc(",")
        End If

        If txtSconto.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And (txtSconto.Text.IndexOf(",") > 0) = True Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub


    Private Sub txtPrzListinoIvaEscl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrzListinoIvaEscl.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 48 To 57, 24, 8, 44
            Case Else
                KeyAscii = 0
        End Select

        If e.KeyChar = "." Then
            KeyAscii = Asc(",")
        End If

        If txtPrzListinoIvaEscl.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And (txtPrzListinoIvaEscl.Text.IndexOf(",") > 0) = True Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtPrzListinoIvaIncl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrzListinoIvaIncl.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)
        Select Case KeyAscii
            Case 48 To 57, 24, 8, 44
            Case Else
                KeyAscii = 0
        End Select

        If e.KeyChar = "." Then
            KeyAscii = Asc(",")
        End If

        If txtPrzListinoIvaIncl.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And (txtPrzListinoIvaIncl.Text.IndexOf(",") > 0) = True Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtPercRicarico_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPercRicarico.GotFocus
        YellowColor(txtPercRicarico)
    End Sub

    Private Sub txtRicaricoFisso_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtRicaricoFisso.GotFocus
        YellowColor(txtRicaricoFisso)
    End Sub

    Private Sub txtSconto_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtSconto.GotFocus
        YellowColor(txtSconto)
    End Sub

    Private Sub txtPrzListinoIvaEscl_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPrzListinoIvaEscl.GotFocus
        YellowColor(txtPrzListinoIvaEscl)
    End Sub

    Private Sub txtPrzListinoIvaIncl_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPrzListinoIvaIncl.GotFocus
        YellowColor(txtPrzListinoIvaIncl)
    End Sub

    ''' <summary>
    ''' Re-normalises the markup to two decimals with the "%" suffix that
    ''' CalcolaPrezzoLisitinoFinale strips off again.
    ''' </summary>
    Private Sub txtPercRicarico_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPercRicarico.LostFocus
        WhiteColor(txtPercRicarico)
        PuntoComeVirgolaDecimale(txtPercRicarico)

        Dim val As Decimal

        If Len2(txtPercRicarico.Text) = 0 Then
            val = 0
        Else
            If txtPercRicarico.Text = "," Then
                val = 0
            Else
                val = Convert.ToDecimal(CleanInput(txtPercRicarico.Text))
            End If
        End If

        txtPercRicarico.Text = FormatNumber(val, 2) & "%"

        Call CalcolaPrezzoLisitinoFinale()
    End Sub

    ''' <summary>
    ''' Formats the fixed amount to price decimals with no suffix, which is why it is read without
    ''' CleanInput.
    ''' </summary>
    Private Sub txtRicaricoFisso_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtRicaricoFisso.LostFocus
        WhiteColor(txtRicaricoFisso)
        PuntoComeVirgolaDecimale(txtRicaricoFisso)

        Dim val As Decimal
        If Len2(txtRicaricoFisso.Text) = 0 Then
            val = 0
        Else
            If txtRicaricoFisso.Text = "," Then
                val = 0
            Else
                val = Convert.ToDecimal(txtRicaricoFisso.Text)
            End If
        End If

        txtRicaricoFisso.Text = FormatNumber(val, SQL_intNumDecPrz)

        Call CalcolaPrezzoLisitinoFinale()
    End Sub

    ''' <summary>
    ''' The discount is shown with no decimals, so a fractional value is rounded in the box, and
    ''' that rounded figure is what the recalculation reads.
    ''' </summary>
    Private Sub txtSconto_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtSconto.LostFocus
        WhiteColor(txtSconto)
        PuntoComeVirgolaDecimale(txtSconto)

        Dim val As Single
        If Len2(txtSconto.Text) = 0 Then
            val = 0
        Else
            If txtSconto.Text = "," Then
                val = 0
            Else
                val = Convert.ToSingle(Convert.ToSingle(CleanInput(txtSconto.Text)))
            End If
        End If

        txtSconto.Text = FormatNumber(val, 0) & "%"

        Call CalcolaPrezzoLisitinoFinale()
    End Sub

    ''' <summary>
    ''' Only re-formats the text to price decimals. Nothing is recalculated from this box.
    ''' </summary>
    Private Sub txtPrzListinoIvaEscl_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPrzListinoIvaEscl.LostFocus
        WhiteColor(txtPrzListinoIvaEscl)
        Dim val As Decimal
        If Len2(txtPrzListinoIvaEscl.Text) = 0 Then
            val = 0
        Else
            val = CDec(txtPrzListinoIvaEscl.Text)
        End If

        txtPrzListinoIvaEscl.Text = FormatNumber(val, SQL_intNumDecPrz)
    End Sub

    Private Sub txtPrzListinoIvaIncl_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPrzListinoIvaIncl.LostFocus
        WhiteColor(txtPrzListinoIvaIncl)
        Dim val As Decimal
        If Len2(txtPrzListinoIvaIncl.Text) = 0 Then
            val = 0
        Else
            val = CDec(txtPrzListinoIvaIncl.Text)
        End If

        txtPrzListinoIvaIncl.Text = FormatNumber(val, SQL_intNumDecPrz)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        AggiornaListinoDatagridFormArticoli()
    End Sub

    ''' <summary>
    ''' Closes without touching the owner grid, so every change made in the dialog is discarded.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
#End Region

End Class
