Imports System.Data.SqlClient

Imports System.Math

Imports Newtonsoft

Imports System.Text.RegularExpressions    'x verifica mail
Imports System.Data.Sql
Imports System.Runtime.CompilerServices
Imports System.Text

Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Factories
Imports System.Web
Imports System.Security.Cryptography
Imports ClosedXML.Excel

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the VistaLottiSeriali view by dropping it when present and then creating it in a
    ''' second command; the connection is closed and reopened between them so the first command's
    ''' still-open reader does not block the second.
    ''' </summary>
    Public Sub Crea_VISTALOTTIESERIALI()
        Dim condb As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        condb.Open()
        Try
        Dim sSQL As String

        ' The existence test looks for the view's name among column rows, which match whenever the
        ' view exists with any column.
        sSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaLottiSeriali') " &
        "DROP VIEW VistaLottiSeriali ;"
        Dim cmd As SqlCommand = New SqlCommand(sSQL, condb)
        Dim reader As SqlDataReader = cmd.ExecuteReader()
        condb.Close()
        ' CREATE VIEW must start its own batch, so it cannot share the drop command.
        condb.Open()
        ' Rows of one article and lot collapse into one row: stock rows of 5 and 3 give Giacenza
        ' 8, and the earliest Scadenza becomes Data Scadenza.
        sSQL = "CREATE VIEW VistaLottiSeriali AS SELECT ARTICOLI_LOTTIESERIALI.IDArticolo, " &
        "ARTICOLI.IDcategorie, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, " &
        "ARTICOLI_LOTTIESERIALI.SerialeLotto, SUM(ARTICOLI_LOTTIESERIALI.Giacenza) AS Giacenza, " &
        "MIN(ARTICOLI_LOTTIESERIALI.Scadenza) AS [Data Scadenza] FROM " &
        "ARTICOLI_LOTTIESERIALI INNER JOIN ARTICOLI ON ARTICOLI_LOTTIESERIALI.IDArticolo = ARTICOLI.IDArticolo " &
        "GROUP BY ARTICOLI_LOTTIESERIALI.SerialeLotto, ARTICOLI_LOTTIESERIALI.IDArticolo, " &
        "ARTICOLI.CodiceArticolo, ARTICOLI.IDcategorie, ARTICOLI.Descrizione, " &
        "ARTICOLI.UM;"
        cmd = New SqlCommand(sSQL, condb)
        reader = cmd.ExecuteReader()
        Finally
            condb.Close()
        End Try

    End Sub

End Class
