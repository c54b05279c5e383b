''' <summary>
''' Pop-up picker for secondary numbering series. The caller calls Visualizza, which records the
''' calling form and loads rows from TabNumerazioneSec through Filtra. Filtra runs again on every
''' keystroke in the search box. SelezionaVoce puts the chosen series ID into the shared
''' VariabiliGlobali.intElementoSel, writes its description into the owner's cmbNr2, and has the
''' owner validate it. VoceSelezionata links selection to FormClosed, which sets the shared value
''' back to 0 whenever the dialog closes without a choice. The form must be shown with an owner,
''' because the load, activation and selection code all read Me.Owner.
''' </summary>
Public Class dlgNumSec
    ''' <summary>
    ''' Set to True only by SelezionaVoce when the grid has rows; FormClosed reads it to decide
    ''' whether to zero intElementoSel.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    ''' <summary>
    ''' Index of the current grid row at the moment of selection.
    ''' </summary>
    Dim numriga As Integer

    ''' <summary>
    ''' Replaced by the caller's form in Visualizza; its Name decides how Filtra fills the grid and
    ''' which owner branch SelezionaVoce and the key handlers use.
    ''' </summary>
    Dim FormAttivo As New Form
    Dim intIDTipoDocAttivo As Integer
    Dim intIDAnagrafica As Integer

    ''' <summary>
    ''' Repeats the Load sizing on every activation: 128x248 when the owner is ScadenzarioIVA,
    ''' otherwise the designer's 87x250.
    ''' </summary>
    Private Sub dlgNumSec_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        txtCercaXDescr.Focus()
        If Me.Owner.Name = "ScadenzarioIVA" Then
            Me.ClientSize = New Drawing.Size(128, 248)
        Else
            Me.ClientSize = New Drawing.Size(87, 250)
        End If
    End Sub

    Private Sub dlgNumSec_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()

        If Me.Owner.Name = "ScadenzarioIVA" Then
            Me.ClientSize = New Drawing.Size(128, 248)
        Else
            Me.ClientSize = New Drawing.Size(87, 250)
        End If

    End Sub

    ''' <summary>
    ''' Entry point for callers. FormAttivo must be assigned before Filtra runs, because Filtra
    ''' branches on its Name.
    ''' </summary>
    Sub Visualizza(frm As Form, intIDTipoDoc As Integer)
        FormAttivo = frm

        intIDTipoDocAttivo = intIDTipoDoc
        Filtra()
        txtCercaXDescr.Focus()
    End Sub

    ''' <summary>
    ''' A close by Escape, ChiudiForm or btnChiudi leaves VoceSelezionata False, so the caller reads
    ''' 0 as "nothing chosen".
    ''' </summary>
    Private Sub dlgNumSec_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If VoceSelezionata = False Then
            VariabiliGlobali.intElementoSel = 0
        End If

    End Sub

    ''' <summary>
    ''' Highlights the search box while it has focus; LostFocus restores white.
    ''' </summary>
    Private Sub txtCercaXDescr_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXDescr.GotFocus
        VariabiliGlobali.YellowColor(txtCercaXDescr)
    End Sub

    Private Sub txtCercaXDescr_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXDescr.LostFocus
        VariabiliGlobali.WhiteColor(txtCercaXDescr)
    End Sub

    ''' <summary>
    ''' Builds a prefix match on Descrizione, sorted by description. For example, typed text "Fatt"
    ''' adds " AND Descrizione LIKE 'Fatt%'". Text that is blank after trimming adds nothing, so
    ''' every series is listed. The text goes through Apici before it is placed in the quotes.
    ''' </summary>
    Sub Filtra()
        Try
            Dim filtrotxt As New System.Text.StringBuilder

            If Trim(txtCercaXDescr.Text) <> String.Empty Then
                filtrotxt.Append(" AND Descrizione LIKE '" & Trim(Mod_FunzioniSQL.Apici(txtCercaXDescr.Text)) & "%'")
            End If

            Dim strSQL As String = "SELECT * FROM TabNumerazioneSec WHERE IDNumSec > '0'" & filtrotxt.ToString.Substring(0) & " ORDER BY Descrizione"

            Dim ds As New DataSet
            ds = cl._DataSet(strSQL, "TabNumerazioneSec")

            ' For ScadenzarioIVA the rows are added one by one, so that two fixed entries can
            ' follow them. Other owners bind the DataSet directly.
            If FormAttivo.Name = "ScadenzarioIVA" Then
                ' Elimina le righe esistenti
                dgElenco.Rows.Clear()
                Dim R As Integer

                '' Filtra se viene cambiato il filter dei campi
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    Dim IDNumSec As Integer = ds.Tables(0).Rows(i)("IDNumSec")
                    Dim Descrizione As String = Trim(ds.Tables(0).Rows(i)("Descrizione"))

                    R = 0
                    ' The row count before Add is the index the new row receives. For example,
                    ' with 3 rows already in the grid, the new row is row 3.
                    R = dgElenco.RowCount
                    dgElenco.Rows.Add()
                    dgElenco("IDNumSec", R).Value = IDNumSec
                    dgElenco("Descrizione", R).Value = Descrizione
                Next

                ' Two rows with IDs 1000 and 2000 are always appended after the query rows,
                ' whatever the filter text is.
                Dim RStado As Int32 = 0
                RStado = dgElenco.RowCount
                dgElenco.Rows.Add()
                dgElenco("IDNumSec", RStado).Value = 1000
                dgElenco("Descrizione", RStado).Value = "con Numer.Sec."

                Dim RStado2 As Int32 = 0
                RStado2 = dgElenco.RowCount
                dgElenco.Rows.Add()
                dgElenco("IDNumSec", RStado2).Value = 2000
                dgElenco("Descrizione", RStado2).Value = "senza Numer.Sec."

            Else
                ' With auto-generation off, only the two designer columns are filled, matched by
                ' their DataPropertyName.
                Me.dgElenco.AutoGenerateColumns = False
                Me.dgElenco.DataSource = ds
                Me.dgElenco.DataMember = "TabNumerazioneSec"
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Each change to the text queries the database again.
    ''' </summary>
    Private Sub txtCercaXRagSociale_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXDescr.TextChanged
        VerificaLunghezzaNulla.Len2(txtCercaXDescr.Text)
        Filtra()
    End Sub

    ''' <summary>
    ''' Down moves focus to the grid and copies the trimmed search text into the owner's cmbNr2, for
    ''' document and touch-screen owners only. Enter selects. Filtra runs after every key.
    ''' </summary>
    Private Sub txtCercaXDescr_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXDescr.KeyDown
        If e.KeyCode = Keys.Down Then
            dgElenco.Focus()
            Select Case FormAttivo.Name
                Case "VBTouch_Screen"
                    DirectCast(Me.Owner, VBTouch_Screen).cmbNr2.Text = Trim(txtCercaXDescr.Text)
                Case "Form_Documenti"
                    DirectCast(Me.Owner, Form_Documenti).cmbNr2.Text = Trim(txtCercaXDescr.Text)
            End Select

        ElseIf e.KeyCode = Keys.Enter Then
            SelezionaVoce()
        ElseIf e.KeyCode = Keys.Escape Then
            ChiudiForm()
        End If

        Filtra()

        If e.KeyCode = Keys.Escape Then
            ChiudiForm()
        End If
    End Sub

    Private Sub dgElenco_KeyDown(sender As Object, e As KeyEventArgs) Handles dgElenco.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelezionaVoce()
        End If

    End Sub

    ''' <summary>
    ''' Puts focus back on the owner's cmbNr2 before closing. FormClosed then zeros intElementoSel,
    ''' because no selection was made.
    ''' </summary>
    Public Sub ChiudiForm()

        '' Vai all'ultimo controllo aprendo e chiudendo la dlg
        Select Case FormAttivo.Name
            Case "Form_Documenti"
                DirectCast(Me.Owner, Form_Documenti).cmbNr2.Focus()
            Case "VBTouch_Screen"
                DirectCast(Me.Owner, VBTouch_Screen).cmbNr2.Focus()
        End Select

        '' Chiudi senza assegnare a intElementoSel nessun valore
        Close()
    End Sub

    Private Sub dgElencoNominativi_DoubleClick(sender As Object, e As EventArgs) Handles dgElenco.DoubleClick
        SelezionaVoce()
    End Sub

    Private Sub btnConferma_Clicked(sender As Object, e As Button)
        SelezionaVoce()
    End Sub

    ''' <summary>
    ''' An empty grid leaves the flag False and returns without closing the dialog. Otherwise the ID
    ''' is read from column 0, the hidden IDNumSec column, because of the designer's column order.
    ''' </summary>
    Public Sub SelezionaVoce()
        If dgElenco.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If
        VoceSelezionata = True

        numriga = dgElenco.CurrentRow.Index
        VariabiliGlobali.intElementoSel = CInt(dgElenco(0, numriga).Value)

        Select Case FormAttivo.Name
            Case "ScadenzarioIVA"
                Dim selectedValue As String = Trim(DirectCast(Me.Owner, ScadenzarioIVA).cmbNr2.Text)

                ' For an Integer, Nothing equals 0, so both tests check for a zero ID. In that
                ' case the owner keeps its trimmed text, or is cleared if that text has zero
                ' length by Len2.
                If VariabiliGlobali.intElementoSel = Nothing Or VariabiliGlobali.intElementoSel = 0 Then
                    If VerificaLunghezzaNulla.Len2(selectedValue) = 0 Then
                        DirectCast(Me.Owner, ScadenzarioIVA).cmbNr2.Text = Nothing
                    Else
                        DirectCast(Me.Owner, ScadenzarioIVA).cmbNr2.Text = selectedValue
                    End If
                Else
                    ' A non-zero ID copies the row's description into the owner's cmbNr2 and then
                    ' runs the owner's validation.
                    Dim NSelRiga As Integer = dgElenco.CurrentRow.Index
                    Dim selectedValues As String = dgElenco.Item("Descrizione", NSelRiga).Value

                    DirectCast(Me.Owner, ScadenzarioIVA).cmbNr2.Text = selectedValues

                    ' The schedule owner reloads its set deadlines before validating the new
                    ' series.
                    DirectCast(Me.Owner, ScadenzarioIVA).LeggiScadenzeImpostate()
                    DirectCast(Me.Owner, ScadenzarioIVA).cmbNr2_Validating()
                End If

            Case "Form_Documenti"
                Dim selectedValue As String = Trim(DirectCast(Me.Owner, Form_Documenti).cmbNr2.Text)

                If VariabiliGlobali.intElementoSel = Nothing Or VariabiliGlobali.intElementoSel = 0 Then
                    If VerificaLunghezzaNulla.Len2(selectedValue) = 0 Then
                        DirectCast(Me.Owner, Form_Documenti).cmbNr2.Text = Nothing
                    Else
                        DirectCast(Me.Owner, Form_Documenti).cmbNr2.Text = selectedValue
                    End If
                Else
                    Dim NSelRiga As Integer = dgElenco.CurrentRow.Index
                    Dim selectedValues As String = dgElenco.Item("Descrizione", NSelRiga).Value

                    DirectCast(Me.Owner, Form_Documenti).cmbNr2.Text = selectedValues

                    DirectCast(Me.Owner, Form_Documenti).cmbNr2_Validating()
                End If

            Case "VBTouch_Screen"
                Dim selectedValue As String = Trim(DirectCast(Me.Owner, VBTouch_Screen).cmbNr2.Text)

                If VariabiliGlobali.intElementoSel = Nothing Or VariabiliGlobali.intElementoSel = 0 Then
                    If VerificaLunghezzaNulla.Len2(selectedValue) = 0 Then
                        DirectCast(Me.Owner, VBTouch_Screen).cmbNr2.Text = Nothing
                    Else
                        DirectCast(Me.Owner, VBTouch_Screen).cmbNr2.Text = selectedValue
                    End If
                Else
                    Dim NSelRiga As Integer = dgElenco.CurrentRow.Index
                    Dim selectedValues As String = dgElenco.Item("Descrizione", NSelRiga).Value

                    DirectCast(Me.Owner, VBTouch_Screen).cmbNr2.Text = selectedValues

                    DirectCast(Me.Owner, VBTouch_Screen).cmbNr2_Validating()
                End If
        End Select

        ' Reached after every owner branch. Because VoceSelezionata is already True, FormClosed
        ' keeps the chosen ID.
        Close()
    End Sub

    ''' <summary>
    ''' Because VoceSelezionata stays False, FormClosed resets the shared selection to 0.
    ''' </summary>
    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        '' Chiudi senza assegnare a intElementoSel nessun valore
        Close()
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs)
        SelezionaVoce()
    End Sub

End Class
