Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Bukimedia.PrestaSharp.Factories
''' <summary>
''' The dialog collects a markup, a fixed amount, discounts and an optional VAT code, then runs a
''' chain of BackgroundWorkers. One first pass writes list prices, using BckPrzBaseFornitore or
''' BcgPrzBaseNoFornitore. BackgroundArrotonda may then round them, and BackgroundPrzVB finally
''' passes them to AggiornaListiniInARTICOLI_POS_VB. Each worker starts the next one from its
''' RunWorkerCompleted handler, so the passes never overlap. The form fields intIDListino,
''' indicePrzBase, intIDCodiceIva and contaArticoliInCOllection carry the choices and the article
''' count between the UI and the passes.
''' </summary>
Public Class FrmAggiornaListini
    ''' <summary>
    ''' intIDListino is the target list, kept in step with cmbListinoDaAggiornare. indicePrzBase is
    ''' the SelectedIndex of cmbCopiaPrezziDa: 0 means the supplier price, and any n above 0 is the
    ''' position of the source list, whose IDListino RicavaIDListinoDaIndice looks up. intIDCodiceIva is the VAT code applied when
    ''' opzAggAliqIva is checked. The workers read these fields from their background threads, so
    ''' they must not change while a pass is running.
    ''' </summary>
    Dim intIDArt, intIDCodiceIva, indicePrzBase, intIDListino, numRiga As Integer
    ''' <summary>
    ''' Filled only by InizializzaForm; the update passes iterate
    ''' VariabiliGlobali.CollectionArtInDoc instead.
    ''' </summary>
    Dim ArticoliSelezionati As New Collection
    ''' <summary>
    ''' Set by whichever first-pass worker runs, from VariabiliGlobali.CollectionArtInDoc.Count.
    ''' Every ProgressChanged handler uses it as the bar maximum, so the rounding pass and the
    ''' counter pass rely on the first pass having set it.
    ''' </summary>
    Dim contaArticoliInCOllection As Integer


    ''' <summary>
    ''' The opener calls this before showing the form; it only decides what the read-only count box
    ''' shows.
    ''' </summary>
    Public Sub InizializzaForm(ByVal NumartSelezionati As Collection, ByVal intIDArticolo As Integer)

        ' A non-zero intIDArticolo means a single article: the box shows 1 and NumartSelezionati
        ' is neither stored nor counted.
        If Not intIDArticolo = 0 Then
            txtArticoliSelezionati.Text = 1
            Exit Sub
        End If

        ' The collection is kept by reference and its Count is displayed, e.g. 120 selected
        ' articles show 120.
        ArticoliSelezionati = NumartSelezionati
        txtArticoliSelezionati.Text = ArticoliSelezionati.Count

    End Sub

    ''' <summary>
    ''' CancelAsync only sets CancellationPending. Each DoWork reads it once, before its loop, and
    ''' then completes with e.Cancelled True and the cancellation message. BackgroundPrzVB is not
    ''' asked to cancel here.
    ''' </summary>
    Private Sub FrmAggiornaListini_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If BckPrzBaseFornitore.IsBusy = True Then
            ' Both flags are True from the designer and again from each DoWork, so this test
            ' passes whenever the worker is busy.
            If BckPrzBaseFornitore.WorkerSupportsCancellation Then


                BckPrzBaseFornitore.CancelAsync()
            End If
        End If

        If BcgPrzBaseNoFornitore.IsBusy = True Then
            If BcgPrzBaseNoFornitore.WorkerSupportsCancellation Then


                BcgPrzBaseNoFornitore.CancelAsync()
            End If
        End If

        If BackgroundArrotonda.IsBusy = True Then
            If BackgroundArrotonda.WorkerSupportsCancellation Then


                BackgroundArrotonda.CancelAsync()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The order matters: the list combo must be bound before intIDListino is read. Checking
    ''' opzCopiaPrezzoDa then fills the source combo, which uses intIDListino.
    ''' </summary>
    Private Sub FrmAggiornaListini_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = VariabiliGlobali.IconaProgramma()

        ' The company parameter bitArrotondaListiniVendita decides whether rounding is offered.
        ' When it is off, the box is hidden and unchecked, so the RunWorkerCompleted handlers skip
        ' BackgroundArrotonda.
        If VariabiliGlobali.cl.sqlScalar_bit("SELECT bitArrotondaListiniVendita FROM TAB_PARAMETRI ") = True Then
            chkArrotonda.Visible = True
            chkArrotonda.Checked = True
        Else
            chkArrotonda.Visible = False
            chkArrotonda.Checked = False
        End If

        ' After binding, SelectedValue is the IDListino of the first enabled list. With no enabled
        ' list it is Nothing, which converts to 0.
        PopolaCmbListinoDaAggiornare()
        intIDListino = cmbListinoDaAggiornare.SelectedValue
        txtIDListinoDaAgg.Text = intIDListino

        ' The designer leaves this box unchecked, so setting it here raises CheckedChanged. That
        ' runs SelezionaCopiaPrezzoDa, which builds cmbCopiaPrezziDa and preselects "Prezzo
        ' Fornitore".
        opzCopiaPrezzoDa.Checked = True


        PopolaCmbIva()
        ' intIDCodiceIva is still 0 on first load. The company default is loaded only when
        ' opzAggAliqIva is clicked.
        cmbCodiceIVA.SelectedValue = intIDCodiceIva

        ' These are the same formats the LostFocus handlers restore: the markup gets two decimals
        ' and a '%', e.g. "0,00%". The fixed amount uses SQL_intNumDecPrz decimals, and discounts
        ' are whole numbers with '%'.
        txtPercRicarico.Text = FormatNumber(0, 2) & "%"
        txtRicaricoFisso.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz())
        txtSconto.Text = FormatNumber(0, 0) & "%"
        txtSconto2.Text = FormatNumber(0, 0) & "%"
        txtSconto3.Text = FormatNumber(0, 0) & "%"

        'CONTROLLO CHE SUL DB CI SIANO LE COLONNE NECESSARIE ALL'UTILIZZO DEL FORM
        Dim intEsistColonnaInDB As Integer

        ' BckPrzBaseFornitore_DoWork marks rows through the seleziona column, so the column must
        ' exist before any pass runs. verificaEsistColonnaInDB returns 0 when it is missing.
        intEsistColonnaInDB = verificaEsistColonnaInDB("TabListiniPrezzi", "seleziona")

        If intEsistColonnaInDB = 0 Then
            'AGGIUNGE colonna in TabListiniPrezzi
            CreaColonnaInDB("TabListiniPrezzi", "seleziona", "bit NULL")

            ' The new column is nullable. Setting every row to 0 gives the unmarked starting state
            ' that the marking pass expects.
            VariabiliGlobali.cl._sql_comando("UPDATE TabListiniPrezzi " _
                     & "SET [seleziona] = 0 ", "")
        End If


    End Sub

    ''' <summary>
    ''' Binds the VAT combo to TabellaCodiciIva, so SelectedValue is an IDCodiceIva and the text
    ''' shown is the Descrizione. Rebinding resets the selection, so callers set SelectedValue
    ''' afterwards.
    ''' </summary>
    Sub PopolaCmbIva()

        Dim dsCodiceIva As New DataSet
        dsCodiceIva = SQL_DSTabellaCodiciIva(Nothing)
        cmbCodiceIVA.DataSource = dsCodiceIva.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"

    End Sub

    ''' <summary>
    ''' Binds the target combo to the enabled lists, so SelectedValue is an IDListino.
    ''' </summary>
    Sub PopolaCmbListinoDaAggiornare()
        'POPOLA LA CMB LISTINO DA AGGIORNARE
        'CON TUTTI I LISTINI ATTIVI

        Dim Filtro As String
        Dim Abilitato As Boolean
        Abilitato = True

        ' Concatenating the Boolean produces the text "True", so the filter reads AND abilitato =
        ' 'True'.
        Filtro = " AND abilitato = '" & Abilitato & "'"

        Dim dsListini As New DataSet
        dsListini = ModSQL_TabListiniDescrizione.SQL_DSTabListiniDescrizione(Filtro)
        cmbListinoDaAggiornare.DataSource = dsListini.Tables("TabListiniDescrizione")
        cmbListinoDaAggiornare.DisplayMember = "Descrizione"
        cmbListinoDaAggiornare.ValueMember = "IDListino"

    End Sub

    ''' <summary>
    ''' Rebuilds the source combo from scratch. Index 0 is always "Prezzo Fornitore", followed by
    ''' the enabled lists in the order the query returns them. The target list appears among them
    ''' too, which btnOK_Click checks against.
    ''' </summary>
    Sub AggiornaCmbCopiaPrezziDa()

        cmbCopiaPrezziDa.Items.Clear()
        cmbCopiaPrezziDa.Items.Add("Prezzo Fornitore")

        Dim NomeListino As String
        Dim Filtro As String
        Dim Abilitato As Boolean
        Abilitato = True

        Filtro = " AND abilitato = '" & Abilitato & "'"
        Dim intContaRecord As Integer
        Dim dsListini As New DataSet
        dsListini = ModSQL_TabListiniDescrizione.SQL_DSTabListiniDescrizione(Filtro)
        ' Each Descrizione is added as plain text, so this combo has no ValueMember and its
        ' position is the only key the rest of the form uses.
        For intContaRecord = 0 To (dsListini.Tables(0).Rows.Count - 1) Step 1
            NomeListino = dsListini.Tables(0).Rows(intContaRecord).Item("Descrizione")
            cmbCopiaPrezziDa.Items.Add(NomeListino)
        Next
        ' Mirrors the current index into the hidden txtIndicePrzBase.
        txtIndicePrzBase.Text = indicePrzBase
    End Sub

    ''' <summary>
    ''' Returns the IDListino of the list shown at position indice (above 0) of cmbCopiaPrezziDa.
    ''' </summary>
    Private Function RicavaIDListinoDaIndice(ByVal indice As Integer) As Integer
        Dim Abilitato As Boolean = True
        Dim dsListini As DataSet = ModSQL_TabListiniDescrizione.SQL_DSTabListiniDescrizione(" AND abilitato = '" & Abilitato & "'")
        Return CInt(dsListini.Tables(0).Rows(indice - 1).Item("IDListino"))
    End Function

    ''' <summary>
    ''' Keeps intIDListino in step with the target combo, including selection changes made by data
    ''' binding.
    ''' </summary>
    Private Sub cmbListinoDaAggiornare_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbListinoDaAggiornare.SelectedIndexChanged

        ' SelectedValue can be a non-numeric object while the combo is being bound. A failed
        ' conversion is swallowed and leaves intIDListino unchanged.
        Try

            intIDListino = cmbListinoDaAggiornare.SelectedValue
            txtIDListinoDaAgg.Text = intIDListino

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Filters keystrokes so the box accepts only digits, one decimal comma, backspace and
    ''' character 24.
    ''' </summary>
    Private Sub txtPercRicarico_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercRicarico.KeyPress

        '*********************************************************************
        'CONTROLLO LA PRESENZA DI LETTERE SPECIALI O ALTRI CARATTERI STRANI
        'DIVERSI DA QUELLI AMMESSI
        '*********************************************************************

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        ' Below '0' (48), only backspace (8), 24, '.' and ',' pass; everything above '9' (57) is
        ' rejected. '%' (37) and '-' (45) are rejected as well, so only non-negative numbers can
        ' be typed.
        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        '********************
        If e.KeyChar = "." Then
            ' A typed '.' becomes ',' (44), the separator the LostFocus handlers and the workers
            ' parse. Typing 1.5 therefore shows 1,5.
            KeyAscii = 44
        End If

        ' A comma cannot be the first character, so the box never starts with a bare separator.
        If txtPercRicarico.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If


        ' IndexOf above 0 finds a comma already past the first position. The previous check
        ' already keeps a comma out of the first position.
        If KeyAscii = 44 And txtPercRicarico.Text.IndexOf(",") > 0 Then
            'L'UTENTE HA DIGITATO LA VIRGOLA E C'è GIA QUELLA VIRGOLA NEL TEXTBOX
            'QUINDI BISOGNA BLOCCARE L'INPUT
            KeyAscii = 0
        End If

        ' Rejected keys are replaced by character 0 instead of setting e.Handled.
        e.KeyChar = Chr(KeyAscii)

        '*********************************************************************

    End Sub

    ''' <summary>
    ''' Same filter as txtPercRicarico_KeyPress, applied to the fixed amount box.
    ''' </summary>
    Private Sub txtRicaricoFisso_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRicaricoFisso.KeyPress

        '*********************************************************************
        'CONTROLLO LA PRESENZA DI LETTERE SPECIALI O ALTRI CARATTERI STRANI
        'DIVERSI DA QUELLI AMMESSI
        '*********************************************************************

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        '********************
        If e.KeyChar = "." Then
            KeyAscii = 44
        End If

        If txtRicaricoFisso.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If


        If KeyAscii = 44 And txtRicaricoFisso.Text.IndexOf(",") > 0 Then
            'L'UTENTE HA DIGITATO LA VIRGOLA E C'è GIA QUELLA VIRGOLA NEL TEXTBOX
            'QUINDI BISOGNA BLOCCARE L'INPUT
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)

        '*********************************************************************

    End Sub


    ''' <summary>
    ''' Same filter as txtPercRicarico_KeyPress, applied to the first discount box.
    ''' </summary>
    Private Sub txtSconto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto.KeyPress

        '*********************************************************************
        'CONTROLLO LA PRESENZA DI LETTERE SPECIALI O ALTRI CARATTERI STRANI
        'DIVERSI DA QUELLI AMMESSI
        '*********************************************************************

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        '********************
        If e.KeyChar = "." Then
            KeyAscii = 44
        End If

        If txtSconto.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If


        If KeyAscii = 44 And txtSconto.Text.IndexOf(",") > 0 Then
            'L'UTENTE HA DIGITATO LA VIRGOLA E C'è GIA QUELLA VIRGOLA NEL TEXTBOX
            'QUINDI BISOGNA BLOCCARE L'INPUT
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)

        '*********************************************************************

    End Sub

    ''' <summary>
    ''' Same filter for the second discount box, which the designer keeps hidden.
    ''' </summary>
    Private Sub txtSconto2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto2.KeyPress

        '*********************************************************************
        'CONTROLLO LA PRESENZA DI LETTERE SPECIALI O ALTRI CARATTERI STRANI
        'DIVERSI DA QUELLI AMMESSI
        '*********************************************************************

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        '********************
        If e.KeyChar = "." Then
            KeyAscii = 44
        End If

        If txtSconto2.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If


        If KeyAscii = 44 And txtSconto2.Text.IndexOf(",") > 0 Then
            'L'UTENTE HA DIGITATO LA VIRGOLA E C'è GIA QUELLA VIRGOLA NEL TEXTBOX
            'QUINDI BISOGNA BLOCCARE L'INPUT
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)

        '*********************************************************************

    End Sub


    ''' <summary>
    ''' Same filter for the third discount box, which the designer keeps hidden.
    ''' </summary>
    Private Sub txtSconto3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto3.KeyPress

        '*********************************************************************
        'CONTROLLO LA PRESENZA DI LETTERE SPECIALI O ALTRI CARATTERI STRANI
        'DIVERSI DA QUELLI AMMESSI
        '*********************************************************************

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        '********************
        If e.KeyChar = "." Then
            KeyAscii = 44
        End If

        If txtSconto3.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If


        If KeyAscii = 44 And txtSconto3.Text.IndexOf(",") > 0 Then
            'L'UTENTE HA DIGITATO LA VIRGOLA E C'è GIA QUELLA VIRGOLA NEL TEXTBOX
            'QUINDI BISOGNA BLOCCARE L'INPUT
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)

        '*********************************************************************

    End Sub


    ''' <summary>
    ''' YellowColor on entry is paired with WhiteColor in the matching LostFocus handler. The same
    ''' pairing is used for every numeric box.
    ''' </summary>
    Private Sub txtPercRicarico_GotFocus(sender As Object, e As EventArgs) Handles txtPercRicarico.GotFocus
        YellowColor(txtPercRicarico)
    End Sub

    Private Sub txtRicaricoFisso_GotFocus(sender As Object, e As EventArgs) Handles txtRicaricoFisso.GotFocus
        YellowColor(txtRicaricoFisso)
    End Sub

    Private Sub txtSconto2_GotFocus(sender As Object, e As EventArgs) Handles txtSconto2.GotFocus
        YellowColor(txtSconto2)
    End Sub

    Private Sub txtSconto3_GotFocus(sender As Object, e As EventArgs) Handles txtSconto3.GotFocus
        YellowColor(txtSconto3)
    End Sub

    Private Sub txtSconto_GotFocus(sender As Object, e As EventArgs) Handles txtSconto.GotFocus
        YellowColor(txtSconto)
    End Sub

    ''' <summary>
    ''' Normalises the markup text. Empty text or a lone ',' becomes 0; otherwise the '%' is
    ''' stripped and the rest is converted. For example, "12,5%" becomes "12,50%".
    ''' </summary>
    Private Sub txtPercRicarico_LostFocus(sender As Object, e As EventArgs) Handles txtPercRicarico.LostFocus

        Dim valuta As Decimal
        WhiteColor(txtPercRicarico)
        PuntoComeVirgolaDecimale(txtPercRicarico)

        If VerificaLunghezzaNulla.Len2(txtPercRicarico.Text) = 0 Then
            valuta = 0
        ElseIf txtPercRicarico.Text = "," Then
            valuta = 0
        Else
            ' CleanInput returns a String, and assigning it to a Decimal converts it with the
            ' current culture. With ',' as the decimal separator, "12,5" becomes 12.5.
            valuta = CleanInput(txtPercRicarico.Text)

        End If

        ' The '%' added here is the one CleanInput removes again in the workers.
        txtPercRicarico.Text = FormatNumber(valuta, 2) & "%"

    End Sub


    ''' <summary>
    ''' The fixed amount gets no '%'. It is formatted with SQL_intNumDecPrz decimals, so "5" becomes
    ''' "5,00" when that call returns 2.
    ''' </summary>
    Private Sub txtRicaricoFisso_LostFocus(sender As Object, e As EventArgs) Handles txtRicaricoFisso.LostFocus

        Dim valuta As Decimal

        WhiteColor(txtRicaricoFisso)
        PuntoComeVirgolaDecimale(txtRicaricoFisso)

        If VerificaLunghezzaNulla.Len2(txtRicaricoFisso.Text) = 0 Then
            valuta = 0
        ElseIf txtRicaricoFisso.Text = "," Then
            valuta = 0
        Else
            ' This is an implicit String-to-Decimal conversion with the current culture.
            valuta = txtRicaricoFisso.Text
        End If

        txtRicaricoFisso.Text = FormatNumber(valuta, ModSQL_TabParametri.SQL_intNumDecPrz())

    End Sub

    ''' <summary>
    ''' Discounts are held as Single and shown with no decimals, so FormatNumber rounds them. For
    ''' example, "12,6" is shown as "13%", and that rounded text is what the workers read later.
    ''' </summary>
    Private Sub txtSconto_LostFocus(sender As Object, e As EventArgs) Handles txtSconto.LostFocus
        Dim valuta As Single
        WhiteColor(txtSconto)
        PuntoComeVirgolaDecimale(txtSconto)

        If VerificaLunghezzaNulla.Len2(txtSconto.Text) = 0 Then
            valuta = 0
        ElseIf txtSconto.Text = "," Then
            valuta = 0
        Else
            valuta = Convert.ToSingle(CleanInput(txtSconto.Text))

        End If

        txtSconto.Text = FormatNumber(valuta, 0) & "%"
    End Sub

    ''' <summary>
    ''' txtSconto2 and txtSconto3 are hidden by the designer, so their "0%" defaults are normally
    ''' what the workers read.
    ''' </summary>
    Private Sub txtSconto2_LostFocus(sender As Object, e As EventArgs) Handles txtSconto2.LostFocus
        Dim valuta As Single
        WhiteColor(txtSconto2)
        If VerificaLunghezzaNulla.Len2(txtSconto2.Text) = 0 Then
            valuta = 0
        Else
            valuta = Convert.ToSingle(CleanInput(txtSconto2.Text))
        End If
        txtSconto2.Text = FormatNumber(valuta, 0) & "%"
    End Sub

    Private Sub txtSconto3_LostFocus(sender As Object, e As EventArgs) Handles txtSconto3.LostFocus
        Dim valuta As Single
        WhiteColor(txtSconto3)
        If VerificaLunghezzaNulla.Len2(txtSconto3.Text) = 0 Then
            valuta = 0
        Else
            valuta = Convert.ToSingle(CleanInput(txtSconto3.Text))
        End If
        txtSconto3.Text = FormatNumber(valuta, 0) & "%"
    End Sub

    ''' <summary>
    ''' Only '%' is removed; any other character passes through, e.g. "15,00%" gives "15,00".
    ''' </summary>
    Function CleanInput(strIn As String) As String
        ' Replace invalid characters with empty strings. 
        Return Replace(strIn, "%", "")
    End Function

    ''' <summary>
    ''' Restores the same default texts and formats that Load sets.
    ''' </summary>
    Sub AzzeraCampiNumerici()

        txtRicaricoFisso.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz())
        txtPercRicarico.Text = FormatNumber(0, 2) & "%"
        txtSconto.Text = FormatNumber(0, 0) & "%"

        txtSconto2.Text = FormatNumber(0, 0) & "%"
        txtSconto3.Text = FormatNumber(0, 0) & "%"

    End Sub

    ''' <summary>
    ''' Any toggle of the copy option goes through SelezionaCopiaPrezzoDa.
    ''' </summary>
    Private Sub opzCopiaPrezzoDa_CheckedChanged(sender As Object, e As EventArgs) Handles opzCopiaPrezzoDa.CheckedChanged
        SelezionaCopiaPrezzoDa()
    End Sub

    ''' <summary>
    ''' Switches between copying from a source and updating the target list from its own price.
    ''' </summary>
    Sub SelezionaCopiaPrezzoDa()

        If opzCopiaPrezzoDa.Checked = True Then

            ' Auto-update is offered only together with a copy source, and it is checked again
            ' each time the option is turned on.
            opzAggAutomPrezzo.Enabled = True
            opzAggAutomPrezzo.Checked = True

            AggiornaCmbCopiaPrezziDa()
            cmbCopiaPrezziDa.Enabled = True

            ' Setting Text on a DropDownList selects the matching item and raises
            ' SelectedIndexChanged, which recomputes indicePrzBase. When indicePrzBase is already
            ' above 0, the name looked up from intIDListino is the one selected.
            If indicePrzBase > 0 Then
                cmbCopiaPrezziDa.Text = ModSQL_TabListiniDescrizione.RicavaNomeListino(intIDListino)
            Else
                cmbCopiaPrezziDa.Text = "Prezzo Fornitore"
            End If

        Else
            ' Unchecked means BcgPrzBaseNoFornitore_DoWork takes the target list's own current
            ' price as its base, so the index is reset to 0. opzAggAutomPrezzo is only disabled,
            ' not unchecked, and its Checked value is still written to AggAutomDaPrzBase.
            indicePrzBase = 0
            cmbCopiaPrezziDa.Enabled = False
            ' Clearing the text raises SelectedIndexChanged with empty text, which also yields 0.
            cmbCopiaPrezziDa.Text = Nothing
            txtIndicePrzBase.Text = indicePrzBase
            opzAggAutomPrezzo.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Turns the source choice into indicePrzBase.
    ''' </summary>
    Private Sub cmbCopiaPrezziDa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCopiaPrezziDa.SelectedIndexChanged

        ' Empty text maps to 0, the supplier price. For example, "Prezzo Fornitore" gives 0 and
        ' the second list in the combo gives 2.
        If Len2(cmbCopiaPrezziDa.Text) = 0 Then
            indicePrzBase = 0
        Else
            indicePrzBase = cmbCopiaPrezziDa.SelectedIndex
        End If

        txtIndicePrzBase.Text = indicePrzBase

    End Sub

    ''' <summary>
    ''' Only refreshes the hidden ID box; intIDListino itself is set by SelectedIndexChanged.
    ''' </summary>
    Private Sub cmbListinoDaAggiornare_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbListinoDaAggiornare.SelectionChangeCommitted
        If Not Len2(cmbListinoDaAggiornare.Text) = 0 Then
            txtIDListinoDaAgg.Text = CInt(cmbListinoDaAggiornare.SelectedValue)
        End If

    End Sub

    ''' <summary>
    ''' Counts the article's rows in TabListiniPrezzi across all lists, not only the target list.
    ''' </summary>
    Function VerificaEsistenzaArticoloInTabListini(ByVal intIDArt As Integer) As Boolean

        Dim Filtro As String

        Filtro = "WHERE IDArticolo = '" & intIDArt & "'"

        Dim intContaRecord As Integer
        intContaRecord = ModSQL_TabListiniPrezzi.SQL_ContaRecord_TabListiniPrezzi(Filtro)

        ' Any count of 1 or more returns True, so an article present only in another list still
        ' counts as existing.
        If intContaRecord = 0 Then
            Return False
        Else
            Return True
        End If



    End Function

    ''' <summary>
    ''' Click fires after the checkbox has toggled, so Checked already holds the new state.
    ''' </summary>
    Private Sub opzAggAliqIva_Click(sender As Object, e As EventArgs) Handles opzAggAliqIva.Click

        If opzAggAliqIva.Checked = True Then
            cmbCodiceIVA.Enabled = True

            PopolaCmbIva()

            ' The company default AliquotaPredef for VariabiliGlobali.intIDAziendaCorrente is
            ' preselected and stored. The workers use this stored code for both IDCodiceIva and
            ' AliquotaIva.
            intIDCodiceIva = VariabiliGlobali.cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI WHERE IDAzienda = '" & VariabiliGlobali.intIDAziendaCorrente & "'", Nothing)
            cmbCodiceIVA.SelectedValue = intIDCodiceIva
        Else
            ' intIDCodiceIva keeps its last value, but the workers read it only while
            ' opzAggAliqIva is checked.
            cmbCodiceIVA.Enabled = False

            cmbCodiceIVA.Text = Nothing

        End If

    End Sub

    ''' <summary>
    ''' This is the per-article pass, used when the base is another list or the target list's own
    ''' price. For each article in VariabiliGlobali.CollectionArtInDoc it first makes sure the
    ''' target list has a row. It then sends one UPDATE for that row, and SQL Server computes Prezzo
    ''' and PrezzoIvato from a subquery source. Progress is reported once per article.
    ''' </summary>
    Private Sub BcgPrzBaseNoFornitore_DoWork(sender As Object, e As DoWorkEventArgs) Handles BcgPrzBaseNoFornitore.DoWork

        ' ReportProgress requires WorkerReportsProgress to be True; the designer already sets both
        ' flags.
        BcgPrzBaseNoFornitore.WorkerReportsProgress = True
        BcgPrzBaseNoFornitore.WorkerSupportsCancellation = True

        ' Cancellation is checked once, before any work. Once the loop starts, every article is
        ' processed.
        If BcgPrzBaseNoFornitore.CancellationPending Then
            e.Cancel = True
            ProgressBar1.Value = 0
        Else

            Dim LogFilePath As String = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & "FileLog"

            'imposto var decimal per salvare i dati da iser in tabard dal textbox
            Dim decPercRicarico, decRicaricoFisso As Decimal
            Dim singSconto1, singSconto2, singSconto3 As Single

            'RICAVO I DATI DA TXTBOX PER SALVARLI NEL DB
            If Len2(txtPercRicarico.Text) = 0 Then
                decPercRicarico = 0
            Else
                ' "10,00%" becomes "10,00" and then the Decimal 10 under a comma-decimal culture.
                ' The text boxes are read once, and the same values apply to every article.
                decPercRicarico = CleanInput(txtPercRicarico.Text)
            End If

            If Len2(txtRicaricoFisso.Text) = 0 Then
                decRicaricoFisso = 0
            Else
                ' The fixed amount carries no '%', so its text is converted directly.
                decRicaricoFisso = txtRicaricoFisso.Text
            End If

            If Len2(txtSconto.Text) = 0 Then
                singSconto1 = 0
            Else
                ' Discounts arrive already rounded to whole numbers by txtSconto_LostFocus.
                singSconto1 = CleanInput(txtSconto.Text)
            End If

            If Len2(txtSconto2.Text) = 0 Then
                singSconto2 = 0
            Else
                singSconto2 = CleanInput(txtSconto2.Text)
            End If

            If Len2(txtSconto3.Text) = 0 Then
                singSconto3 = 0
            Else
                singSconto3 = CleanInput(txtSconto3.Text)
            End If


            Dim intIDArt As Integer

            ' Stored in the field so the ProgressChanged handlers can use it as the bar maximum,
            ' and the later passes reuse it.
            contaArticoliInCOllection = VariabiliGlobali.CollectionArtInDoc.Count

            Dim intProgBar As Integer = 0

            ' The IDListino of the source list, looked up once for the whole run.
            Dim intIDListinoBase As Integer = If(indicePrzBase > 0, RicavaIDListinoDaIndice(indicePrzBase), 0)

            For Each intIDArt In VariabiliGlobali.CollectionArtInDoc

                ' These values feed only the INSERT below, for articles that have no row yet. The
                ' purchase price becomes the initial Prezzo, and CalcoloIVA of it the initial
                ' PrezzoIvato.
                Dim intIdCodIva As Integer = Mod_FunzioniSQL.SQL_IDCodIvaArt(intIDArt, 0)

                Dim decPrzAcq As Decimal = Mod_FunzioniSQL.SQL_RicavaPrzAcq(intIDArt)

                ' Both flags depend only on intIDListino, so every article inserted in one run
                ' gets the same values.
                Dim AggAutomDaPrzbase As Boolean = ModSQL_TabListiniDescrizione.VerificaAggAutomDaPrzbase(intIDListino)
                Dim PrezzoIvatoArt As Decimal = Modulo_IvaPredefinita.CalcoloIVA(decPrzAcq, intIdCodIva)
                Dim decAliquotaIva As Decimal = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIdCodIva)

                Dim PrzBaseSelezionato As Boolean = ModSQL_TabListiniDescrizione.VerificaPrzbaseSelezionato(intIDListino)

                '********************************************************************************
                'VERIFICO SE ESISTE GIA IN TabListiniPrezzi
                '********************************************************************************
                Dim strSQL As String = "SELECT COUNT(*) FROM TabListiniPrezzi WHERE  IDListino = '" & intIDListino & "' AND IDArticolo = '" & intIDArt & "'"
                Dim intCountResult As Integer = VariabiliGlobali.cl._sqlScalar_int(strSQL, Nothing)
                ' The UPDATE below matches on IDListino and IDArticolo. Inserting a missing row
                ' first means every article in the collection has a row for that UPDATE to change.
                If intCountResult = 0 Then
                    'inserisco l'articolo in TabListiniPrezzi
                    ModSQL_TabListiniPrezzi.SQL_INSERTInTabListiniPrezzi(intIDListino, intIDArt, decPrzAcq,
                                                            0,
                                                            0, 0, 0,
                                                            AggAutomDaPrzbase,
                                                            PrezzoIvatoArt,
                                                            intIdCodIva,
                                                            0,
                                                            0, False,
                                                            PrzBaseSelezionato,
                                                            decAliquotaIva)
                End If
                '********************************************************************************

                '******************************************************
                ' ESECUZIONE AGGIORNAMENTO
                '******************************************************

                'creo virgola stringa per updatare i prezzi
                Dim virgolaPrezzoRicaricoSconto1Sconto2Sconto3, VirgolaAliquotaIva, virgolaIDNuovaIva As String
                ' Rows priced by this pass are always marked as not manual.
                Dim boolManuale As Boolean
                boolManuale = False
                'VERIFICO QUAL E' LA NUOVA ALIQUOTA IVA DA IMPOSTARE

                'IVA
                If opzAggAliqIva.Checked = True Then
                    'PRENDO ALIQUOTA IVA DA COMBO
                    'QUELLA INDICATA NELLA CMB
                    VirgolaAliquotaIva = "(SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = '" & intIDCodiceIva & "')"
                    ' With the option on, the chosen code is written as a literal and its rate is
                    ' looked up by subquery. Otherwise both come from the article's current
                    ' IDCodiceIva in ARTICOLI, so a changed article VAT code is picked up.
                    virgolaIDNuovaIva = "'" & intIDCodiceIva & "'"

                Else
                    'IVA DEL PRODOTTO==>>tabellaIva==>>aliquotaIvaPerTabListini
                    VirgolaAliquotaIva = "(SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = " _
                        & "(SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "')) "


                    virgolaIDNuovaIva = "(SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "') "
                End If
                Dim strFonte As String
                Dim boolPrzBase As Boolean
                'PRENDO PREZZO FORNITORE O ACQUISTO
                If opzCopiaPrezzoDa.Checked = True Then

                    ' There are three possible sources. Index 0 takes ARTICOLI.PrezzoFornitore,
                    ' and index n above 0 takes this article's Prezzo in the list shown at
                    ' position n of cmbCopiaPrezziDa. When the option is unchecked, the article's current Prezzo in the
                    ' target list is used, so the markup builds on the existing price. If the
                    ' source row is missing or has no price, the subquery yields NULL, and the
                    ' UPDATE below leaves the target row as it is.
                    If indicePrzBase = 0 Then

                        'ARTICOLI INSERITI PRENDONO IL PREZZO FORNITORE
                        strFonte = "(SELECT PrezzoFornitore FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "')"

                    Else

                        strFonte = "(SELECT Prezzo FROM TabListiniPrezzi WHERE IDArticolo = '" & intIDArt & "'" _
                            & " AND TabListiniPrezzi.IDListino = '" & intIDListinoBase & "')"

                    End If

                    ' This flag is stored in PrzBaseSelezionato and records whether a copy source
                    ' was used.
                    boolPrzBase = True
                Else
                    strFonte = "(SELECT Prezzo FROM TabListiniPrezzi WHERE IDArticolo = '" & intIDArt & "'" _
                        & " AND TabListiniPrezzi.IDListino = '" & intIDListino & "')"

                    ' IDPrzBase is stored as 0 when the list is updated from its own price.
                    indicePrzBase = 0

                    boolPrzBase = False
                End If


                ' Convert.ToString follows the current culture, so 5,5 becomes "5,5". Swapping ','
                ' for '.' gives "5.5", which T-SQL reads as a numeric literal.
                virgolaPrezzoRicaricoSconto1Sconto2Sconto3 = System.Convert.ToString(decRicaricoFisso)
                virgolaPrezzoRicaricoSconto1Sconto2Sconto3 = virgolaPrezzoRicaricoSconto1Sconto2Sconto3.ToString().Replace(",", ".")

                Dim StrPercric, StrSconto1, StrSconto2, StrSconto3 As String

                ' The markup and the three discounts get the same culture-to-literal conversion,
                ' e.g. 12,5 becomes "12.5".
                StrPercric = System.Convert.ToString(decPercRicarico)
                StrPercric = StrPercric.ToString().Replace(",", ".")
                StrSconto1 = System.Convert.ToString(singSconto1)
                StrSconto2 = System.Convert.ToString(singSconto2)
                StrSconto3 = System.Convert.ToString(singSconto3)

                StrSconto1 = StrSconto1.ToString().Replace(",", ".")
                StrSconto2 = StrSconto2.ToString().Replace(",", ".")
                StrSconto3 = StrSconto3.ToString().Replace(",", ".")

                ' calcolo del prezzo 
                ' Aggiungi ricarico fisso al prezzo    +     calcolo il ricarico percentuale  su prz fornit/ acquisto | meno next calcolo del TOTALE ---> sconti in cascata 
                Dim virgolaprezzo As String
                ' Builds the expression (S + S*R/100 + F) - ((S + S*R/100 + F) * D1/100). S is the
                ' source subquery, R the markup percentage, F the fixed amount and D1 the first
                ' discount. For example, S = 100, R = 10, F = 5 and D1 = 20 give 115 - 23 = 92.
                ' sconto2 and sconto3 are written to their columns but do not enter this
                ' expression.
                virgolaprezzo = "((" & strFonte & "" _
                    & " + (" & strFonte & "" _
                    & " * " & StrPercric & ") / 100)" _
                    & " + " & virgolaPrezzoRicaricoSconto1Sconto2Sconto3 & ")" _
                    & " - ((((" & strFonte & "" _
                    & " + (" & strFonte & "" _
                    & " * " & StrPercric & ") / 100)" _
                    & " + " & virgolaPrezzoRicaricoSconto1Sconto2Sconto3 & ")" _
                    & " * " & StrSconto1 & ") / 100)"

                VirgolaAliquotaIva = VirgolaAliquotaIva.ToString().Replace(",", ".")
                'virgola prz ivato 1
                Dim VirgolaPrezzoIvato As String
                ' The gross price is net + net * rate / 100, so continuing the example with a rate
                ' of 22, 92 becomes 112.24. The net expression is embedded again rather than
                ' reading the new Prezzo, because every SET expression in one UPDATE sees the
                ' row's values from before the statement.
                VirgolaPrezzoIvato = "((" & virgolaprezzo & ") + (((" & virgolaprezzo & ") * (" & VirgolaAliquotaIva & ")) / 100))"

                'UPDATE TabListiniPrezzi
                Dim Conn As SqlConnection
                ' A new connection is opened and closed for every article.
                Conn = New SqlConnection(GetConnectionString())
                Try
                Conn.Open()

                Dim CommandText As String


                ' The markup, fixed amount and discounts are written as quoted text, and SQL
                ' Server converts them to the column types. The Boolean flags are concatenated as
                ' 'True' or 'False'. The WHERE clause limits the statement to this article's row
                ' in the target list, and only when the source subquery gives a price.
                CommandText = "UPDATE TabListiniPrezzi " _
                    & " SET [Prezzo] = " & virgolaprezzo _
                    & ",[PrezzoIvato] = " & VirgolaPrezzoIvato _
                    & ",[IDCodiceIva] = " & virgolaIDNuovaIva _
                    & " ,[percRicarico] = '" & StrPercric _
                    & "',[ImportoFisso] = '" & virgolaPrezzoRicaricoSconto1Sconto2Sconto3 _
                    & "',[sconto1] = '" & StrSconto1 _
                    & "',[sconto2] = '" & StrSconto2 _
                    & "',[sconto3] = '" & StrSconto3 _
                    & "',[AggAutomDaPrzBase] = '" & System.Convert.ToBoolean(opzAggAutomPrezzo.Checked) _
                    & "',[IDPrzBase] = '" & If(indicePrzBase > 0, intIDListinoBase, 0) _
                    & "',[Manuale] = '" & boolManuale _
                    & "',[PrzBaseSelezionato] = '" & System.Convert.ToBoolean(boolPrzBase) _
                    & "',[AliquotaIva] = " & VirgolaAliquotaIva _
                    & "  WHERE IDListino = '" & intIDListino & "' AND IDArticolo = '" & intIDArt & "'" _
                    & " AND " & strFonte & " IS NOT NULL"

                Dim Command As New SqlCommand(CommandText, Conn)
                Command.ExecuteNonQuery()
                Finally
                Conn.Close()
                End Try
                ' This count of processed articles, not a percentage, is what ReportProgress
                ' passes on.
                intProgBar = intProgBar + 1

                'IMPLEMENTAZIONE PRESTASHOP
                If VariabiliGlobali._ServAttivoPrestaShop = 1 Then
                    ' When VariabiliGlobali._ServAttivoPrestaShop is 1, ReimpStatoSincrPrestaShop
                    ' is called for each updated article. No other pass in this form makes that
                    ' call.
                    ReimpStatoSincrPrestaShop(intIDArt)
                End If

                ' ProgressChanged runs on the UI thread, so the bar and label are updated there.
                BcgPrzBaseNoFornitore.ReportProgress(intProgBar)
            Next
            '*******************************************************************************************
            '*******************************************************************************************

        End If
    End Sub

    ''' <summary>
    ''' Maximum is set before Value, so Value stays in range as the count runs from 1 up to
    ''' contaArticoliInCOllection. For example, 37 of 120 articles shows "Stato aggiornamento: 37 /
    ''' 120".
    ''' </summary>
    Private Sub BcgPrzBaseNoFornitore_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BcgPrzBaseNoFornitore.ProgressChanged

        lblAvanzamento.Visible = True
        ProgressBar1.Visible = True

        ProgressBar1.Maximum = contaArticoliInCOllection
        ProgressBar1.Value = e.ProgressPercentage
        lblAvanzamento.Text = "Stato aggiornamento: " & e.ProgressPercentage & " / " & contaArticoliInCOllection

    End Sub

    ''' <summary>
    ''' This is the set-based pass, used when the base is the supplier price. It first clears
    ''' seleziona on every TabListiniPrezzi row. For each article it then inserts any missing target
    ''' row and sets seleziona = 1 on the article's rows. A single UPDATE then reprices the marked
    ''' rows of the target list, and seleziona is cleared again. The progress bar therefore tracks
    ''' only the marking loop.
    ''' </summary>
    Private Sub BckPrzBaseFornitore_DoWork(sender As Object, e As DoWorkEventArgs) Handles BckPrzBaseFornitore.DoWork

        BckPrzBaseFornitore.WorkerReportsProgress = True
        BckPrzBaseFornitore.WorkerSupportsCancellation = True

        'Se è stata premuta annulla
        If BckPrzBaseFornitore.CancellationPending Then
            ' The set-based work, including the initial clearing of seleziona, runs only when
            ' cancellation was not pending at start.
            e.Cancel = True
            ProgressBar1.Value = 0
        Else

            'AZZERO COLONNA SELEZIONA DA TABLISTINIPREZZI
            VariabiliGlobali.cl.UpdateSql("UPDATE TabListiniPrezzi " _
                                  & "SET [seleziona] = 0 ", GetConnectionString())

            'imposto var decimal per salvare i dati da iser in tabard dal textbox
            Dim decPercRicarico, decRicaricoFisso As Decimal
            ' The parameters are read from the text boxes exactly as in
            ' BcgPrzBaseNoFornitore_DoWork and are shared by the single UPDATE.
            Dim singSconto1, singSconto2, singSconto3 As Single

            'RICAVO I DATI DA TXTBOX PER SALVARLI NEL DB
            If Len2(txtPercRicarico.Text) = 0 Then
                decPercRicarico = 0
            Else
                decPercRicarico = CleanInput(txtPercRicarico.Text)
            End If

            If Len2(txtRicaricoFisso.Text) = 0 Then
                decRicaricoFisso = 0
            Else
                decRicaricoFisso = txtRicaricoFisso.Text
            End If

            If Len2(txtSconto.Text) = 0 Then
                singSconto1 = 0
            Else
                singSconto1 = CleanInput(txtSconto.Text)
            End If

            If Len2(txtSconto2.Text) = 0 Then
                singSconto2 = 0
            Else
                singSconto2 = CleanInput(txtSconto2.Text)
            End If

            If Len2(txtSconto3.Text) = 0 Then
                singSconto3 = 0
            Else
                singSconto3 = CleanInput(txtSconto3.Text)
            End If


            Dim intIDArt As Integer

            ' This is the maximum the progress bar uses for this pass and for the passes that
            ' follow.
            contaArticoliInCOllection = VariabiliGlobali.CollectionArtInDoc.Count
            Dim intProgBar As Integer = 0


            ' The insert-if-missing step runs per article, so every article in the collection has
            ' a target row for the marking to reach.
            For Each intIDArt In VariabiliGlobali.CollectionArtInDoc

                Dim intIdCodIva As Integer = Mod_FunzioniSQL.SQL_IDCodIvaArt(intIDArt, 0)

                Dim decPrzAcq As Decimal = Mod_FunzioniSQL.SQL_RicavaPrzAcq(intIDArt)

                Dim AggAutomDaPrzbase As Boolean = ModSQL_TabListiniDescrizione.VerificaAggAutomDaPrzbase(intIDListino)
                Dim PrezzoIvatoArt As Decimal = Modulo_IvaPredefinita.CalcoloIVA(decPrzAcq, intIdCodIva)
                Dim decAliquotaIva As Decimal = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIdCodIva)

                Dim PrzBaseSelezionato As Boolean = ModSQL_TabListiniDescrizione.VerificaPrzbaseSelezionato(intIDListino)

                '********************************************************************************
                'VERIFICO SE ESISTE GIA IN TabListiniPrezzi
                '********************************************************************************
                Dim strSQL As String = "SELECT COUNT(*) FROM TabListiniPrezzi WHERE  IDListino = '" & intIDListino & "' AND IDArticolo = '" & intIDArt & "'"
                Dim intCountResult As Integer = VariabiliGlobali.cl._sqlScalar_int(strSQL, Nothing)
                If intCountResult = 0 Then
                    'inserisco l'articolo in TabListiniPrezzi
                    ModSQL_TabListiniPrezzi.SQL_INSERTInTabListiniPrezzi(intIDListino, intIDArt, decPrzAcq,
                                                            0,
                                                            0, 0, 0,
                                                            AggAutomDaPrzbase,
                                                            PrezzoIvatoArt,
                                                            intIdCodIva,
                                                            0,
                                                            0, False,
                                                            PrzBaseSelezionato,
                                                            decAliquotaIva)
                End If
                '********************************************************************************
                VariabiliGlobali.cl.UpdateSql("UPDATE TabListiniPrezzi " _
                                         & "SET [seleziona] = 1" _
                                         & " WHERE IDArticolo = '" & intIDArt & "'", GetConnectionString())

                ' The marking UPDATE above filters only by IDArticolo, so it flags the article's
                ' rows in every list. The final UPDATE narrows the change to the target list with
                ' its IDListino condition.
                intProgBar = intProgBar + 1

                BckPrzBaseFornitore.ReportProgress(intProgBar)
            Next

            'creo virgola stringa per updatare i prezzi
            Dim virgolaPrezzoRicaricoSconto1Sconto2Sconto3, VirgolaAliquotaIva, virgolaIDNuovaIva As String
            ' As in the per-article pass, repriced rows are always stored with Manuale False.
            Dim boolManuale As Boolean
            Dim boolPrezzoFornit As Boolean
            boolManuale = False
            'VERIFICO QUAL E' LA NUOVA ALIQUOTA IVA DA IMPOSTARE


            'IVA
            If opzAggAliqIva.Checked = True Then
                'PRENDO ALIQUOTA IVA DA COMBO
                'QUELLA INDICATA NELLA CMB
                VirgolaAliquotaIva = "(SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = '" & intIDCodiceIva & "')"
                ' Unlike the per-article pass, the VAT subqueries here are correlated on
                ' TabListiniPrezzi.IDArticolo, so one statement resolves each row's own article.
                virgolaIDNuovaIva = "'" & intIDCodiceIva & "'"
            Else
                'IVA DEL PRODOTTO==>>tabellaIva==>>aliquotaIvaPerTabListini
                VirgolaAliquotaIva = "(SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = " _
                    & "(SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = TabListiniPrezzi.IDArticolo)) "

                virgolaIDNuovaIva = "(SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = TabListiniPrezzi.IDArticolo) "
            End If

            'ARTICOLI INSERITI PRENDONO IL PREZZO FORNITORE
            Dim strFonte As String = "(SELECT PrezzoFornitore FROM ARTICOLI WHERE IDArticolo = TabListiniPrezzi.IDArticolo)"

            ' This value is stored as PrzBaseSelezionato. The worker starts only when
            ' opzCopiaPrezzoDa is checked and indicePrzBase is 0, so it is True here and IDPrzBase
            ' is written as 0.
            If opzCopiaPrezzoDa.Checked = True Then
                boolPrezzoFornit = True
            Else
                boolPrezzoFornit = False
            End If

            ' The same ',' to '.' conversion as the per-article pass makes the values usable as
            ' SQL literals.
            virgolaPrezzoRicaricoSconto1Sconto2Sconto3 = System.Convert.ToString(decRicaricoFisso)
            virgolaPrezzoRicaricoSconto1Sconto2Sconto3 = virgolaPrezzoRicaricoSconto1Sconto2Sconto3.ToString().Replace(",", ".")

            Dim StrPercric, StrSconto1, StrSconto2, StrSconto3 As String

            StrPercric = System.Convert.ToString(decPercRicarico)
            StrPercric = StrPercric.ToString().Replace(",", ".")
            StrSconto1 = System.Convert.ToString(singSconto1)
            StrSconto2 = System.Convert.ToString(singSconto2)
            StrSconto3 = System.Convert.ToString(singSconto3)

            StrSconto1 = StrSconto1.ToString().Replace(",", ".")
            StrSconto2 = StrSconto2.ToString().Replace(",", ".")
            StrSconto3 = StrSconto3.ToString().Replace(",", ".")

            ' calcolo del prezzo 
            ' Aggiungi ricarico fisso al prezzo    +     calcolo il ricarico percentuale  su prz fornit/ acquisto | meno next calcolo del TOTALE ---> sconti in cascata 


            Dim virgolaprezzo As String
            ' The price expression is the same, but S is the correlated supplier price of each
            ' row's article. For example, PrezzoFornitore 50 with a 10 percent markup and no fixed
            ' amount or discount gives 55.
            virgolaprezzo = "((" & strFonte & "" _
                    & " + (" & strFonte & "" _
                    & " * " & StrPercric & ") / 100)" _
                    & " + " & virgolaPrezzoRicaricoSconto1Sconto2Sconto3 & ")" _
                    & " - ((((" & strFonte & "" _
                    & " + (" & strFonte & "" _
                    & " * " & StrPercric & ") / 100)" _
                    & " + " & virgolaPrezzoRicaricoSconto1Sconto2Sconto3 & ")" _
                    & " * " & StrSconto1 & ") / 100)"

            VirgolaAliquotaIva = VirgolaAliquotaIva.ToString().Replace(",", ".")
            'virgola prz ivato 1
            Dim VirgolaPrezzoIvato As String

            ' The gross price is computed the same way, with the rate taken from the subquery for
            ' each row.
            VirgolaPrezzoIvato = "((" & virgolaprezzo & ") + (((" & virgolaprezzo & ") * (" & VirgolaAliquotaIva & ")) / 100))"


            'UPDATE TabListiniPrezzi
            Dim Conn As SqlConnection
            Conn = New SqlConnection(GetConnectionString())
            Try
            Conn.Open()

            Dim CommandText As String
            ' A Boolean concatenates as 'True', so the filter seleziona = 'True' matches rows
            ' marked 1.
            Dim intSelezionati As Boolean = True

            CommandText = "UPDATE TabListiniPrezzi " _
                    & " SET [Prezzo] = " & virgolaprezzo _
                    & ",[PrezzoIvato] = " & VirgolaPrezzoIvato _
                    & ",[IDCodiceIva] = " & virgolaIDNuovaIva _
                    & " ,[percRicarico] = '" & StrPercric _
                    & "',[ImportoFisso] = '" & virgolaPrezzoRicaricoSconto1Sconto2Sconto3 _
                    & "',[sconto1] = '" & StrSconto1 _
                    & "',[sconto2] = '" & StrSconto2 _
                    & "',[sconto3] = '" & StrSconto3 _
                    & "',[AggAutomDaPrzBase] = '" & System.Convert.ToBoolean(opzAggAutomPrezzo.Checked) _
                    & "',[IDPrzBase] = '" & indicePrzBase _
                    & "',[Manuale] = '" & boolManuale _
                    & "',[PrzBaseSelezionato] = '" & System.Convert.ToBoolean(boolPrezzoFornit) _
                    & "',[AliquotaIva] = " & VirgolaAliquotaIva _
                    & "  WHERE IDListino = '" & intIDListino & "' AND seleziona = '" & intSelezionati & "'"

            Dim Command As New SqlCommand(CommandText, Conn)
            ' One statement updates every marked row of the target list. Rows of articles outside
            ' the collection keep seleziona = 0 and are left alone.
            Command.ExecuteNonQuery()

            Finally
            ' After the connection is closed, every row's seleziona is reset to 0, so the next run
            ' starts with no marks.
            Conn.Close()
            '*******************************************
            'AZZERO COLONNA SELEZIONA DA TABLISTINIPREZZI
            VariabiliGlobali.cl.UpdateSql("UPDATE TabListiniPrezzi " _
                                  & "SET [seleziona] = 0 ", GetConnectionString())
            End Try

            '*******************************************************************************************
            '*******************************************************************************************


        End If


    End Sub

    ''' <summary>
    ''' Same display as the per-article pass, sharing ProgressBar1 and lblAvanzamento.
    ''' </summary>
    Private Sub BckPrzBaseFornitore_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BckPrzBaseFornitore.ProgressChanged
        lblAvanzamento.Visible = True
        ProgressBar1.Visible = True

        ProgressBar1.Maximum = contaArticoliInCOllection
        ProgressBar1.Value = e.ProgressPercentage
        lblAvanzamento.Text = "Stato aggiornamento: " & e.ProgressPercentage & " / " & contaArticoliInCOllection
    End Sub

    ''' <summary>
    ''' With rounding off, BackgroundPrzVB starts directly. With rounding on, BackgroundArrotonda
    ''' runs first and starts BackgroundPrzVB when it finishes, so the counter prices always follow
    ''' the final list prices.
    ''' </summary>
    Private Sub BckPrzBaseFornitore_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BckPrzBaseFornitore.RunWorkerCompleted, BcgPrzBaseNoFornitore.RunWorkerCompleted
        ' e.Cancelled is True only when DoWork set e.Cancel, which happens only if cancellation
        ' was pending before the loop.
        If e.Cancelled Then
            MessageBox.Show("Operazione Cancellata", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            If chkArrotonda.Checked = False Then

                lblCompletato.Visible = True

                ' The IsBusy guard keeps a second start from raising an exception while the worker
                ' is still running.
                If Not BackgroundPrzVB.IsBusy = True Then

                    ' Start the asynchronous operation.
                    BackgroundPrzVB.RunWorkerAsync()
                End If

            Else

                If BackgroundArrotonda.IsBusy <> True Then

                    ' Start the asynchronous operation.
                    BackgroundArrotonda.RunWorkerAsync()
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Rounds each article's gross price in the target list to one decimal, then rewrites the net
    ''' price from it. The same insert-if-missing step runs first, so the read below always finds a
    ''' row.
    ''' </summary>
    Private Sub BackgroundArrotonda_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundArrotonda.DoWork

        BackgroundArrotonda.WorkerReportsProgress = True
        BackgroundArrotonda.WorkerSupportsCancellation = True

        'Se è stata premuta annulla
        If BackgroundArrotonda.CancellationPending Then
            e.Cancel = True
            ProgressBar2.Value = 0
        Else

            Dim intIDArt As Integer
            Dim intCodIvaArt As Integer
            Dim decPrezzoNonIva As Decimal
            Dim decPrzIvatoArt As Decimal
            Dim intProgBar As Integer = 0

            For Each intIDArt In VariabiliGlobali.CollectionArtInDoc
                'arrotondo prezzo IVATO ELSE scorporo IVA

                Dim intIdCodIva As Integer = Mod_FunzioniSQL.SQL_IDCodIvaArt(intIDArt, 0)

                Dim decPrzAcq As Decimal = Mod_FunzioniSQL.SQL_RicavaPrzAcq(intIDArt)

                Dim AggAutomDaPrzbase As Boolean = ModSQL_TabListiniDescrizione.VerificaAggAutomDaPrzbase(intIDListino)
                Dim PrezzoIvatoArt As Decimal = Modulo_IvaPredefinita.CalcoloIVA(decPrzAcq, intIdCodIva)

                Dim decAliquotaIva As Decimal = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIdCodIva)

                Dim PrzBaseSelezionato As Boolean = ModSQL_TabListiniDescrizione.VerificaPrzbaseSelezionato(intIDListino)

                '********************************************************************************
                'VERIFICO SE ESISTE GIA IN TabListiniPrezzi
                '********************************************************************************
                Dim strSQL As String = "SELECT COUNT(*) FROM TabListiniPrezzi WHERE  IDListino = '" & intIDListino & "' AND IDArticolo = '" & intIDArt & "'"
                Dim intCountResult As Integer = VariabiliGlobali.cl._sqlScalar_int(strSQL, Nothing)
                If intCountResult = 0 Then
                    'inserisco l'articolo in TabListiniPrezzi
                    ModSQL_TabListiniPrezzi.SQL_INSERTInTabListiniPrezzi(intIDListino, intIDArt, decPrzAcq,
                                                            0,
                                                            0, 0, 0,
                                                            AggAutomDaPrzbase,
                                                            PrezzoIvatoArt,
                                                            intIdCodIva,
                                                            0,
                                                            0, False,
                                                            PrzBaseSelezionato,
                                                            decAliquotaIva)
                End If
                '********************************************************************************

                decPrzIvatoArt = VariabiliGlobali.cl._sqlScalar_dec("select PrezzoIvato from TabListiniPrezzi WHERE IDListino = '" & intIDListino & "' AND IDArticolo = '" & intIDArt & "'")
                ' This rounds to one decimal with halves away from zero, so 112.24 becomes 112.2
                ' and 12.35 becomes 12.4. A price that already has one decimal is unchanged.
                decPrzIvatoArt = Math.Round(decPrzIvatoArt, 1, MidpointRounding.AwayFromZero)
                ' The net price is worked back from the rounded gross with scorporoIVA and the
                ' article's IDCodiceIva from ARTICOLI, rather than being rounded itself.
                intCodIvaArt = VariabiliGlobali.cl._sqlScalar_int("select IDCodiceIva from ARTICOLI WHERE IDArticolo ='" & intIDArt & "'", Nothing)
                decPrezzoNonIva = Modulo_IvaPredefinita.scorporoIVA(decPrzIvatoArt, intCodIvaArt)

                Dim strSql_OldNonArr As String
                ' Both prices are passed as parameters, so no culture conversion of the decimal
                ' values is involved.
                strSql_OldNonArr = "UPDATE TabListiniPrezzi" _
                & " SET [Prezzo] = @Prezzo ,[PrezzoIvato] = @PrezzoIvato " _
                & " WHERE IDListino = '" & intIDListino & "' AND IDArticolo = '" & intIDArt & "'"

                Dim CmdOldNonAr As SqlCommand = VariabiliGlobali.cl._command_for_SqlCommand(strSql_OldNonArr)
                CmdOldNonAr.Parameters.AddWithValue("@Prezzo", decPrezzoNonIva)
                CmdOldNonAr.Parameters.AddWithValue("@PrezzoIvato", decPrzIvatoArt)

                ' The command's connection is opened and closed around each single execution.
                Try

                    CmdOldNonAr.Connection.Open()
                    CmdOldNonAr.ExecuteNonQuery()

                Catch ex As Exception
                    ' A failure shows its message, and the loop continues with the next article;
                    ' progress still advances.
                    MessageBox.Show(ex.Message)
                Finally
                    CmdOldNonAr.Connection.Close()
                End Try

                intProgBar = intProgBar + 1

                BackgroundArrotonda.ReportProgress(intProgBar)
            Next


        End If


    End Sub

    ''' <summary>
    ''' This bar is separate from the first pass's bar but shares its maximum,
    ''' contaArticoliInCOllection.
    ''' </summary>
    Private Sub BackgroundArrotonda_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundArrotonda.ProgressChanged

        lblAvanzamento2.Visible = True
        ProgressBar2.Visible = True

        ProgressBar2.Maximum = contaArticoliInCOllection
        ProgressBar2.Value = e.ProgressPercentage
        lblAvanzamento2.Text = "Arrotondamento prezzi: " & e.ProgressPercentage & " / " & contaArticoliInCOllection

    End Sub

    ''' <summary>
    ''' When not cancelled, this always hands over to BackgroundPrzVB, and the final message comes
    ''' from that worker.
    ''' </summary>
    Private Sub BackgroundArrotonda_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundArrotonda.RunWorkerCompleted
        If e.Cancelled Then
            MessageBox.Show("Operazione Cancellata", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            lblCompletato2.Visible = True

            If Not BackgroundPrzVB.IsBusy = True Then

                ' Start the asynchronous operation.
                BackgroundPrzVB.RunWorkerAsync()
            End If

        End If

    End Sub

    ''' <summary>
    ''' This is the last pass. For each article it makes sure the list row exists, then reads
    ''' PrezzoIvato rounded to one decimal. It passes that value as a string, with the article and
    ''' list IDs, to ModSQL_TabListiniPrezzi.AggiornaListiniInARTICOLI_POS_VB.
    ''' </summary>
    Private Sub BackgroundPrzVB_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundPrzVB.DoWork

        BackgroundPrzVB.WorkerReportsProgress = True
        BackgroundPrzVB.WorkerSupportsCancellation = True

        'Se è stata premuta annulla
        If BackgroundPrzVB.CancellationPending Then
            e.Cancel = True
            ProgressBarVB.Value = 0
        Else

            Dim intIDArt As Integer
            Dim intProgBar As Integer = 0

            For Each intIDArt In VariabiliGlobali.CollectionArtInDoc
                'METTO E AGGIORNO I PREZZI ANCHE PER L'AZIENDA BANCO VB


                Dim intIdCodIva As Integer = Mod_FunzioniSQL.SQL_IDCodIvaArt(intIDArt, 0)

                Dim decPrzAcq As Decimal = Mod_FunzioniSQL.SQL_RicavaPrzAcq(intIDArt)

                Dim AggAutomDaPrzbase As Boolean = ModSQL_TabListiniDescrizione.VerificaAggAutomDaPrzbase(intIDListino)
                Dim PrezzoIvatoArt As Decimal = Modulo_IvaPredefinita.CalcoloIVA(decPrzAcq, intIdCodIva)

                Dim decAliquotaIva As Decimal = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIdCodIva)

                Dim PrzBaseSelezionato As Boolean = ModSQL_TabListiniDescrizione.VerificaPrzbaseSelezionato(intIDListino)

                '********************************************************************************
                'VERIFICO SE ESISTE GIA IN TabListiniPrezzi
                '********************************************************************************
                Dim strSQL As String = "SELECT COUNT(*) FROM TabListiniPrezzi WHERE  IDListino = '" & intIDListino & "' AND IDArticolo = '" & intIDArt & "'"
                Dim intCountResult As Integer = VariabiliGlobali.cl._sqlScalar_int(strSQL, Nothing)
                If intCountResult = 0 Then
                    'inserisco l'articolo in TabListiniPrezzi
                    ModSQL_TabListiniPrezzi.SQL_INSERTInTabListiniPrezzi(intIDListino, intIDArt, decPrzAcq,
                                                            0,
                                                            0, 0, 0,
                                                            AggAutomDaPrzbase,
                                                            PrezzoIvatoArt,
                                                            intIdCodIva,
                                                            0,
                                                            0, False,
                                                            PrzBaseSelezionato,
                                                            decAliquotaIva)
                End If
                '********************************************************************************
                Dim strPrezzoConIvaArrot As String
                ' Rounding again does not change a price BackgroundArrotonda already rounded
                ' (112.2 stays 112.2), and it gives the same one-decimal value when that pass was
                ' skipped. Convert.ToString uses the current culture and no ',' to '.' swap is
                ' made.
                strPrezzoConIvaArrot = System.Convert.ToString(Math.Round(VariabiliGlobali.cl._sqlScalar_dec("select PrezzoIvato from TabListiniPrezzi WHERE IDListino = '" & intIDListino & "' AND IDArticolo = '" & intIDArt & "'"), 1, MidpointRounding.AwayFromZero))

                ModSQL_TabListiniPrezzi.AggiornaListiniInARTICOLI_POS_VB(intIDArt, intIDListino, strPrezzoConIvaArrot)

                intProgBar = intProgBar + 1

                BackgroundPrzVB.ReportProgress(intProgBar)
            Next


        End If

    End Sub

    ''' <summary>
    ''' ProgressBarVB and lblAvanzamentoVB show this final pass against the same article count.
    ''' </summary>
    Private Sub BackgroundPrzVB_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundPrzVB.ProgressChanged

        lblAvanzamentoVB.Visible = True
        ProgressBarVB.Visible = True

        ProgressBarVB.Maximum = contaArticoliInCOllection
        ProgressBarVB.Value = e.ProgressPercentage
        lblAvanzamentoVB.Text = "Aggiornamenti prezzi Banco: " & e.ProgressPercentage & " / " & contaArticoliInCOllection

    End Sub

    ''' <summary>
    ''' This ends the chain: the completion label and message appear only after the counter pass.
    ''' </summary>
    Private Sub BackgroundPrzVB_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundPrzVB.RunWorkerCompleted
        If e.Cancelled Then
            MessageBox.Show("Operazione Cancellata", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            lblCompletatoVB.Visible = True
            MessageBox.Show("Aggiornamento Listini eseguito!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If
    End Sub

    ''' <summary>
    ''' Keeps intIDCodiceIva in step with the user's pick. Setting SelectedValue in code does not
    ''' raise this event, which is why opzAggAliqIva_Click stores the default itself.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCodiceIVA.SelectionChangeCommitted
        intIDCodiceIva = cmbCodiceIVA.SelectedValue
    End Sub

    Private Sub btnVerificalistini_Click(sender As Object, e As EventArgs)

        If indicePrzBase = intIDListino Then
            MessageBox.Show("Impossibile impostare come base il Listino stesso!" & vbNewLine _
                        & "Selezionare un prezzo di partenza differente!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        'controllo che se opzAggAliqIva è attivata ,allora deve essere selezionata anche una aliquota iva
        If opzAggAliqIva.Checked = True Then
            If Len2(cmbCodiceIVA.Text) = 0 Then
                MessageBox.Show("Specificare l'aliquota iva!" & vbNewLine _
                        & "Aliquota Iva non selezionata", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub
            End If
        End If

        Dim OpzCopiaPrzBase As Boolean
        If opzCopiaPrezzoDa.Checked = True Then
            OpzCopiaPrzBase = True
        Else
            OpzCopiaPrzBase = False
        End If

        If OpzCopiaPrzBase = True Then
            If indicePrzBase = 0 Then
                If BckPrzBaseFornitore.IsBusy <> True Then
                    ' Start the asynchronous operation.
                    BckPrzBaseFornitore.RunWorkerAsync()

                End If
            Else
                If BcgPrzBaseNoFornitore.IsBusy <> True Then
                    ' Start the asynchronous operation.
                    BcgPrzBaseNoFornitore.RunWorkerAsync()

                End If
            End If
        Else
            indicePrzBase = 0
            If BcgPrzBaseNoFornitore.IsBusy <> True Then
                ' Start the asynchronous operation.
                BcgPrzBaseNoFornitore.RunWorkerAsync()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Validates the choices, then starts exactly one first-pass worker. The later passes follow
    ''' from the RunWorkerCompleted handlers.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Refuses a copy source equal to the target, comparing the source list's IDListino.
        If indicePrzBase > 0 AndAlso RicavaIDListinoDaIndice(indicePrzBase) = intIDListino Then
            MessageBox.Show("Impossibile impostare come base il Listino stesso!" & vbNewLine _
                        & "Selezionare un prezzo di partenza differente!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        'controllo che se opzAggAliqIva è attivata ,allora deve essere selezionata anche una aliquota iva
        If opzAggAliqIva.Checked = True Then
            ' Len2 of the combo text is 0 when no VAT code is selected.
            If Len2(cmbCodiceIVA.Text) = 0 Then
                MessageBox.Show("Specificare l'aliquota iva!" & vbNewLine _
                        & "Aliquota Iva non selezionata", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub
            End If
        End If


        Dim OpzCopiaPrzBase As Boolean
        If opzCopiaPrezzoDa.Checked = True Then
            OpzCopiaPrzBase = True
        Else
            OpzCopiaPrzBase = False
        End If

        ' If the copy option is checked and the index is 0, BckPrzBaseFornitore runs on the
        ' supplier price. If it is checked with an index above 0, BcgPrzBaseNoFornitore copies
        ' from list n. If it is unchecked, BcgPrzBaseNoFornitore works from the target list's own
        ' prices.
        If OpzCopiaPrzBase = True Then
            If indicePrzBase = 0 Then
                ' IsBusy ignores a repeated click while this worker is running.
                If BckPrzBaseFornitore.IsBusy <> True Then
                    ' Start the asynchronous operation.
                    BckPrzBaseFornitore.RunWorkerAsync()

                End If
            Else
                If BcgPrzBaseNoFornitore.IsBusy <> True Then
                    ' Start the asynchronous operation.
                    BcgPrzBaseNoFornitore.RunWorkerAsync()

                End If
            End If
        Else
            ' Forced to 0 so the worker stores IDPrzBase as 0 and takes the target list's own
            ' price.
            indicePrzBase = 0
            If BcgPrzBaseNoFornitore.IsBusy <> True Then
                ' Start the asynchronous operation.
                BcgPrzBaseNoFornitore.RunWorkerAsync()

            End If
        End If
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        ' Closing raises FormClosing, which asks the busy workers to cancel.
        Me.Close()
    End Sub
End Class
