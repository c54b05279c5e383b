Imports System.Data.SqlClient

''' <summary>
''' Movements of one article, warehouse by warehouse. Each movement row shows the quantity moved
''' (loaded minus unloaded) under the column of its warehouse, Mag_1 to Mag_8 in IDMagazzino
''' order; the totals row below sums each column, i.e. the stock held in each warehouse. The two
''' tables have the columns of DataSet1.TblMovimPerMagazzino and TblTotaliPerMagazzino and go to
''' StampaMovPerMag for printing. With bolArchivio set (archived article, backup drive detached)
''' the movements are read from the backup database.
''' </summary>
Public Class MovimPerMag

    Private Const MAX_MAGAZZINI As Integer = 8

    Private _IDArticolo As Integer
    Private _Archivio As Boolean
    Private DSMovimenti As New DataSet
    Private DSTotali As New DataSet

    Public Sub New(ByVal intIDArticolo As Integer, ByVal bolArchivio As Boolean)
        InitializeComponent()
        _IDArticolo = intIDArticolo
        _Archivio = bolArchivio
    End Sub

    Private Sub MovimPerMag_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        Try
            CaricaMovimenti()
        Catch ex As Exception
            MessageBox.Show("Errore in: Sub CaricaMovimenti" & vbNewLine & ex.Message)
        End Try
    End Sub

    Private Sub CaricaMovimenti()
        Dim strConn As String = If(_Archivio, New CL_USB_BACKUP().USB_ConnStringDb, GetConnectionString())

        Dim tabMagazzini As New DataTable
        Dim tabMov As New DataTable
        Using conn As New SqlConnection(strConn)
            Using da As New SqlDataAdapter("SELECT IDMagazzino, Magazzino FROM TabMagazzini ORDER BY IDMagazzino", conn)
                da.Fill(tabMagazzini)
            End Using
            Using cmd As New SqlCommand("SELECT MA.DataOperazione, " &
                                        "(SELECT D.NumeroDocumento FROM TabDocumenti D WHERE D.IDDocumento = MA.IDDocumento) AS Numerazione, " &
                                        "MA.RagSociale_DescNominativo, MA.Descrizione, MA.PrezzoUnitario, MA.PrzUnitarioIvato, MA.Sconto1, " &
                                        "MA.TipoMovimento, MA.IDMagazzino, MA.Magazzino, MA.Caricato, MA.Scaricato " &
                                        "FROM MovimentazioneArticoli MA WHERE MA.IDArticolo = @IDArticolo " &
                                        "ORDER BY MA.DataOperazione, MA.IDMovArticoli", conn)
                cmd.Parameters.AddWithValue("@IDArticolo", _IDArticolo)
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(tabMov)
                End Using
            End Using
        End Using

        ' Position of each warehouse among the Mag_ columns; warehouses past the eighth have none.
        Dim colonnaMag As New Dictionary(Of Integer, Integer)
        For i As Integer = 0 To Math.Min(tabMagazzini.Rows.Count, MAX_MAGAZZINI) - 1
            colonnaMag(Convert.ToInt32(tabMagazzini.Rows(i)("IDMagazzino"))) = i + 1
        Next

        Dim tMov As New DataTable("Table1")
        For Each nome As String In {"DataOperazione", "Numerazione", "RagSociale_DescNominativo", "Descrizione", "PrezzoUnitario",
                                    "PrzUnitarioIvato", "Sconto1", "TipoMovimento", "Magazzino", "Data"}
            tMov.Columns.Add(nome, GetType(String))
        Next
        Dim tTot As New DataTable("Table1")
        For k As Integer = 1 To MAX_MAGAZZINI
            tMov.Columns.Add("Mag_" & k, GetType(String))
            tTot.Columns.Add("Mag_" & k, GetType(String))
        Next

        Dim totali(MAX_MAGAZZINI) As Double
        For Each r As DataRow In tabMov.Rows
            Dim nr As DataRow = tMov.NewRow
            If r("DataOperazione") IsNot DBNull.Value Then nr("DataOperazione") = CDate(r("DataOperazione")).ToShortDateString
            nr("Numerazione") = r("Numerazione").ToString
            nr("RagSociale_DescNominativo") = r("RagSociale_DescNominativo").ToString
            nr("Descrizione") = r("Descrizione").ToString
            If r("PrezzoUnitario") IsNot DBNull.Value Then nr("PrezzoUnitario") = FormatNumber(r("PrezzoUnitario"), 2)
            If r("PrzUnitarioIvato") IsNot DBNull.Value Then nr("PrzUnitarioIvato") = FormatNumber(r("PrzUnitarioIvato"), 2)
            If r("Sconto1") IsNot DBNull.Value Then nr("Sconto1") = FormatNumber(r("Sconto1"), 2)
            nr("TipoMovimento") = r("TipoMovimento").ToString
            nr("Magazzino") = r("Magazzino").ToString

            Dim qta As Double = If(r("Caricato") Is DBNull.Value, 0, Convert.ToDouble(r("Caricato"))) -
                                If(r("Scaricato") Is DBNull.Value, 0, Convert.ToDouble(r("Scaricato")))
            Dim idMag As Integer = If(r("IDMagazzino") Is DBNull.Value, 0, Convert.ToInt32(r("IDMagazzino")))
            If colonnaMag.ContainsKey(idMag) Then
                Dim k As Integer = colonnaMag(idMag)
                nr("Mag_" & k) = FormatNumber(qta, 2)
                totali(k) += qta
            End If
            tMov.Rows.Add(nr)
        Next

        Dim rTot As DataRow = tTot.NewRow
        For k As Integer = 1 To colonnaMag.Count
            rTot("Mag_" & k) = FormatNumber(totali(k), 2)
        Next
        tTot.Rows.Add(rTot)

        DSMovimenti = New DataSet : DSMovimenti.Tables.Add(tMov)
        DSTotali = New DataSet : DSTotali.Tables.Add(tTot)

        dgMovimenti.DataSource = tMov
        dgTotali.DataSource = tTot
        dgMovimenti.Columns("Data").Visible = False

        ' Each Mag_ column is titled with its warehouse; unused ones are hidden.
        For k As Integer = 1 To MAX_MAGAZZINI
            Dim usata As Boolean = k <= colonnaMag.Count
            dgMovimenti.Columns("Mag_" & k).Visible = usata
            dgTotali.Columns("Mag_" & k).Visible = usata
            If usata Then
                Dim nomeMag As String = tabMagazzini.Rows(k - 1)("Magazzino").ToString
                dgMovimenti.Columns("Mag_" & k).HeaderText = nomeMag
                dgTotali.Columns("Mag_" & k).HeaderText = nomeMag
            End If
        Next
        dgMovimenti.Columns("DataOperazione").HeaderText = "Data"
        dgMovimenti.Columns("RagSociale_DescNominativo").HeaderText = "Nominativo"
        dgMovimenti.Columns("PrzUnitarioIvato").HeaderText = "Prezzo ivato"
        dgMovimenti.Columns("TipoMovimento").HeaderText = "Tipo movimento"
    End Sub

    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles btnStampa.Click
        Dim frm As New StampaMovPerMag
        frm.StampaMovimentiMagazzino(DSMovimenti, DSTotali, New List(Of Microsoft.Reporting.WinForms.ReportParameter))
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

End Class
