Imports GalsaNor.ModuloFunzioniVarie2
Imports GalsaNor.ModSQL_ANAGRAFICA
Imports GalsaNor.ModSQL_ARTICOLI
Imports GalsaNor.VariabiliGlobali
Imports System
Imports Microsoft.Reporting
Imports Microsoft.VisualBasic.Logging
Imports GalsaNor.ModSQL_TabParametri
Imports GalsaNor.ModSQL_DocVendita
Imports GalsaNor.Mod_AltriFiles
Imports GalsaNor.ModuloAttach
Imports GalsaNor.ModNuovi

Partial Public Class Form_Agenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form loads: it picks up the agent chosen in the list form if that form is
    ''' open, hides the statistics tab, shows the record count and then sets the display formats of
    ''' the commission grid.
    ''' </summary>
    Private Sub Form_Agenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = IconaProgramma()

        ' If the list form is open, the agent id is taken from intElementoSel and the select
        ' button is hidden; otherwise the button stays visible so an agent can be picked from the
        ' list.
        If VerificaFormAperto("Form_ElencoAnagrafica") = True Then
            intIDAgente = intElementoSel
            btnSelElenco.Visible = False
        Else
            btnSelElenco.Visible = True
        End If

        ' The statistics page is taken out of the tab control on every load, so it is not shown
        ' unless something adds it back.
        TabControl1.TabPages.Remove(TabStatistica)

        ConteggioRecord()

        With dgElencoProvv
            ' All four money columns get the same format, built from the document-total decimal
            ' count and the currency in _TipoValuta, so they always line up with each other.
            .Columns("TotImpDoc").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta)
            .Columns("TotIvaDoc").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta)
            .Columns("TotDocIvato").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta)
            .Columns("TotProvvigione").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta)

            ' The quoted percent sign is a literal, so the stored value is not multiplied by 100:
            ' 5 shows as "5.00%", with separators following the current culture.
            .Columns("PerProvvsuDoc").DefaultCellStyle.Format = "#,0.00'%'"
            ' Set on the whole grid, so every empty cell in any column shows "0" instead of a
            ' blank.
            .DefaultCellStyle.NullValue = "0"
        End With

    End Sub
    ''' <summary>
    ''' Shows in lblNumRec the result of SQL_ContarecordInAnagrafica called with 3 and Nothing; the
    ''' label is refreshed only when this method is called.
    ''' </summary>
    Sub ConteggioRecord()
        lblNumRec.Text = SQL_ContarecordInAnagrafica(3, Nothing)
    End Sub
    ''' <summary>
    ''' Fills the combo boxes by calling the five fill routines one after another.
    ''' </summary>
    Sub PopolaComboBox()

        PopolaCmbIva_SkAnagrafica()
        PopolaArticoliAssoc()
        PopolaNaturaGiuridica()
        PopolaTipologia()
        PopolaCategorie2()

    End Sub

    ''' <summary>
    ''' Resets the shared agent id on close, so a later opening does not start on the agent that was
    ''' last shown.
    ''' </summary>
    Private Sub Form_Agenti_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        intIDAgente = 0

    End Sub

    ''' <summary>
    ''' Prepares the form for a new agent: id 0, empty fields, zero totals, empty grids and lists,
    ''' and default subject type "Società".
    ''' </summary>
    Sub NuovoNominativo()

        intIDAgente = 0

        Registra = True
        PulisciCampi()

        btnRegistraF.Text = "Salva"

        ' Closes dlgAnagrafica if it is open, so that dialog is not left open while the new agent
        ' is entered.
        ChiusuraForm_PerNome("dlgAnagrafica")

        ' FormatNumber(0, 2) gives zero with two decimals in the current culture, for example
        ' "0,00" with Italian settings.
        txtProvviggione.Text = FormatNumber(0, 2)
        txtTotaleFatturato.Text = FormatNumber(0, 2)
        txtTotProvvigione.Text = FormatNumber(0, 2)

        'Svuoto le datagrid
        FiltraElencoProvvXIDAgente(0)
        FiltraElencoProvvSuArticoli(0)

        txtIDArticolo.Text = vbNullString
        cmbDescrArticolo.Text = vbNullString
        txtPercProvvSuArt.Text = FormatNumber(0, 2)

        ' Returns to the first tab, so the user is on the field that gets focus next.
        TabControl1.SelectedIndex = 0
        txtRagSocialeF.Focus()

        ' Set again after the clearing and filtering calls, so the flag is True when the method
        ' ends whatever those calls do.
        Registra = True

        ' Unbinding the grids removes the rows that still belong to the previous agent.
        dgElencoDoc.DataSource = Nothing
        dgVendite.DataSource = Nothing
        dgProvvSuArticoli.DataSource = Nothing

        ' Unbinding the bank list leaves no bank entries from the previous agent.
        cmbBanca.DataSource = Nothing


        ' The default type is set before the filter runs, so the filter works on "Società", and
        ' focus is set again afterwards so the company name field has it at the end.
        cmbTipologiaSoggetto.Text = "Società"
        FiltraTipologiaNominativo()
        txtRagSocialeF.Focus()


    End Sub

End Class
