''' <summary>
''' Lists today's unissued type-8 receipts for this till and lets the operator reopen or delete one.
''' Load keeps the form hidden while FiltraScontriniSospesi queries the database and binds the grid.
''' It shows the form only if rows came back; otherwise it closes the form and shows a notice.
''' Reopening passes the selected row's ID to the owning VBTouch_Screen. Deleting asks for
''' confirmation, removes the document and then re-runs the filter.
''' </summary>
Public Class scontrinisospesi
    Dim intIDDoc As Integer
    Dim DSElencoDocumenti As DataSet
    Dim strPeriodo As String = "GiornoCorr"
    Dim strData As String
    Dim CollectionDocSelect As New Collection


    ''' <summary>
    ''' The day, month and year are read once, when the form is created, and the query uses these
    ''' three fields. A window left open past midnight still lists its original day.
    ''' </summary>
    Dim giornoCorr As Integer = Convert.ToInt32(DataNow.Day)
    Dim intMeseCorr As Integer = DataNow.Month
    Dim intAnnoCorr As Integer = DataNow.Year

    Private Sub scontrinisospesi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Visible = False
        Me.Icon = IconaProgramma()
        Me.FiltraScontriniSospesi()

    End Sub

    Sub FiltraScontriniSospesi()

        strData = Convert.ToString(CStr(intAnnoCorr) & "/" & CStr(intMeseCorr) & "/" & CStr(giornoCorr))
        strData = Convert.ToDateTime(strData)


        ' With autogeneration off, only the designer columns appear, matched to query fields by
        ' DataPropertyName.
        dgElenco.AutoGenerateColumns = False
        dgElenco.DataSource = DS_FiltraScontriniSospesi(strData)
        dgElenco.DataMember = "TabDocumenti"

        ' When no rows come back, the form closes and the notice follows. ButtonElimina is enabled
        ' only when rows exist.
        If dgElenco.Rows.Count = 0 Then
            Me.Close()
            MsgBox("Non ci sono scontrini in sospeso", MsgBoxStyle.Information, "Vendita Sospesa")
            Exit Sub
        End If
        Visible = True
        ButtonElimina.Enabled = True
    End Sub

    Public Function DS_FiltraScontriniSospesi(strData As String) As DataSet

        Dim strsql As String
        ' Keeps receipts not yet issued, with document type 8, for this till and the captured day,
        ' in date order.
        strsql = "SELECT * FROM  TabDocumenti " &
                 "WHERE ScontrinoEmesso = 'False' AND DATEPART(DAY, DataDocumento) = @Giorno AND DATEPART(month, DataDocumento) = @Mese " &
                 "AND DATEPART(YEAR, DataDocumento) = @Anno AND IDCassa = @IDCassa AND TipoDocumento = 8 ORDER BY DataDocumento"
        Dim strConn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        Dim cmdDB As New SqlClient.SqlDataAdapter(strsql, strConn)
        cmdDB.SelectCommand.Parameters.AddWithValue("@Giorno", giornoCorr)
        cmdDB.SelectCommand.Parameters.AddWithValue("@Mese", intMeseCorr)
        cmdDB.SelectCommand.Parameters.AddWithValue("@Anno", intAnnoCorr)
        ' If the till identifier is Nothing, an empty string is sent instead.
        cmdDB.SelectCommand.Parameters.AddWithValue("@IDCassa", If(_IdentificativoCASSA(), ""))
        Dim DSArticoliMisure As New DataSet
        strConn.Open()
        Try
            cmdDB.Fill(DSArticoliMisure, "TabDocumenti")
        Finally
            strConn.Close()
            strConn.Dispose()
        End Try

        Return DSArticoliMisure
    End Function

    Private Sub btnVisualizza_Click(sender As Object, e As EventArgs) Handles btnVisualizza.Click, dgElenco.CellDoubleClick
        If dgElenco.Rows.Count = 0 Then Exit Sub

        Dim intRigaPassata As Integer = dgElenco.CurrentRow.Index
        ' Column 0 is the hidden IDDocumento column.
        intIDDoc = dgElenco.Item(0, intRigaPassata).Value
        ' NuovoDocumento is called before the document is loaded, and the form closes only after
        ' both calls.
        CType(Owner, VBTouch_Screen).NuovoDocumento()

        CType(Owner, VBTouch_Screen).SQLVIsualizzaDocumento(intIDDoc)
        Me.Close()

    End Sub

    Private Sub ButtonElimina_Click(sender As Object, e As EventArgs) Handles ButtonElimina.Click
        If dgElenco.Rows.Count = 0 Then : ButtonElimina.Enabled = False
        Else : ButtonElimina.Enabled = True
        End If
        Dim intRigaPassata As Integer = dgElenco.CurrentRow.Index
        intIDDoc = dgElenco.Item(0, intRigaPassata).Value
        Dim intNumDoc As String = dgElenco.Item(1, intRigaPassata).Value.ToString

        If MsgBox("Vuoi eliminare la vendita " & vbNewLine & "numero: " & intNumDoc & "?", vbQuestion + vbYesNo, "") = vbNo Then Exit Sub

        ' Deletes using type 8, the same type the query filters on. The refilter then closes the
        ' window if that was the last sale.
        Call ModSQL_AggDocumenti.SQL_ProcEliminazioneDocumento(intIDDoc, 8)
        Call FiltraScontriniSospesi()

    End Sub


    Private Sub ButtonChiudi_Click(sender As Object, e As EventArgs) Handles ButtonChiudi.Click
        Me.Close()
    End Sub

End Class
