Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports System.Threading.Tasks
Imports System.Data.OleDb

Partial Public Class Elenco_Articoli
    Inherits System.Windows.Forms.Form


    ' Counts the loads started, so a slower earlier query does not bind over a later one.
    Private numCaricamento As Integer

    Private Async Sub LoadData(ByVal Sql As String, Optional ByVal condiz1 As String = Nothing, Optional ByVal condiz2 As String = Nothing)

        Try

            Me.dgArticolo.AutoGenerateColumns = False
            Dim DT As New DataTable
            numCaricamento += 1
            Dim numQuesto As Integer = numCaricamento
            DT = Await Task.Run(Function() cl._DataTable(Sql, DB_connessione.GetConnectionString))
            If numQuesto <> numCaricamento OrElse Me.IsDisposed Then Exit Sub

            Me.dgArticolo.DataSource = DT

            If DSElencoArticoli Is Nothing Then DSElencoArticoli = New DataSet()
            DSElencoArticoli.Tables.Clear()
            DSElencoArticoli.Tables.Add(DT)

            txtArtFiltrati.Text = FormatNumber(Me.dgArticolo.RowCount.ToString, 0)

            If Me.chkAttivaPaginazione.Checked Then
                CountRows("SELECT COUNT(*) AS CONTA FROM ARTICOLI A WHERE A.IDArticolo > 0 " & condiz1 & " " & condiz2, "")
            End If
            _DTArticoli = DT

            _CalcQtaEValoreMagazzino()

        Catch ex As Exception
            MessageBox.Show($"Errore durante il caricamento dei dati: {ex.Message}", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub


End Class
