Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class dlgNuovoColore
    ''' <summary>
    ''' Set by the caller before the dialog is shown: True selects insert mode and False selects
    ''' edit mode. Load, btnSalva_Click and the owner's InserisciModificaRiga all read it.
    ''' </summary>
    Public Registra As Boolean
    ''' <summary>
    ''' Identifies the TabColori row to update in edit mode. SQL_ModificaInTabColori does nothing
    ''' while it is 0.
    ''' </summary>
    Public intIDcolore As Integer
    Public intIDCategColore As Integer
    Public _descrColore As String
    Public _codiceColore As String
    ''' <summary>
    ''' Grid row in the owner that AggiornaRigaDg overwrites after an edit.
    ''' </summary>
    Public _rowIndex As Integer

    Private Sub dlgNuovoColore_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' The combo must be bound first, so that assigning SelectedValue below can match an ID in
        ' the bound table.
        CmbCategCOlori()

        If Registra = True Then
            cmbCategoriaColore.SelectedValue = intIDCategColore
            txtIDCategColore.Text = intIDCategColore
            btnSalva.Text = "Salva nuovo"
            txtDescrizioneColore.Text = Nothing
            txtCodiceColore.Text = Nothing

        Else
            btnSalva.Text = "Modifica"
            Me.Text = "Modifica Variante Colore"

            cmbCategoriaColore.SelectedValue = intIDCategColore
            txtIDCategColore.Text = intIDCategColore

            txtID.Text = intIDcolore
            txtDescrizioneColore.Text = _descrColore
            txtCodiceColore.Text = _codiceColore

        End If
        ' Copies back the value the combo actually matched, so the hidden box shows the selected
        ' category rather than only the requested one.
        txtIDCategColore.Text = cmbCategoriaColore.SelectedValue
    End Sub

    Private Sub cmbCategoriaColore_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCategoriaColore.SelectionChangeCommitted

        If Len2(cmbCategoriaColore.Text) Then
            Dim idCategoria As Integer = Convert.ToInt32(cmbCategoriaColore.SelectedValue)

        End If
        ' Keeps the hidden ID box in step with each category the user picks.
        txtIDCategColore.Text = cmbCategoriaColore.SelectedValue
    End Sub

    Private Sub CmbCategCOlori()
        Dim ds As DataSet
        ' Loads categories sorted by name. The combo shows CategoriaColore and keeps ID as its
        ' value, which btnSalva_Click later reads as the category.
        ds = VariabiliGlobali.cl._DataSet("SELECT ID, CategoriaColore FROM TabCategoriaColori ORDER BY CategoriaColore", "TabCategoriaColori")

        cmbCategoriaColore.DataSource = ds.Tables("TabCategoriaColori")
        cmbCategoriaColore.DisplayMember = "CategoriaColore"
        cmbCategoriaColore.ValueMember = "ID"

    End Sub

#Region "Click e premi sui bottoni"

    Private Sub btnAnnulla_Click(sender As System.Object, e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the description first and then the category. Insert mode then checks for a duplicate
    ''' and passes the row to the owner while the dialog stays open. Edit mode asks for
    ''' confirmation, updates the database, refreshes the owner's filter and closes.
    ''' </summary>
    Private Sub btnSalva_Click(sender As System.Object, e As System.EventArgs) Handles btnSalva.Click

        If Len2(txtDescrizioneColore.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizioneColore.Focus()
            Exit Sub
        End If

        Dim descrColore As String = Trim$(txtDescrizioneColore.Text)
        Dim CodColore As String = Trim$(txtCodiceColore.Text)
        ' SelectedValue is converted to Integer, and 0 is treated as no category chosen.
        Dim _IDCategColore As Integer = cmbCategoriaColore.SelectedValue
        If _IDCategColore = 0 Then
            MessageBox.Show("Categoria colore non selezionata" & vbCrLf & _
                            "Selezionare una categoria dall'elenco a discesa.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Registra = True Then
            ' Duplicates are checked by description within one category. If "Rosso" already exists
            ' in category 3, the count is 1 and the save is refused, while "Rosso" in category 4
            ' is still accepted.
            Dim NumRecord As Integer = VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM TabColori WHERE DescrizioneColore = '" & Apici(descrColore) & "' AND IDCategColore = '" & _IDCategColore & "'", Nothing)

            If NumRecord > 0 Then
                MessageBox.Show("Nome Colore già esistente!" & vbCrLf & "per la categoria corrente: " & cmbCategoriaColore.Text, "Attenzione: Nome colore non valido", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The fields are cleared and focused again so that several colours can be entered in a
            ' row; the owner form does the actual insert.
            txtDescrizioneColore.Clear()
            txtCodiceColore.Clear()
            txtDescrizioneColore.Focus()
            ' Owner must be a DlgColori, otherwise the cast throws.
            CType(Me.Owner, DlgColori).InserisciModificaRiga(descrColore, CodColore, _IDCategColore, Registra)

        Else
            Dim msg As String = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)

            ' The update runs only on Yes. On No the dialog stays open with the edited values.
            If msg = vbYes Then
                SQL_ModificaInTabColori(descrColore, CodColore, _IDCategColore)
                CType(Me.Owner, DlgColori).Filtra_Colori()
                Me.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Aggiorna la riga corrente della tabella in base alla registrazione 
    ''' oppure alla modifica
    ''' </summary>
    ''' <param name="txtDescrizione"></param>
    Public Sub SQL_ModificaInTabColori(ByVal txtDescrizione As String, ByVal codColore As String, IDCategColore As Integer)

        ' Without a colour ID there is no row to target, so nothing is written and the owner's
        ' grid is left unchanged.
        If intIDcolore = 0 Or intIDcolore = 0 Then Exit Sub
        Dim DescrColore As String = Trim$(txtDescrizione)

        ' Description, colour and category are bound as parameters, and the colour ID is placed
        ' into the WHERE clause.
        Dim sqlSTRUPD As String = "UPDATE TabColori SET " & _
                                    "[DescrizioneColore] = @DescrizioneColore , " & _
                                    "[HexColor] = @HexColor , " & _
                                    "[IDCategColore] = @IDCategColore  " & _
                                    "WHERE IDColore = '" & intIDcolore & "'"


        Using conn As New SqlConnection(DB_connessione.GetConnectionString())
            Dim command As New SqlCommand(sqlSTRUPD, conn)
            command.Parameters.AddWithValue("@DescrizioneColore", DescrColore)
            command.Parameters.AddWithValue("@HexColor", codColore)
            command.Parameters.AddWithValue("@IDCategColore", IDCategColore)
            ' A database error is shown in a message box, and execution then continues, so the
            ' owner's grid row is still updated below.
            Try
                conn.Open()
                Dim i As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", i)
                conn.Close()
            Catch ex As System.Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
        ' Pushes the new values into the owner's grid row at _rowIndex, so the list shows the edit
        ' without being reloaded.
        CType(Me.Owner, DlgColori).AggiornaRigaDg(_rowIndex, DescrColore, codColore, IDCategColore)
        txtID.Text = intIDcolore

    End Sub

#End Region

    Private Sub txtDescrizioneColore_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizioneColore.GotFocus
        YellowColor(txtDescrizioneColore)
    End Sub

    Private Sub txtDescrizioneColore_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizioneColore.LostFocus
        WhiteColor(txtDescrizioneColore)
    End Sub

    Private Sub btnCodiceColore_Click(sender As Object, e As EventArgs) Handles btnCodiceColore.Click
        ' A modal colour picker; a cancelled pick leaves the swatch and the hex code unchanged.
        Dim result As DialogResult = Me.ColorDialog1.ShowDialog()

        ' Check if the user clicked something other than the Cancel button
        If result = DialogResult.OK Then

            ' Get the color chosen in the Color Dialog
            Dim color1 As Color = Me.ColorDialog1.Color

            ' Update the picture box with this color
            Me.pictureBox1.BackColor = color1

            ' The code box receives the text form of the chosen colour. For example, R=255, G=128,
            ' B=0 becomes "#FF8000".
            Me.txtCodiceColore.Text = HexConverter(color1)
        End If

    End Sub

    ''' <summary>
    ''' "X2" pads each channel to two uppercase hex digits, so the result is always "#" followed by
    ''' six digits. Alpha is ignored.
    ''' </summary>
    Private Shared Function HexConverter(c As Color) As String
        Dim rt As String = String.Empty
        Try
            rt = "#" & c.R.ToString("X2") & c.G.ToString("X2") & c.B.ToString("X2")
        Catch ex As Exception
        End Try
        Return rt
    End Function

    Private Sub txtCodiceColore_GotFocus(sender As Object, e As EventArgs) Handles txtCodiceColore.GotFocus
        YellowColor(txtCodiceColore)
    End Sub

    Private Sub txtCodiceColore_LostFocus(sender As Object, e As EventArgs) Handles txtCodiceColore.LostFocus
        WhiteColor(txtCodiceColore)
    End Sub


    ''' <summary>
    ''' Opens the category list as a modal child of this dialog, after resetting intElementoSel to
    ''' 0.
    ''' </summary>
    Private Sub btnCategColori_Click(sender As Object, e As EventArgs) Handles btnCategColori.Click
        Try
            intElementoSel = 0

            Dim catgColore As String = cmbCategoriaColore.Text
            Dim frmColori As New frmCategColorivb
            With frmColori
                .Owner = Me
                ._intIDArt = 0
                .Text = My.Application.Info.Title & " - Elenco Categorie colori"
                .ShowDialog()

            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message(), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
