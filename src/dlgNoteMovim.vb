''' <summary>
''' Loads one stock movement by intIDMovArticoli into read-only fields and an editable note, then on
''' save writes the trimmed note back with a parameterized UPDATE and copies it into the owner's
''' grid. Callers must set intIDMovArticoli and _numRIga and show the dialog with an owner before
''' Load runs, because Load reads Me.Owner and the save uses both fields.
''' </summary>
Public Class dlgNoteMovim
    ''' <summary>
    ''' Row index in the owner's dgMovimenti that receives the saved note; used only when the owner
    ''' is Form_Movimenti.
    ''' </summary>
    Public _numRIga As Integer
    ''' <summary>
    ''' Owner's form name, captured in Load, which decides whether the grid is refreshed after
    ''' saving.
    ''' </summary>
    Dim FormChiamante As String

    Public intIDMovArticoli As Integer
    Private strTipologiaCOnto As String
    Public intIDDettagliDoc As Integer
    Private intIDTipoCOnto As Integer
    Private strTipoMovimento As String
    Public ValintIDDocumento As Integer
    Public ValintIDTipoDocumento As Integer


    Private Sub dlgNoteMovim_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = VariabiliGlobali.IconaProgramma()

        Me.txtDescrizione.Enabled = False
        Me.txtCodArt.Enabled = False
        Me.dteDataOperazione.Enabled = False

        FormChiamante = Me.Owner.Name.ToString

        Dim strSQL As String = String.Format("SELECT CodiceArticolo, Descrizione, DataOperazione, Note FROM MovimentazioneArticoli WHERE IDMovArticoli = {0}", intIDMovArticoli)

        Dim SQLQueryDB As SqlClient.SqlCommand = VariabiliGlobali.cl._command_for_SqlDataReader(strSQL, Nothing, Nothing, 0)

        Dim SQLQueryDBDatareader As SqlClient.SqlDataReader

        ' CommandBehavior.CloseConnection ties the connection's lifetime to this reader.
        SQLQueryDBDatareader = SQLQueryDB.ExecuteReader(CommandBehavior.CloseConnection)

        ' If no row matches, the fields stay empty and the date picker keeps its default; if
        ' several match, the last one read wins.
        While SQLQueryDBDatareader.Read()

            If SQLQueryDBDatareader("CodiceArticolo") Is DBNull.Value Then
                Me.txtCodArt.Text = ""
            Else
                Me.txtCodArt.Text = Trim(SQLQueryDBDatareader("CodiceArticolo"))
            End If

            If SQLQueryDBDatareader("Descrizione") Is DBNull.Value Then
                Me.txtDescrizione.Text = ""
            Else
                Me.txtDescrizione.Text = Trim(SQLQueryDBDatareader("Descrizione"))
            End If

            Me.dteDataOperazione.Value = SQLQueryDBDatareader("DataOperazione")

            If SQLQueryDBDatareader("Note") Is DBNull.Value Then
                Me.txtNote.Text = ""
            Else
                Me.txtNote.Text = Trim(SQLQueryDBDatareader("Note"))
            End If

        End While
        SQLQueryDBDatareader.Close()

    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click

        Dim UpdateQuery As String = "UPDATE MovimentazioneArticoli SET [Note] = @Note  WHERE IDMovArticoli = @IDMovArticoli"

        Using connection As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
            ' Creazione del comando con parametri.
            Dim SQLcmd As New SqlClient.SqlCommand(UpdateQuery, connection)
            SQLcmd.Parameters.AddWithValue("@IDMovArticoli", Me.intIDMovArticoli)
            ' Trimmed so the stored note matches what goes into the grid; txtNote's MaxLength of
            ' 50 limits typed input.
            SQLcmd.Parameters.AddWithValue("@Note", Trim(Me.txtNote.Text))

            Try
                connection.Open()
                ' Zero rows affected, for example with an unknown id, is only written to the
                ' console.
                Dim rowsAffected As Integer = SQLcmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                connection.Close()

            Catch ex As Exception
                ' The error is only shown; execution goes on to update the grid and close the
                ' dialog.
                MessageBox.Show(ex.Message)

            End Try

        End Using

        ' Only a Form_Movimenti owner has its "_Note" cell at row _numRIga overwritten.
        If FormChiamante = "Form_Movimenti" Then
            CType(Me.Owner, Form_Movimenti).dgMovimenti.Item("_Note", _numRIga).Value = Trim(Me.txtNote.Text)
        End If

        Me.Close()

    End Sub

    Private Sub txtNote_TextChanged(sender As Object, e As EventArgs) Handles txtNote.TextChanged

    End Sub

    Private Sub txtNote_GotFocus(sender As Object, e As EventArgs) Handles txtNote.GotFocus
        YellowColor(Me.txtNote)
    End Sub

    Private Sub txtNote_LostFocus(sender As Object, e As EventArgs) Handles txtNote.LostFocus
        WhiteColor(Me.txtNote)
    End Sub
End Class
