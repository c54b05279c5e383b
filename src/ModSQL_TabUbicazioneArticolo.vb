' Reads and writes three warehouse tables: TabUbicazioneVoci and TabPosizioneArticolo hold
' descriptions tied to an IDMagazzino, and TabUbicazioneArticolo stores an IDUbicazione and an
' IDPosizione for each warehouse and article pair. The two list readers build an optional
' warehouse filter and return a DataSet. The inserts and the update pass their values as named
' parameters through a dictionary. The count and the delete append a WHERE clause written by the
' caller as it stands. Each database call sits in a Try that shows the error in a message box and
' then returns Nothing or zero, or simply ends, so callers never receive those exceptions.
Imports System.Data.SqlClient
Imports System.Text

Module ModSQL_TabUbicazioneArticolo
    Dim Sql As String
    Dim sb As StringBuilder = New StringBuilder
    Dim strIntIDAzienda As String = Nothing
    Public Function SQL_DSTabUbicazioneVoci(ByVal strIDMagazzino As String) As DataSet
        Dim sbWhere As StringBuilder = New StringBuilder
        ' In Visual Basic a string compared with Nothing also equals the empty string, so both
        ' Nothing and "" leave the query unfiltered and return the entries of every warehouse.
        If strIDMagazzino <> Nothing Then
            ' The conversion sits outside the Try, so a non-numeric value such as "A1" throws a
            ' FormatException to the caller instead of showing the message box; a value such as
            ' "07" becomes 7 and filters on '7'.
            Dim intIDMagazzino As Integer = Convert.ToInt32(strIDMagazzino)
            sbWhere.Append("WHERE IDMagazzino = " & "'" & intIDMagazzino & "'")
        End If
        Dim Sql As String = "SELECT * FROM TabUbicazioneVoci " & _
                                             sbWhere.ToString.Substring(0) & _
                                             "ORDER BY Descrizione"
        Try
            Dim Ds As New DataSet
            ' The query text and the table name are handed to cl._DataSet, and whatever it returns
            ' replaces the empty DataSet created above.
            Ds = cl._DataSet(Sql, "TabUbicazioneVoci")
            Return Ds
        Catch ex As Exception
            MessageBox.Show(VerificaPartitaIva.PadLeft("Errore in SQL_DSTabUbicazioneVoci" & vbCrLf & ex.Message, 100), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Callers must check for Nothing, since the error has already been shown to the user
            ' here.
            Return Nothing
        End Try
    End Function

    Public Function SQL_DSTabPosizioneArticolo(ByVal strIDMagazzino As String) As DataSet
        Dim sbWhere As StringBuilder = New StringBuilder
        ' Same filter rules as SQL_DSTabUbicazioneVoci: Nothing or an empty string lists all
        ' warehouses, and a non-numeric ID throws before the Try.
        If strIDMagazzino <> Nothing Then
            Dim intIDMagazzino As Integer = Convert.ToInt32(strIDMagazzino)
            sbWhere.Append("WHERE IDMagazzino = " & "'" & intIDMagazzino & "'")
        End If
        Dim Sql As String = "SELECT * FROM TabPosizioneArticolo " & _
                                              sbWhere.ToString.Substring(0) & _
                                             "ORDER BY DescrizionePosizione"
        Try
            Dim Ds As New DataSet
            Ds = cl._DataSet(Sql, "TabPosizioneArticolo")
            Return Ds
        Catch ex As Exception
            MessageBox.Show("Errore in SQL_DSTabPosizioneArticolo" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' strWhere is appended as it stands after the table name, so it must carry its own WHERE
    ''' keyword; an empty string deletes every row of TabUbicazioneArticolo.
    ''' </summary>
    Public Sub SQL_Elimina_InTabUbicazioneArticolo(ByVal strWhere As String)
        Using cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()
            Dim Sql As String = "DELETE FROM TabUbicazioneArticolo " & strWhere
            Try
                ' Errors are shown and swallowed, so the caller cannot tell whether the delete
                ' succeeded.
                cl._sql_comando(Sql, "")
            Catch ex As Exception
                MessageBox.Show("Errore in SQL_Elimina_InTabUbicazioneArticolo" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using
    End Sub
#Region "TabUbicazioneArticolo"

    Public Sub SQL_UpdateInTabUbicazioneArticolo(ByVal intIDMag As Integer, ByVal intIDArt As Integer,
                                   ByVal intIDUbicazione As Integer, ByVal intIDPosizione As Integer)

        ' The same @IDArticolo and @IDMagazzino values feed both the SET list and the WHERE
        ' clause, so those two columns keep their values and only IDUbicazione and IDPosizione
        ' change, on every row matching that article and warehouse; if no row matches, nothing is
        ' written.
        Dim Sql As String = "UPDATE TabUbicazioneArticolo SET " & _
                            "[IDMagazzino] = @IDMagazzino " & _
                            ",[IDArticolo] = @IDArticolo " & _
                            ",[IDUbicazione] = @IDUbicazione " & _
                            ",[IDPosizione] = @IDPosizione " & _
                            " WHERE IDArticolo = @IDArticolo AND IDMagazzino = @IDMagazzino"
        ' Keys must match the placeholder names in Sql exactly, including the @ prefix.
        Dim _Dictionary As New Dictionary(Of String, Object)

        _Dictionary.Add("@IDMagazzino", intIDMag)
        _Dictionary.Add("@IDArticolo", intIDArt)
        _Dictionary.Add("@IDUbicazione", intIDUbicazione)
        _Dictionary.Add("@IDPosizione", intIDPosizione)

        Try
            cl._ExecuteNonQueryParam(Sql, _Dictionary, "")
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_UpdateInTabUbicazioneArticolo: {0}", ex.Message))
        End Try
    End Sub

    Public Sub SQL_InsertInTabUbicazioneArticolo(ByVal intIDMag As Integer, ByVal intIDArt As Integer,
                                                ByVal intIDUbicazione As Integer, ByVal intIDPosizione As Integer)
        ' No existence check is made here; SQL_ContaRecIn_TabUbicazioneArticolo with a matching
        ' WHERE clause can tell whether the pair already has a row.
        Dim Sql As String = "INSERT INTO TabUbicazioneArticolo ([IDMagazzino], [IDArticolo], " & _
                            "[IDUbicazione], [IDPosizione]) VALUES (@IDMagazzino, @IDArticolo, " & _
                            "@IDUbicazione, @IDPosizione) "
        Dim _Dictionary As New Dictionary(Of String, Object)

        _Dictionary.Add("@IDMagazzino", intIDMag)
        _Dictionary.Add("@IDArticolo", intIDArt)
        _Dictionary.Add("@IDUbicazione", intIDUbicazione)
        _Dictionary.Add("@IDPosizione", intIDPosizione)


        Try
            cl._ExecuteNonQueryParam(Sql, _Dictionary, "")
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_InsertInTabUbicazioneArticolo: {0}", ex.Message))
        End Try
    End Sub

    Public Function SQL_ContaRecIn_TabUbicazioneArticolo(ByVal strCondizWhere As String) As Integer
        Dim intResult As Integer = 0
        ' strCondizWhere must start with WHERE or be empty; an empty string counts all rows.
        Dim Sql As String = " SELECT COUNT(*) FROM TabUbicazioneArticolo " & strCondizWhere

        Try
            intResult = cl._sqlScalar_int(Sql, Nothing)
            Return intResult
        Catch ex As Exception
            MessageBox.Show("Errore in SQL_ContaRecIn_TabUbicazioneArticolo" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On failure the initial 0 is returned, which looks the same as finding no matching
            ' rows.
            Return intResult
        End Try
    End Function
#End Region

#Region " TabUbicazioneVoci"
    Public Sub SQL_InsertInTabUbicazioneVoci(ByVal strDescrizione As String, ByVal intIDMag As Integer)
        ' The new entry is tied to warehouse intIDMag, the column that the filter in
        ' SQL_DSTabUbicazioneVoci selects on.
        Dim Sql As String = "INSERT INTO TabUbicazioneVoci ([Descrizione],[IDMagazzino]) VALUES (@Descrizione, @IDMagazzino) "
        Dim _Dictionary As New Dictionary(Of String, Object)

        _Dictionary.Add("@Descrizione", strDescrizione)
        _Dictionary.Add("@IDMagazzino", intIDMag)

        Try
            cl._ExecuteNonQueryParam(Sql, _Dictionary, "")
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_InsertInTabUbicazioneVoci: {0}", ex.Message))
        End Try
    End Sub
#End Region

#Region " TabPosizioneArticolo"
    Public Sub SQL_InsertInTabPosizioneArticolo(ByVal strDescrizionePosizione As String, ByVal intIDMag As Integer)
        ' The new entry is tied to warehouse intIDMag, the column that the filter in
        ' SQL_DSTabPosizioneArticolo selects on.
        Dim Sql As String = "INSERT INTO TabPosizioneArticolo ([DescrizionePosizione],[IDMagazzino]) VALUES (@DescrizionePosizione, @IDMagazzino) "
        Dim _Dictionary As New Dictionary(Of String, Object)

        _Dictionary.Add("@DescrizionePosizione", strDescrizionePosizione)
        _Dictionary.Add("@IDMagazzino", intIDMag)

        Try
            cl._ExecuteNonQueryParam(Sql, _Dictionary, "")
        Catch ex As Exception
            MessageBox.Show(String.Format("Errore in SQL_InsertInTabPosizioneArticolo: {0}", ex.Message))
        End Try
    End Sub
#End Region

End Module
