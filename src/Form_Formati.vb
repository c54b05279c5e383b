''' <summary>
''' Manages the formats of one article, whose id must already be in the hidden txtIDArticolo before
''' the form loads, since every read and insert converts it with Convert.ToInt32. On load both unit
''' combos are bound, the entry panel is reset to the defaults in TAB_PARAMETRI, and the grid is
''' filled with that article's formats through ClassFormati. A new format goes from the entry panel
''' to Sql_Insert_Formato. Grid clicks delete a row or open Update_Formati. Seleziona sends the
''' current row back to the owning form, which must be set because its Name decides where the values
''' go.
''' </summary>
Public Class Form_Formati
#Region "Proprietà"
    Private _iDFormatoFrm As Integer
    ''' <summary>
    ''' Id of the format picked with Seleziona, assigned only when the owner is not Form_Articoli
    ''' and left in the property after the form closes.
    ''' </summary>
    Public Property IDFormatoFrm() As Integer
        Get
            Return _iDFormatoFrm
        End Get
        Set(ByVal value As Integer)
            _iDFormatoFrm = value
        End Set
    End Property
    Private _descrizioneFrm As String
    ''' <summary>
    ''' Works both ways: btnInserisci_Click passes the current value to
    ''' ComponiDescrizioneArtConFormato and stores the result back here, so any value set before the
    ''' form is shown is the one that gets composed.
    ''' </summary>
    Public Property DescrizioneFrm() As [String]
        Get
            Return _descrizioneFrm
        End Get
        Set(ByVal value As [String])
            _descrizioneFrm = value
        End Set
    End Property
#End Region

#Region "Bottoni"
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub
#End Region

