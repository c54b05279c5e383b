Public Class dlgComuni
    ''' <summary>
    ''' Set to True by SelezionaVoce only when the grid has rows; FormClosed reads it to decide
    ''' whether intElementoSel is reset.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    Dim numriga As Integer
    ' Imposto un Form
    Dim FormAttivo As New Form
    ''' <summary>
    ''' Holds the DataSet from the most recent Filtra call, so it always matches what the grid
    ''' shows.
    ''' </summary>
    Dim DSElencoComuni As DataSet
    Dim filtraCheContiene As Boolean

    ''' <summary>
    ''' Focus returns to the search box each time the dialog is activated, not only on first
    ''' display.
    ''' </summary>
    Private Sub dlgComuni_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtCercaXComune.Focus()
    End Sub

    ''' <summary>
    ''' The caller passes itself here, and FormAttivo.Name then chooses how every handler below
    ''' talks to Owner; until this runs, FormAttivo is a blank Form whose name matches no case.
    ''' </summary>
    Public Sub Visualizza(frm As Form, strDescrizione As String)
        FormAttivo = frm
        Filtra()
        txtCercaXComune.Focus()
    End Sub

    ''' <summary>
    ''' Closing by any route without a confirmed choice sets intElementoSel to 0.
    ''' </summary>
    Private Sub dlgComuni_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
    End Sub

    Private Sub dlgComuni_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()
    End Sub

    Private Sub txtCercaXDescr_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXComune.GotFocus
        VariabiliGlobali.YellowColor(txtCercaXComune)
    End Sub

    Private Sub txtCercaXDescr_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXComune.LostFocus
        VariabiliGlobali.WhiteColor(txtCercaXComune)
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the database each time it runs: empty text lists every row, otherwise
    ''' only names starting with the typed text, sorted by Luogo.
    ''' </summary>
    Sub Filtra()
        Try
            Dim StrSQLWHERE As New Text.StringBuilder

            If Trim(txtCercaXComune.Text) <> String.Empty Then

                ' The trailing % makes this a prefix match: typing "ROM" gives WHERE Luogo LIKE
                ' 'ROM%', and CharacterCasing.Upper has already upper-cased the text.
                StrSQLWHERE.Append(" WHERE Luogo LIKE '" & Trim(Apici(txtCercaXComune.Text)) & "%'")

            End If

            Dim str As String = "SELECT Luogo FROM TabCodFiscEU " & StrSQLWHERE.ToString.Substring(0) & " ORDER BY Luogo"

            Dim ds As New DataSet
            ds = cl._DataSet(str, "TabCodFiscEU")

            ' Turning off auto-generation keeps only the designer column, which binds to the Luogo
            ' field through its DataPropertyName.
            dgElenco.AutoGenerateColumns = False
            dgElenco.DataSource = ds
            dgElenco.DataMember = "TabCodFiscEU"

            DSElencoComuni = ds

        Catch ex As Exception
            dgElenco.DataSource = Nothing
            DSElencoComuni = Nothing
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' When the box is emptied and the caller is frmCodFiscale, the owner's search box is cleared
    ''' too; the grid is refiltered either way.
    ''' </summary>
    Private Sub txtCercaXComune_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXComune.TextChanged
        If Len2(txtCercaXComune.Text) = 0 Then
            Select Case FormAttivo.Name
                Case "Form_Articoli", "VBTouch_Screen"

                Case "frmCodFiscale"
                    CType(Owner, frmCodFiscale).txtCercaXComune.Text = Nothing
            End Select

        End If
        Filtra()
    End Sub

    ''' <summary>
    ''' Down moves focus into the grid and, for frmCodFiscale, copies the trimmed text to the owner;
    ''' Enter confirms the current row; Escape closes.
    ''' </summary>
    Private Sub txtCercaXComune_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXComune.KeyDown

        If e.KeyCode = Keys.Down Then
            dgElenco.Focus()
            Select Case FormAttivo.Name
                Case "frmCodFiscale"
                    CType(Owner, frmCodFiscale).txtCercaXComune.Text = Trim(txtCercaXComune.Text)
                Case "Form_Articoli", "VBTouch_Screen",
                    "Form_Documenti",
                    "Form_FattCaricoMagazzino",
                    "Form_DDTFornitori"
            End Select

        ElseIf e.KeyCode = Keys.Enter Then
            SelezionaVoce()
        ElseIf e.KeyCode = Keys.Escape Then
            ChiudiForm()
        End If
        Filtra()
        If e.KeyCode = Keys.Escape Then ChiudiForm()
    End Sub

    Private Sub dgElenco_KeyDown(sender As Object, e As KeyEventArgs) Handles dgElenco.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelezionaVoce()
        End If
    End Sub

    ''' <summary>
    ''' For the two named callers, focus goes back to the owner's search field before closing; this
    ''' requires Owner to be that form type.
    ''' </summary>
    Sub ChiudiForm()

        Select Case FormAttivo.Name
            Case "Form_Articoli"
                CType(Owner, Form_Articoli).txtRicerca.Focus()
            Case "VBTouch_Screen"
                CType(Owner, VBTouch_Screen).txtBarcode.Focus()
        End Select
        Me.Close()

    End Sub

    Private Sub dgElencoNominativi_DoubleClick(sender As Object, e As EventArgs) Handles dgElenco.DoubleClick
        SelezionaVoce()
    End Sub

    Private Sub btnConferma_Clicked(sender As Object, e As Button)
        SelezionaVoce()
    End Sub

    ''' <summary>
    ''' An empty grid leaves the dialog open with nothing chosen. Otherwise the current row's Luogo
    ''' goes to frmCodFiscale's box; when that value is empty, the box keeps its own trimmed text,
    ''' or becomes Nothing if that text is empty too.
    ''' </summary>
    Sub SelezionaVoce()
        If dgElenco.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If
        VoceSelezionata = True
        numriga = dgElenco.CurrentRow.Index

        Dim Luogo As String = CStr(dgElenco.Item("Luogo", numriga).Value)

        Select Case FormAttivo.Name
            Case "frmCodFiscale"

                Dim strCercaXComune = Trim(CType(Owner, frmCodFiscale).txtCercaXComune.Text)

                If Len2(Luogo) = 0 Then
                    If Len2(strCercaXComune) = 0 Then
                        CType(Owner, frmCodFiscale).txtCercaXComune.Text = Nothing
                    Else
                        CType(Owner, frmCodFiscale).txtCercaXComune.Text = strCercaXComune
                    End If

                Else
                    CType(Owner, frmCodFiscale).txtCercaXComune.Text = Luogo

                End If

            Case Else
        End Select
        Me.Close()

    End Sub

    ''' <summary>
    ''' For a StampaEtichettePOS caller with an empty search box, the owner's article id is set to
    ''' 0, its search is cleared and FiltraRecord(0) runs before closing.
    ''' </summary>
    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        ' Imposto variabili per le operazioni da eseguire dopo la chiusura del form
        Select Case FormAttivo.Name
            Case "StampaEtichettePOS"

                If Len2(Trim(txtCercaXComune.Text)) = 0 Then
                    CType(Owner, StampaEtichettePOS).txtIDArt.Text = CStr(0)
                    CType(Owner, StampaEtichettePOS).txtRicerca.Text = Nothing
                    CType(Owner, StampaEtichettePOS).FiltraRecord(0)
                End If

            Case Else
        End Select

        Me.Close()
    End Sub
    ''' <summary>
    ''' Confirm follows the same path as Enter and double-click.
    ''' </summary>
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        SelezionaVoce()
    End Sub
End Class
