Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' Adds a new colour category or renames an existing one. Before Load, the caller sets Registra
''' (True for new, False for edit), fills txtID when editing and opens the dialog with an owner. On
''' save, the trimmed description is checked against TabCategoriaColori for a duplicate, and then
''' the owner's Name decides what happens. An frmCategColorivb owner receives the text through
''' InserisciModificaRiga. For a DlgColori owner, the row is inserted here and the owner's combo is
''' reloaded, selected and filtered.
''' </summary>
Public Class dlgNewCategColore

    Public Registra As Boolean
    Private intID As Integer
    Private blnInserito As Boolean

    Private Sub dlgNewCategColore_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        If Registra = True Then
            btnSalva.Text = "Salva nuovo"
        Else
            btnSalva.Text = "Modifica"
            Me.Text = "Modifica Categoria"
            ' In edit mode txtID must already hold an integer, or Convert.ToInt32 throws during
            ' Load.
            intID = Convert.ToInt32(txtID.Text)
        End If
    End Sub

    Private Sub btnAnnulla_Click(sender As System.Object, e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnSalva_Click(sender As System.Object, e As System.EventArgs) Handles btnSalva.Click
        If Len2(txtDescrizioneCateg.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            txtDescrizioneCateg.Focus()
            Exit Sub
        End If

        Dim strDESCRIZIONESPECIFICACATEGORIA As String = Trim(txtDescrizioneCateg.Text)
        Dim numero As Integer = 0

        ' Counts rows with the same name, and whether letter case matters depends on the database
        ' collation.
        Using connConta As New SqlConnection(DB_connessione.GetConnectionString())
            Using cmdConta As New SqlCommand("SELECT COUNT(*) FROM TabCategoriaColori WHERE CategoriaColore = @CategoriaColore", connConta)
                cmdConta.Parameters.AddWithValue("@CategoriaColore", strDESCRIZIONESPECIFICACATEGORIA)
                connConta.Open()
                numero = CInt(cmdConta.ExecuteScalar())
            End Using
        End Using
        ' A duplicate always stops the save, but the warning appears only in new mode; in edit
        ' mode the focus just returns to the text box.
        If numero > 0 Then
            If Registra = True Then MessageBox.Show("Nome Categoria già esistente!", "Attenzione: Nome categoria non valido", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtDescrizioneCateg.Focus()
            Exit Sub
        End If

        ' Any other owner name saves nothing, and the dialog just closes.
        If Me.Owner.Name = "frmCategColorivb" Then
            CType(Me.Owner, frmCategColorivb).InserisciModificaRiga(strDESCRIZIONESPECIFICACATEGORIA, Registra)
        End If

        If Me.Owner.Name = "DlgColori" Then
            Dim categoria As String = Trim(txtDescrizioneCateg.Text)
            ' The row is inserted before the combo reload so that the new name is in the list when
            ' it is selected below.
            SQL_InserisciInTabCategoriaColori(categoria)
            If Not blnInserito Then Exit Sub

            'ricarico la combo 
            CType(Me.Owner, DlgColori).PopolaSceltaCategColori()

            'seleziono la categoria appena inserita:
            CType(Me.Owner, DlgColori).cmbCategoriaColori.Text = categoria

            CType(Me.Owner, DlgColori).Filtra_Colori()
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Errors are shown as a message and not rethrown; btnSalva_Click then stops without reloading
    ''' the owner or closing.
    ''' </summary>
    Sub SQL_InserisciInTabCategoriaColori(ByVal txtDescrizione As String)
        blnInserito = False
        Try
            Dim strCategoria As String = Trim(txtDescrizione)
            Dim qry As String = "INSERT INTO TabCategoriaColori ([CategoriaColore]) VALUES (@CategoriaColore) "

            Using conn As New SqlConnection(DB_connessione.GetConnectionString())
                Dim command As SqlCommand = New SqlCommand(qry, conn)
                command.Parameters.AddWithValue("@CategoriaColore", strCategoria)

                Try
                    conn.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    blnInserito = True

                    conn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub txtDescrizioneColore_GotFocus(sender As Object, e As System.EventArgs) Handles txtDescrizioneCateg.GotFocus
        YellowColor(txtDescrizioneCateg)
    End Sub

    Private Sub txtDescrizioneColore_LostFocus(sender As Object, e As System.EventArgs) Handles txtDescrizioneCateg.LostFocus
        WhiteColor(txtDescrizioneCateg)
    End Sub

End Class
