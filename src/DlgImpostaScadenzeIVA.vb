Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' Shows one VAT deadline period and saves the user's changes to it, identified by the integer the
''' caller puts in the hidden lblID before the form loads. On load, SelDateScadenze reads that row's
''' stored day and month pairs and joins them with the year of DataNow to fill both pickers. Confirm
''' writes only the day and month of each picked date back to the same row, so the year the user
''' picks is dropped.
''' </summary>
Public Class DlgImpostaScadenzeIVA
    Dim intID As Integer
    Private Sub DlgImpostaScadenzeIVA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' lblID.Text must hold an integer by now; otherwise Convert.ToInt32 throws here, outside
        ' any Try, and the pickers are never filled.
        intID = Convert.ToInt32(lblID.Text)
        SelDateScadenze(intID)
    End Sub
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        ' Only Day and Month are taken from these values, so picking 1/4 of any year stores the
        ' same row as 1/4 of this year.
        Dim dataInizio As Date = dtedataInizio.Value
        Dim dataFine As Date = dteDataFIne.Value
        Dim giornoInizio As Integer = Convert.ToInt32(dataInizio.Day)
        Dim meseInizio As Integer = Convert.ToInt32(dataInizio.Month)
        Dim GiornoFine As Integer = Convert.ToInt32(dataFine.Day)
        Dim meseFine As Integer = Convert.ToInt32(dataFine.Month)
        Dim sql As String = "UPDATE TabImpostaScadenzaIVA SET [GiornoInizio] = @GiornoInizio ,[MeseInizio] = @MeseInizio ,[GiornoFine] = @GiornoFine ,[MeseFine] = @MeseFine  WHERE IDDataScadTrim = @IDDataScadTrim"
        Using con As New SqlConnection(DB_connessione.GetConnectionString)
            Dim cmd As New SqlCommand(sql, con)
            ' Aggiungi i parametri e i loro valori
            cmd.Parameters.AddWithValue("@GiornoInizio", giornoInizio)
            cmd.Parameters.AddWithValue("@MeseInizio", meseInizio)
            cmd.Parameters.AddWithValue("@GiornoFine", GiornoFine)
            cmd.Parameters.AddWithValue("@MeseFine", meseFine)
            ' The key is sent as text, the same way SelDateScadenze sends it.
            cmd.Parameters.AddWithValue("@IDDataScadTrim", CStr(intID))

            ' Apri la connessione
            con.Open()

            ' Esegui la query e ottieni il numero di righe aggiornate
            Dim rowsAffected As Integer = cmd.ExecuteNonQuery()

            ' Stampa il numero di righe aggiornate
            Console.WriteLine("RowsAffected: {0}", rowsAffected)

            ' Chiudi la connessione
            con.Close()
        End Using
        ' DialogResult is set to OK on this path, so a caller using ShowDialog can tell it apart
        ' from Annulla.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Sub SelDateScadenze(intID As Integer)
        Dim conn As SqlConnection = Nothing
        Dim reader As SqlDataReader = Nothing
        Dim strSQL As String
        Dim giornoInzio, giornoFine, meseInizio, meseFINe As Integer
        Try
            conn = New SqlConnection(DB_connessione.GetConnectionString) ' Usa la connessione dinamica
            conn.Open()

            strSQL = "SELECT * FROM TabImpostaScadenzaIVA WHERE IDDataScadTrim = @IDDataScadTrim"
            Dim cmd As SqlCommand = New SqlCommand(strSQL, conn)
            cmd.Parameters.AddWithValue("@IDDataScadTrim", CStr(intID))

            reader = cmd.ExecuteReader()
            ' If several rows match, the last one read wins; if none match, all four values stay
            ' 0.
            While reader.Read()
                giornoInzio = CInt(reader("GiornoInizio"))
                giornoFine = CInt(reader("GiornoFine"))
                meseInizio = CInt(reader("MeseInizio"))
                meseFINe = CInt(reader("MeseFine"))
            End While
            reader.Close()
            conn.Close()

            Dim dtAnno As Integer = Convert.ToInt32(DataNow.Year)
            Dim dtGiorno As Integer = Convert.ToInt32(DataNow.Day)
            Dim dtMese As Integer = DataNow.Month
            ' Builds year/month/day text, e.g. year 2024, month 4, day 1 gives "2024/4/1".
            Dim strDataStrAnno As String = Convert.ToString(CStr(dtAnno) + "/" + CStr(meseInizio) + "/" + CStr(giornoInzio))
            Dim strDataStrFine As String = Convert.ToString(CStr(dtAnno) + "/" + CStr(meseFINe) + "/" + CStr(giornoFine))

            ' With no row found, "2024/0/0" fails to parse; so does day 29 of month 2 in a
            ' non-leap year. Either error goes to the Catch, which shows the message and leaves
            ' the pickers unchanged.
            Dim dateanno As DateTime = Convert.ToDateTime(strDataStrAnno)
            Dim datefine As DateTime = Convert.ToDateTime(strDataStrFine)
            dtedataInizio.Value = dateanno
            dteDataFIne.Value = datefine
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If reader IsNot Nothing Then reader.Close()
            If conn IsNot Nothing Then conn.Dispose()
        End Try

    End Sub
End Class