#Region "Function"
    ''' <summary>
    ''' Rebinding replaces the combo's list and changes its text, so the unit buttons save both
    ''' combos' text before calling this and PopolacmbUM2. DisplayMember shows the UM code, while
    ''' SelectedValue carries IDUnitaMisura, the id that Nuovo assigns from IDUmPredef.
    ''' </summary>
    Public Sub PopolacmbUM()
        Dim ds As DataSet = MosSQL_tabelle.SQL_DSTabellaUnitaMisura(Nothing)
        cmbUmDimensione.DataSource = ds.Tables("TabellaUnitaMisura")
        cmbUmDimensione.DisplayMember = "UM"
        cmbUmDimensione.ValueMember = "IDUnitaMisura"
    End Sub

    ''' <summary>
    ''' Same binding as PopolacmbUM but for the weight combo, with its own query and its own
    ''' DataSet.
    ''' </summary>
    Public Sub PopolacmbUM2()
        Dim ds As DataSet = MosSQL_tabelle.SQL_DSTabellaUnitaMisura(Nothing)
        cmbUmPeso.DataSource = ds.Tables("TabellaUnitaMisura")
        cmbUmPeso.DisplayMember = "UM"
        cmbUmPeso.ValueMember = "IDUnitaMisura"
    End Sub

    ''' <summary>
    ''' AutoGenerateColumns is turned off so only the designer columns appear, each filled by its
    ''' DataPropertyName from the TabFormati table; an empty or non-numeric txtIDArticolo makes
    ''' Convert.ToInt32 throw before any data is read.
    ''' </summary>
    Public Sub PopolaDgElencoTabFormati()
        Dim dati As New ClassFormati
        dati.IDArticolo = Convert.ToInt32(Trim(txtIDArticolo.Text))
        dgFormati.AutoGenerateColumns = False
        dgFormati.DataSource = dati.DS_AllFormatiPerArticolo()
        dgFormati.DataMember = "TabFormati"
    End Sub

    ''' <summary>
    ''' Resets the entry panel: only the TextBox children of PanNewFormato are cleared, while the
    ''' combos get default units. It relies on PopolacmbUM having run, because the default dimension
    ''' unit is applied through SelectedValue.
    ''' </summary>
    Private Sub Nuovo()
        For Each ctrl As Control In PanNewFormato.Controls
            If TypeOf ctrl Is TextBox Then
                ctrl.Text = ""
            End If
        Next
        txtPeso.Focus()
        ' An IDUmPredef of 0 means no default dimension unit, so the text PZ is typed in; any
        ' other value selects the list row with that IDUnitaMisura.
        If cl._sqlScalar_int("SELECT IDUmPredef FROM TAB_PARAMETRI", Nothing) = 0 Then
            cmbUmDimensione.Text = "PZ"
        Else
            cmbUmDimensione.SelectedValue = cl._sqlScalar_int("SELECT IDUmPredef FROM TAB_PARAMETRI", Nothing)
        End If
        ' An empty UmPesoPredef falls back to KG and stops here; otherwise the value is read again
        ' and checked with Len2 before it becomes the combo text.
        If cl.sqlScalar_str("SELECT UmPesoPredef FROM TAB_PARAMETRI") = "" Then
            cmbUmPeso.Text = "KG"
            Exit Sub
        End If
        Dim baseUmPeso As String = cl.sqlScalar_str("SELECT UmPesoPredef FROM TAB_PARAMETRI")
        Dim Lx As Long = Len2(baseUmPeso)
        If Lx = 0 Then
            cmbUmPeso.Text = "KG"
        Else
            cmbUmPeso.Text = baseUmPeso
        End If
    End Sub
#End Region

#Region "Textbox"
    ''' <summary>
    ''' Filters keys for the five measure boxes by rewriting e.KeyChar. Below 48, only backspace
    ''' (8), comma (44), period (46) and Ctrl+C, Ctrl+V, Ctrl+X (3, 22, 24) pass. Codes above 57
    ''' show a warning. Every rejected key ends up as Chr(0).
    ''' </summary>
    Private Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPeso.KeyPress, txtLunghezza.KeyPress, txtAltezza.KeyPress, txtProfondità.KeyPress, txtDiametro.KeyPress
        Dim chCode As Short
        chCode = Asc(e.KeyChar)
        If chCode < 48 And chCode <> 24 And chCode <> 8 And chCode <> 44 And chCode <> 46 And chCode <> 3 And chCode <> 22 Then
            'Numeri | Backspace | virgola o punto | Control C e Control V
            chCode = 0
        ElseIf chCode > 57 Then
            MessageBoxAutoClose.Show("Inserire caratteri numerici!", "Attenzione")
            chCode = 0
        End If
        ' A period is turned into a comma, so the decimal mark is always a comma: typing . after
        ' 12 gives 12,.
        If e.KeyChar = "." Then
            chCode = 44
        End If
        ' Allows a single separator: with 1,5 already in the box, a further comma or period is set
        ' to 0.
        If chCode = 44 And sender.Text.IndexOf(",") >= 0 Then
            chCode = 0
        End If
        ' Ctrl+V is kept only when the whole clipboard text passes IsNumeric, so pasting 375 goes
        ' through and pasting abc is dropped.
        If chCode = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                chCode = 0
            End If
        End If
        e.KeyChar = Chr(chCode)
    End Sub

    ''' <summary>
    ''' Focus highlight shared by the measure boxes and both combos: GotFocus calls YellowColor and
    ''' LostFocus calls WhiteColor on the same control.
    ''' </summary>
    Private Sub txt_LostFocus(sender As Object, e As EventArgs) Handles txtAltezza.LostFocus, txtDiametro.LostFocus, txtLunghezza.LostFocus, txtProfondità.LostFocus, cmbUmDimensione.LostFocus, cmbUmPeso.LostFocus, txtPeso.LostFocus
        WhiteColor(sender)
    End Sub

    Private Sub txt_GotFocus(sender As Object, e As EventArgs) Handles txtAltezza.GotFocus, txtDiametro.GotFocus, txtLunghezza.GotFocus, txtProfondità.GotFocus, cmbUmDimensione.GotFocus, cmbUmPeso.GotFocus, txtPeso.GotFocus
        YellowColor(sender)
    End Sub
#End Region

