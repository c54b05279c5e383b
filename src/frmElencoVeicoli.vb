Imports System.Text

''' <summary>
''' Lists vehicles from TabVeicoli in a grid and reloads it on load and on each change of the plate
''' filter text, keeping the header label on the total count. View and new open frmVeicoli modally,
''' with Registra set to False or True. Delete asks for confirmation, removes the vehicle and its
''' rows in ElencoScadenzeVeicoli, then reloads the list. When the owner is frmNuovaSpedizione,
''' Seleziona returns the chosen ID to it as vehicle or trailer, depending on IsTrailer.
''' </summary>
Public Class frmElencoVeicoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the caller; when the owner is frmNuovaSpedizione, the pick goes to
    ''' _VeicoloSelezionato if False, otherwise to _VeicoloSelezionatoRimorchio.
    ''' </summary>
    Public IsTrailer As Boolean

    Private Sub frmElencoVeicoli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        FiltraDati()
    End Sub

    ''' <summary>
    ''' Every keystroke requeries the database.
    ''' </summary>
    Private Sub txtCercaXTarga_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXTarga.TextChanged
        FiltraDati()
    End Sub

    Sub Numrec()
        Dim conta As Integer

        ' Counts every row of TabVeicoli with no filter, so with 3 of 40 plates matching "AB" the
        ' label still reads 40.
        conta = cl._sqlScalar_int("SELECT COUNT(*) AS CONTA FROM TabVeicoli", Nothing)

        lblElencoVeicolireg.Text = "Elenco veicoli registrati: " & Convert.ToString(conta)

    End Sub

    Public Sub FiltraDati()

        Dim filtri As New StringBuilder

        ' Blank or whitespace-only text adds no filter, so every vehicle is listed; "AB" gives
        ' Targa LIKE 'AB%' with starts-with checked, otherwise LIKE '%AB%'.
        If Trim(txtCercaXTarga.Text) <> String.Empty Then
            If opzCheiniziaPer.Checked() Then
                filtri.Append(" AND Targa LIKE '" & Trim(Apici(txtCercaXTarga.Text)) & "%'")
            Else
                filtri.Append(" AND Targa LIKE '%" & Trim(Apici(txtCercaXTarga.Text)) & "%'")
            End If
        End If

        '-----------------------------
        Dim ricerca As String

        ' The fixed IDVeicolo condition gives a WHERE clause that each filter extends with its
        ' leading AND.
        ricerca = "SELECT * FROM TabVeicoli" &
             " WHERE (IDVeicolo >'0') " & filtri.ToString.Substring(0) & " ORDER BY IDVeicolo "

        Dim dt As New DataTable

        dt = cl._DataTable(ricerca, DB_connessione.GetConnectionString)
        ' Only the designer columns appear, filled by matching their DataPropertyName to the
        ' table's column names.
        dgElencoVeicoli.AutoGenerateColumns = False
        dgElencoVeicoli.DataSource = dt

        Numrec()

    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaVeicoloSelezionato()
    End Sub

    Public Sub EliminaVeicoloSelezionato()

        If dgElencoVeicoli.RowCount <> 0 Then
            Dim intIDVeicolo As Integer
            ' The ID comes from the hidden col_IDVeicolo column of the row holding the current
            ' cell.
            Dim irow As Integer = dgElencoVeicoli.CurrentCell.RowIndex

            intIDVeicolo = dgElencoVeicoli.Item("col_IDVeicolo", irow).Value

            Dim msgg As String = MessageBox.Show("Vuoi eliminare il veicolo selezionato?", "Conferma eliminazione", MessageBoxButtons.YesNo)
            Select Case msgg
                Case vbYes
                    Dim cur As Integer = dgElencoVeicoli.CurrentRow.Index
                    ' The vehicle row goes first, then its deadlines in a separate command;
                    ' FiltraDati then reloads both grid and count.
                    Dim sqlce As String = "DELETE FROM TabVeicoli  WHERE IDVeicolo = '" & intIDVeicolo & "'"
                    Using cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                        cn.Open()
                        Using cmd As New SqlClient.SqlCommand(sqlce, cn)
                            cmd.ExecuteNonQuery()
                        End Using
                        cn.Close()
                    End Using
                    '-----------------------------------------------------------------------------------------------------------
                    cl._sql_comando("DELETE FROM ElencoScadenzeVeicoli WHERE IDVeicolo = '" & intIDVeicolo & "'", "")
                    Me.FiltraDati()
                Case vbNo
            End Select

        End If

    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        'Lancio la scheda anagrafica...
        With New frmVeicoli
            .Owner = Me
            .Registra = True
            .ShowDialog()
        End With
    End Sub

    Private Sub btnVisualizza_Click(sender As Object, e As EventArgs) Handles btnVisualizza.Click
        VisVeicoloSelezionato()
    End Sub

    Private Sub VisVeicoloSelezionato()
        If dgElencoVeicoli.RowCount <> 0 Then
            Dim intIDVeicolo As Integer
            Dim irow As Integer = dgElencoVeicoli.CurrentCell.RowIndex

            intIDVeicolo = dgElencoVeicoli.Item("col_IDVeicolo", irow).Value

            'Lancio la scheda per modificare
            With New frmVeicoli
                .Owner = Me
                ' Edit passes the selected ID with Registra False, where btnNuovo passes True and
                ' no ID.
                .intIDVeicolo = intIDVeicolo
                .Registra = False
                .ShowDialog()
            End With
        End If
    End Sub

    Private Sub btnSeleziona_Click(sender As Object, e As EventArgs) Handles btnSeleziona.Click
        SelezionaVoce()
    End Sub

    Sub SelezionaVoce()
        If dgElencoVeicoli.Rows.Count <> 0 Then
            Dim curRow As Integer = dgElencoVeicoli.CurrentRow.Index
            Dim _Id As Integer = dgElencoVeicoli.Item("col_IDVeicolo", curRow).Value
            ' Both branches require the owner to be frmNuovaSpedizione; this form closes after
            ' handing over the ID.
            If TypeOf Me.Owner Is frmNuovaSpedizione AndAlso IsTrailer = False Then
                Dim mdiCL As frmNuovaSpedizione = DirectCast(Me.Owner, frmNuovaSpedizione)
                mdiCL._VeicoloSelezionato(_Id)
            ElseIf TypeOf Me.Owner Is frmNuovaSpedizione Then
                Dim mdiCL As frmNuovaSpedizione = DirectCast(Me.Owner, frmNuovaSpedizione)
                mdiCL._VeicoloSelezionatoRimorchio(_Id)
            End If
            Me.Close()
        End If
    End Sub

    Private Sub dgElencoVeicoli_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoVeicoli.CellContentDoubleClick
        If dgElencoVeicoli.Rows.Count <> 0 Then
            Dim Rig As Integer = dgElencoVeicoli.CurrentRow.Index
            Dim col As Integer = dgElencoVeicoli.CurrentCell.ColumnIndex

            '----- Edit ----- 
            If dgElencoVeicoli.Rows(Rig).Cells("colModifica").ColumnIndex = col Then
                VisVeicoloSelezionato()
            End If

            '----- Del ----- 
            If dgElencoVeicoli.Rows(Rig).Cells("colElimina").ColumnIndex = col Then
                EliminaVeicoloSelezionato()
            End If

        End If
    End Sub

End Class
