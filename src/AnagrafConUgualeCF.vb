Public Class AnagrafConUgualeCF
    'Variabili Locali
    Dim VoceSelezionata As Boolean                                 'Impostato a True se ha selezionato un elemento dalla griglia
    Dim NomeFormAttivo As Form
    Dim intIDAnagrafica As Integer
    Dim numRiga As Integer

    ''' <summary>
    ''' Must be assigned before Inizializza is called, and must hold an "ANAGRAFICA" table whose
    ''' column names match the grid's DataPropertyName values.
    ''' </summary>
    Public ds As DataSet  'Elenco Risultati calcolati dopo la ricerca

    Private Sub AnagrafConUgualeCF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
    End Sub

    'Selezione Riga contenente un codice voce
    Sub SelezionaVoce()
        ' With an empty grid nothing can be chosen, so the form stays open and the flag stays
        ' False.
        If dgNominativi.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If

        VoceSelezionata = True
        numRiga = dgNominativi.CurrentRow.Index
        ' Column 0 is the hidden IDAnagrafica column, so the chosen record's ID goes into
        ' VariabiliGlobali.intElementoSel for the caller to read after the form closes.
        VariabiliGlobali.intElementoSel = dgNominativi.Item(0, numRiga).Value

        ' Closing raises FormClosing; because the flag is now True, the ID is kept.
        Me.Close()
    End Sub

    'Selezione Nominativo da Griglia con Doppio Click
    Private Sub dgNominativi_DoubleClick(sender As Object, e As EventArgs) Handles dgNominativi.DoubleClick
        SelezionaVoce()
    End Sub

    'Riempimento Griglia Risultati
    Sub Inizializza(frm As Form)
        Dim intTotAltezze As Integer
        Dim intAltezzaPreviste As Integer

        'Form Chiamante
        NomeFormAttivo = frm

        'Riempimento Griglia Risultati
        dgNominativi.AutoGenerateColumns = False
        dgNominativi.DataSource = ds
        dgNominativi.DataMember = "ANAGRAFICA"

        'Proporzionamento Finestra
        intTotAltezze = 0

        ' The grid has no scrollbars, so the form must be tall enough to show every row.
        For Each r As System.Windows.Forms.DataGridViewRow In dgNominativi.Rows
            intTotAltezze = intTotAltezze + r.Height
        Next

        intAltezzaPreviste = Me.Width
        Dim intAltezzaTitoloPulsanti As Integer = Me.Height + PanPulsanti.Height
        ' Width stays the same and height becomes the row heights plus 80; for example, three
        ' 22-pixel rows give 66 + 80 = 146.
        Me.Size = New Size(intAltezzaPreviste, intTotAltezze + 80)

    End Sub

    'Gestione evento Chiusura della Form
    Private Sub AnagrafConUgualeCF_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any close without a selection (Annulla, the title-bar close button) resets the shared ID
        ' to 0.
        If VoceSelezionata = False Then
            VariabiliGlobali.intElementoSel = 0
        End If
    End Sub

    'Selezione con pulsante LINK LABEL 1
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        SelezionaVoce()
    End Sub

    'Annullamento con pulsante LINK LABEL 2
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Me.Close()
    End Sub
End Class