#Region "Combobox"
    ''' <summary>
    ''' Opens the unit lookup with visUM, then rebinds both combos from a fresh query. Because
    ''' rebinding changes their text, both are saved first. The dimension combo gets its old text
    ''' back. The weight combo gets intElementoSel if it is set after visUM; otherwise it gets its
    ''' previous text, or nothing if that was blank. Any exception in these steps is caught and
    ''' ignored.
    ''' </summary>
    Private Sub btnUmPeso_Click(sender As Object, e As EventArgs) Handles btnUmPeso.Click
        Try
            ' Reset so that a value left from an earlier lookup is not applied this time.
            intElementoSel = Nothing
            visUM()
            Dim UmTemp As String = cmbUmPeso.Text
            Dim UmTemp2 As String = cmbUmDimensione.Text
            PopolacmbUM()
            PopolacmbUM2()
            cmbUmDimensione.Text = UmTemp2
            If intElementoSel = Nothing Or intElementoSel = Nothing Then
                Dim Lx As Long = Len2(UmTemp)
                If Lx = 0 Then
                    cmbUmPeso.Text = Nothing
                Else
                    cmbUmPeso.Text = UmTemp
                End If
            Else
                cmbUmPeso.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of btnUmPeso_Click with the combos swapped: the weight combo keeps its text and the
    ''' dimension combo receives the lookup's result.
    ''' </summary>
    Private Sub btnUmDimensione_Click(sender As Object, e As EventArgs) Handles btnUmDimensione.Click
        Try
            intElementoSel = Nothing
            visUM()
            Dim UmTemp As String = cmbUmDimensione.Text
            Dim UmTemp2 As String = cmbUmPeso.Text
            PopolacmbUM()
            PopolacmbUM2()
            cmbUmPeso.Text = UmTemp2
            If intElementoSel = Nothing Or intElementoSel = Nothing Then
                Dim Lx As Long = Len2(UmTemp)
                If Lx = 0 Then
                    cmbUmDimensione.Text = Nothing
                Else
                    cmbUmDimensione.Text = UmTemp
                End If
            Else
                cmbUmDimensione.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "DataGridView"
    Private Sub btnInsFormato_Click(sender As Object, e As EventArgs) Handles btnGeneraFormato.Click
        InserisciFormato()
    End Sub

    ''' <summary>
    ''' Builds a ClassFormati from the entry panel. A blank field becomes 0. Peso goes through CDec
    ''' after Trim, while the other measures are assigned as text and converted on assignment.
    ''' </summary>
    Private Sub InserisciFormato()
        Dim dati As New ClassFormati

        'PESO'
        If Len2(txtPeso.Text) = 0 Then
            dati.Peso = 0.0
        Else
            dati.Peso = CDec(Trim(txtPeso.Text))
        End If

        dati.UmPeso = cmbUmPeso.Text

        'ALTEZZA'
        If Len2(txtAltezza.Text) = 0 Then
            dati.Altezza = 0.0
        Else
            dati.Altezza = txtAltezza.Text
        End If

        'LUNGHEZZA
        If Len2(txtLunghezza.Text) = 0 Then
            dati.Lunghezza = 0.0
        Else
            dati.Lunghezza = txtLunghezza.Text
        End If

        'PROFONDITA
        If Len2(txtProfondità.Text) = 0 Then
            dati.Profondità = 0.0
        Else
            dati.Profondità = txtProfondità.Text
        End If

        'DIAMETRO
        If Len2(txtDiametro.Text) = 0 Then
            dati.Diametro = 0.0
        Else
            dati.Diametro = txtDiametro.Text
        End If

        dati.UmDimensione = cmbUmDimensione.Text

        dati.IDArticolo = Convert.ToInt32(Trim(txtIDArticolo.Text))

        ' When VerificaInserimentoValori returns False, nothing is saved and the panel keeps what
        ' the user typed, so it can be corrected.
        If Not dati.VerificaInserimentoValori Then
            MessageBoxAutoClose.Show("Inserire almeno un valore per creare un formato!", "Attenzione")
            Exit Sub
        End If
        dati.Sql_Insert_Formato()

        ' Order matters: the panel is cleared, the grid is reloaded, and only then is the current
        ' cell moved to the edit column of the last row.
        Nuovo()
        PopolaDgElencoTabFormati()
        dgFormati.CurrentCell = dgFormati("col_edit", dgFormati.RowCount - 1)
    End Sub

    ''' <summary>
    ''' The combos must be bound before Nuovo, which selects the default unit by value; the grid
    ''' comes last and needs txtIDArticolo filled.
    ''' </summary>
    Private Sub Form_Formati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PopolacmbUM()
        PopolacmbUM2()
        Nuovo()
        PopolaDgElencoTabFormati()
    End Sub

    ''' <summary>
    ''' Acts only on the Elimina and Modifica image columns of the current row; clicks elsewhere
    ''' just select it. A null IDFormato is taken as 0.
    ''' </summary>
    Private Sub dgFormati_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgFormati.CellClick
        If dgFormati.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim RR As Integer = dgFormati.CurrentRow.Index
        Dim codice As Integer
        If Not IsDBNull(dgFormati.Item("col_IDFormato", RR).Value) Then
            codice = dgFormati.Item("col_IDFormato", RR).Value
        Else
            codice = 0
        End If
        If dgFormati.Rows(RR).Cells("col_elimina").ColumnIndex = dgFormati.CurrentCell.ColumnIndex Then
            If Windows.Forms.MessageBox.Show("Vuoi eliminare il formato selezionato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' A format still referenced in TabDocumenti_Dettaglio needs a second Yes;
                ' answering No there cancels the delete.
                If cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti_Dettaglio WHERE IDFormato = '" & codice & "'", Nothing) > 0 Then
                    If Windows.Forms.MessageBox.Show("Attenzione, il formato è utilizzato nei documenti, vuoi eliminarlo comunque?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        Exit Sub
                    End If
                End If
                Dim dati As New ClassFormati
                dati.IDFormato = codice
                dati.DeleteFormatoPerArticolo()
                ' The row is removed from the grid directly, without reloading the grid's data
                ' source.
                dgFormati.Rows.RemoveAt(RR)
            End If
        ElseIf dgFormati.Rows(RR).Cells("col_edit").ColumnIndex = dgFormati.CurrentCell.ColumnIndex Then
            ' ValorizzaProprietàDaTabFormati runs with only IDFormato set. Update_Formati's unit
            ' combos are filled before the values are passed in, the same order this form uses on
            ' load. The dialog is modal with this form as owner. Afterwards the grid is reloaded
            ' and the cursor returns to the same row index.
            Dim dati As New ClassFormati
            dati.IDFormato = codice
            dati.ValorizzaProprietàDaTabFormati()

            Dim frmUpFormati As New Update_Formati
            frmUpFormati.PopolacmbUM()
            frmUpFormati.PopolacmbUM2()
            frmUpFormati.PopolaValoriFormato(dati)
            frmUpFormati.Owner = Me
            frmUpFormati.ShowDialog()
            PopolaDgElencoTabFormati()

            dgFormati.CurrentCell = dgFormati("col_edit", RR)
        End If
    End Sub

    ''' <summary>
    ''' Seleziona starts hidden in the designer. It copies the current row into a ClassFormati,
    ''' formatting each measure to two decimals with FormatNumber, then hands it to the owner. Owner
    ''' must be set, since its Name chooses the target.
    ''' </summary>
    Private Sub btnInserisci_Click(sender As Object, e As EventArgs) Handles btnInserisci.Click
        If dgFormati.RowCount = 0 Then Exit Sub
        Dim owr As String = Owner.Name
        Dim RR As Integer = dgFormati.CurrentRow.Index
        Dim dati As New ClassFormati
        If Not IsDBNull(dgFormati.Item("col_IDFormato", RR).Value) Then
            dati.IDFormato = CInt(dgFormati.Item("col_IDFormato", RR).Value)
        Else
            dati.IDFormato = 0
        End If
        If Not IsDBNull(dgFormati.Item("col_Peso", RR).Value) AndAlso Len2(CStr(dgFormati.Item("col_Peso", RR).Value)) <> 0 Then
            dati.Peso = FormatNumber(dgFormati.Item("col_Peso", RR).Value, 2)
        Else
            dati.Peso = CDec(0)
        End If
        If Not IsDBNull(dgFormati.Item("col_UmPeso", RR).Value) AndAlso Len2(CStr(dgFormati.Item("col_UmPeso", RR).Value)) <> 0 Then
            dati.UmPeso = CStr(dgFormati.Item("col_UmPeso", RR).Value)
        Else
            dati.UmPeso = ""
        End If
        If Not IsDBNull(dgFormati.Item("col_Lunghezza", RR).Value) AndAlso Len2(CStr(dgFormati.Item("col_Lunghezza", RR).Value)) <> 0 Then
            dati.Lunghezza = FormatNumber(dgFormati.Item("col_Lunghezza", RR).Value, 2)
        Else
            dati.Lunghezza = CDec(0)
        End If
        If Not IsDBNull(dgFormati.Item("col_Profondità", RR).Value) AndAlso Len2(CStr(dgFormati.Item("col_Profondità", RR).Value)) <> 0 Then
            dati.Profondità = FormatNumber(dgFormati.Item("col_Profondità", RR).Value, 2)
        Else
            dati.Profondità = CDec(0)
        End If
        If Not IsDBNull(dgFormati.Item("col_Altezza", RR).Value) AndAlso Len2(CStr(dgFormati.Item("col_Altezza", RR).Value)) <> 0 Then
            dati.Altezza = FormatNumber(dgFormati.Item("col_Altezza", RR).Value, 2)
        Else
            dati.Altezza = CDec(0)
        End If
        If Not IsDBNull(dgFormati.Item("col_Diametro", RR).Value) AndAlso Len2(CStr(dgFormati.Item("col_Diametro", RR).Value)) <> 0 Then
            dati.Diametro = FormatNumber(dgFormati.Item("col_Diametro", RR).Value, 2)
        Else
            dati.Diametro = CDec(0)
        End If
        If Not IsDBNull(dgFormati.Item("col_UmDimensione", RR).Value) AndAlso Len2(CStr(dgFormati.Item("col_UmDimensione", RR).Value)) <> 0 Then
            dati.UmDimensione = CStr(dgFormati.Item("col_UmDimensione", RR).Value)
        Else
            dati.UmDimensione = ""
        End If
        ' For Form_Articoli, a row with IDFormato 0 sends nothing. Otherwise the owner's unit
        ' combos are rebound and each non-null column is written to the matching field, so a null
        ' cell leaves that field as it was.
        If owr = "Form_Articoli" Then
            If dati.IDFormato <> Nothing Then
                DirectCast(Owner, Form_Articoli).PopolacmbUM()
                DirectCast(Owner, Form_Articoli).PopolacmbUM2()
                If Not IsDBNull(dgFormati.Item("col_Peso", RR).Value) Then
                    DirectCast(Owner, Form_Articoli).txtPeso.Text = FormatNumber(dati.Peso, 2)
                End If
                If Not IsDBNull(dgFormati.Item("col_UmPeso", RR).Value) Then
                    DirectCast(Owner, Form_Articoli).cmbUmPeso.Text = dati.UmPeso
                End If
                If Not IsDBNull(dgFormati.Item("col_Lunghezza", RR).Value) Then
                    DirectCast(Owner, Form_Articoli).txtLunghezza.Text = FormatNumber(dati.Lunghezza, 2)
                End If
                If Not IsDBNull(dgFormati.Item("col_Profondità", RR).Value) Then
                    DirectCast(Owner, Form_Articoli).txtProfondità.Text = FormatNumber(dati.Profondità, 2)
                End If
                If Not IsDBNull(dgFormati.Item("col_Altezza", RR).Value) Then
                    DirectCast(Owner, Form_Articoli).txtAltezza.Text = FormatNumber(dati.Altezza, 2)
                End If
                If Not IsDBNull(dgFormati.Item("col_Diametro", RR).Value) Then
                    DirectCast(Owner, Form_Articoli).txtDiametro.Text = FormatNumber(dati.Diametro, 2)
                End If
                If Not IsDBNull(dgFormati.Item("col_UmDimensione", RR).Value) Then
                    DirectCast(Owner, Form_Articoli).cmbUmDimensione.Text = dati.UmDimensione
                End If
            End If
        Else
            ' Any other owner gets the id and a description composed from the current
            ' DescrizioneFrm, both kept in the properties after Close.
            IDFormatoFrm = dati.IDFormato
            DescrizioneFrm = dati.ComponiDescrizioneArtConFormato(DescrizioneFrm)
        End If
        Me.Close()
    End Sub

#End Region

End Class
