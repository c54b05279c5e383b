Imports System.Data.SqlClient

Public Class dlgNuovaTaglia

    Private InserimentoRiuscito As Boolean = False

    Private Sub txtDescrizioneTaglia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizioneTaglia.GotFocus
        YellowColor(txtDescrizioneTaglia)
    End Sub

    Private Sub txtDescrizioneTaglia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizioneTaglia.LostFocus
        WhiteColor(txtDescrizioneTaglia)
    End Sub

    ''' <summary>
    ''' Links the newest size to every colour: the highest IDTaglia in TabTaglie is taken as the
    ''' size just saved, so this must run after SQL_InserisciInTabTaglie, and it writes one
    ''' TabColoriAbilitatiXTaglie row per TabColori row with Abilitato False.
    ''' </summary>
    Sub AbilitaCOloriPErTAglie()
        Dim sqlTabColori As String = "SELECT * FROM TabColori"
        Dim ds As DataSet
        Dim NumeroRecord As Integer
        Dim I As Integer
        Dim Tabella As String = "TabColori"
        Dim IDColore As Integer
        Dim IDTaglia As Integer
        Dim Abilitato As Boolean = False

        Dim sql As String = "SELECT MAX(IDTaglia) AS UltimoID FROM TabTaglie "
        IDTaglia = cl._sqlScalar_int(sql, Nothing)

        ds = cl._DataSet(sqlTabColori, Tabella)
        ' The bound is the last row index. For 3 colours the loop runs with I = 0, 1, 2. For an
        ' empty TabColori it is -1, so no rows are written.
        NumeroRecord = ds.Tables(0).Rows.Count - 1
        For I = 0 To NumeroRecord Step 1
            IDColore = CInt(ds.Tables(0).Rows(I).Item("IDColore"))
            '
            Dim StringaSql As String = "INSERT INTO TabColoriAbilitatiXTaglie ([IDColore], [IDTaglia], [Abilitato]) VALUES ('" & IDColore & "','" & IDTaglia & "','" & Abilitato & "');"
            cl._sql_comando(StringaSql, "")
        Next I

    End Sub

    Private Sub dlgNuovaTaglia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()
        Me.ActiveControl = txtDescrizioneTaglia
    End Sub

    Sub SQL_InserisciInTabTaglie()
        InserimentoRiuscito = False
        Try
            ' The trimmed text is what gets stored, so leading and trailing spaces never reach
            ' TabTaglie.
            Dim DescrizioneTaglia = Trim(txtDescrizioneTaglia.Text)
            Dim sql As String = "INSERT INTO TabTaglie ([DescrizioneTaglia], [Visibile]) VALUES (@DescrizioneTaglia, @Visibile) "
            Using conn As New SqlConnection(GetConnectionString())
                Dim command As New SqlCommand(sql, conn)
                command.Parameters.AddWithValue("@DescrizioneTaglia", DescrizioneTaglia)
                ' A new size is enabled, so DlgTaglie's default "Taglie abilitate" list shows it.
                command.Parameters.AddWithValue("@Visibile", True)

                ' A failure to open or insert is shown and handled here, so the owner refresh
                ' below still runs after a failed insert.
                Try
                    conn.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    InserimentoRiuscito = True
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    conn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
            '
            If Me.Owner.Name = "DlgTaglie" Then
                CType(Me.Owner, DlgTaglie).Filtra_Taglie(Nothing, Nothing)

                ' After the refilter, the cell in column 1 of the last grid row becomes current. A
                ' grid of 5 rows gives IndexRow 4.
                Dim IndexRow = CType(Me.Owner, DlgTaglie).dgGrid.Rows.Count - 1
                CType(Me.Owner, DlgTaglie).dgGrid.CurrentCell = CType(Me.Owner, DlgTaglie).dgGrid(1, IndexRow)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungi.Click
        ' A zero length stops here, before any database work, and puts the focus back in the text
        ' box.
        If Len2(txtDescrizioneTaglia.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizioneTaglia.Focus()
            Exit Sub
        End If
        ' The size row has to exist before AbilitaCOloriPErTAglie reads MAX(IDTaglia), so these
        ' two calls must stay in this order.
        Call SQL_InserisciInTabTaglie()
        If Not InserimentoRiuscito Then Exit Sub
        '
        Call AbilitaCOloriPErTAglie()
        '
        Me.Close()
        '
    End Sub
End Class
