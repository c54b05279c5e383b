Imports System.Data.SqlClient
''' <summary>
''' Planning of TabPlanning. The monthly page shows the month of dtePeriodo twice: dgPlanning one
''' row per activity/place/event and resource, dgPlanning2 one row per resource and activity, one
''' Col_giorno_N / Col_giorno2_N column per day with the times of that day. The daily page shows
''' the day of dtePeriodo, one col_Orario row per hour and one col_IDRisorsa_ID column per
''' resource of TabRisorsePlanning. Widths and row heights come from _DimColInAnagrafica, which
''' frmConfigCol writes. New appointments are registered through frmInsertUpdateAppunt.
''' </summary>
Public Class frmPlanning

    Const TipoRisorse As String = "Risorse Impiegate / Nominativi"
    Const TipoAttività As String = "Attività / Luogo / Evento"

    Private Sub frmPlanning_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        dtePeriodo.Value = Today
        PopolaDGPlanningMensile()
        PopolaDGPlanningMensile2()
        PopolaDGPLanningGiornaliero()
    End Sub

    ''' <summary>
    ''' TabPlanning rows with Data from dal to al (al excluded), ordered by date and start time.
    ''' </summary>
    Private Function LeggiPlanning(dal As Date, al As Date) As DataTable
        Dim dt As New DataTable
        Using con As New SqlConnection(GetConnectionString())
            Dim cmd As New SqlCommand("SELECT * FROM TabPlanning WHERE Data >= @Dal AND Data < @Al ORDER BY Data, OraInizio", con)
            cmd.Parameters.AddWithValue("@Dal", dal)
            cmd.Parameters.AddWithValue("@Al", al)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Private Function Larghezza(nomeCol As String, nomeForm As String, predef As Integer) As Integer
        Dim w As Integer = _DimColInAnagrafica(nomeCol, nomeForm)
        If w <= 0 Then Return predef
        Return w
    End Function

    Public Sub PopolaDGPlanningMensile()
        PopolaMensile(dgPlanning, "", "col_Attività_Eventi_Luogo", "col_Risorse", "Col_giorno_", "NomeAttivitàEvento", "NomeRisorsa")
    End Sub

    Public Sub PopolaDGPlanningMensile2()
        PopolaMensile(dgPlanning2, "2", "col_Attività_Eventi_Luogo2", "col_Risorse2", "Col_giorno2_", "NomeRisorsa", "NomeAttivitàEvento")
    End Sub

    ''' <summary>
    ''' One row per pair (primo, secondo) of the month; each day cell lists the times and the
    ''' description of the entries of that day.
    ''' </summary>
    Private Sub PopolaMensile(dg As DataGridView, suffisso As String, colAttività As String, colRisorse As String, prefGiorno As String, campoPrimo As String, campoSecondo As String)
        Dim inizio As New Date(dtePeriodo.Value.Year, dtePeriodo.Value.Month, 1)
        Dim giorni As Integer = Date.DaysInMonth(inizio.Year, inizio.Month)
        dg.Rows.Clear()
        dg.Columns.Clear()
        dg.Columns.Add(colAttività, "Attività / Luogo / Evento")
        dg.Columns.Add(colRisorse, "Risorse")
        dg.Columns(colAttività).Width = Larghezza(colAttività, "PlanningMensile", 150)
        dg.Columns(colRisorse).Width = Larghezza(colRisorse, "PlanningMensile", 150)
        If campoPrimo = "NomeRisorsa" Then dg.Columns(colRisorse).DisplayIndex = 0
        Dim wGiorno As Integer = Larghezza("Col_giorno" & suffisso, "PlanningMensile", 120)
        For g = 1 To giorni
            Dim d As New Date(inizio.Year, inizio.Month, g)
            dg.Columns.Add(prefGiorno & g, d.ToString("ddd dd"))
            dg.Columns(prefGiorno & g).Width = wGiorno
            If d.DayOfWeek = DayOfWeek.Sunday Then dg.Columns(prefGiorno & g).DefaultCellStyle.BackColor = Color.MistyRose
        Next
        dg.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dg.RowTemplate.Height = Larghezza("dgHeight", "PlanningMensile", 40)
        For Each c As DataGridViewColumn In dg.Columns
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim righe As New Dictionary(Of String, Integer)
        For Each r As DataRow In LeggiPlanning(inizio, inizio.AddMonths(1)).Rows
            Dim primo As String = r(campoPrimo).ToString
            Dim secondo As String = r(campoSecondo).ToString
            Dim chiave As String = primo & vbTab & secondo
            If Not righe.ContainsKey(chiave) Then
                Dim i As Integer = dg.Rows.Add()
                If campoPrimo = "NomeRisorsa" Then
                    dg.Item(colRisorse, i).Value = primo
                    dg.Item(colAttività, i).Value = secondo
                Else
                    dg.Item(colAttività, i).Value = primo
                    dg.Item(colRisorse, i).Value = secondo
                End If
                righe.Add(chiave, i)
            End If
            Dim cella As DataGridViewCell = dg.Item(prefGiorno & CDate(r("Data")).Day, righe(chiave))
            Dim testo As String = Trim(r("OraInizio").ToString) & "-" & Trim(r("OraFine").ToString) & " " & r("DescrAttivitàDaSvolgere").ToString
            If cella.Value Is Nothing Then
                cella.Value = testo
            Else
                cella.Value = cella.Value.ToString & vbCrLf & testo
            End If
        Next
    End Sub

    ''' <summary>
    ''' Hours 0-23 of the day of dtePeriodo by resource. An entry fills every hour from OraInizio up
    ''' to the hour before OraFine (at least its start hour).
    ''' </summary>
    Public Sub PopolaDGPLanningGiornaliero()
        Dim giorno As Date = dtePeriodo.Value.Date
        Dim dg As DataGridView = dgPlanGiornaliero
        dg.Rows.Clear()
        dg.Columns.Clear()
        dg.Columns.Add("col_Orario", "Orario")
        dg.Columns("col_Orario").Width = Larghezza("col_Orario", "PlanningGiornaliero", 150)
        Dim wRisorsa As Integer = Larghezza("col_IDRisorsa", "PlanningGiornaliero", 300)
        For Each r As DataRow In cl._DataSet("SELECT * FROM TabRisorsePlanning WHERE Tipologia = '" & TipoRisorse & "' ORDER BY NominativoRisorsa", "TabRisorsePlanning").Tables(0).Rows
            dg.Columns.Add("col_IDRisorsa_" & r("ID"), r("NominativoRisorsa").ToString)
            dg.Columns("col_IDRisorsa_" & r("ID")).Width = wRisorsa
        Next
        For Each c As DataGridViewColumn In dg.Columns
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        dg.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dg.RowTemplate.Height = Larghezza("dgHeight", "PlanningGiornaliero", 25)
        For h = 0 To 23
            dg.Rows.Add(String.Format("{0:00}:00", h))
        Next
        For Each r As DataRow In LeggiPlanning(giorno, giorno.AddDays(1)).Rows
            Dim nomeCol As String = "col_IDRisorsa_" & r("IDRisorsa").ToString
            If Not dg.Columns.Contains(nomeCol) Then Continue For
            Dim hInizio As Integer = Ora(r("OraInizio").ToString)
            Dim hFine As Integer = Math.Max(hInizio + 1, Ora(r("OraFine").ToString))
            For h = hInizio To Math.Min(hFine - 1, 23)
                dg.Item(nomeCol, h).Value = r("NomeAttivitàEvento").ToString & " " & r("DescrAttivitàDaSvolgere").ToString
            Next
        Next
    End Sub

    ''' <summary>
    ''' Hour of a "hh:mm" or "hh.mm" text; 0 when it holds no number.
    ''' </summary>
    Private Function Ora(testo As String) As Integer
        Dim h As Integer
        Integer.TryParse(Trim(testo).Split(":"c, "."c)(0), h)
        Return Math.Max(0, Math.Min(h, 23))
    End Function

    Private Sub btnAggiorna_Click(sender As Object, e As EventArgs) Handles btnAggiorna.Click
        PopolaDGPlanningMensile()
        PopolaDGPlanningMensile2()
        PopolaDGPLanningGiornaliero()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Dim f As New frmInsertUpdateAppunt With {.Owner = Me, .FormChiamante = Me.Name, ._Tipologia = "Inserimento", .TipoVisualizzazione = TipoVisualizzazione(),
                                                 ._strOraInizioPG = "07:00", ._strOraFinePG = "08:00", ._strPrimaData = CStr(dtePeriodo.Value.Date), ._strUltimaData = CStr(dtePeriodo.Value.Date)}
        f.ShowDialog()
    End Sub

    Private Sub btnElenco_Click(sender As Object, e As EventArgs) Handles btnElenco.Click
        Dim f As New FrmElencoInPlan With {.Owner = Me, .FormChiamante = Me.Name, ._data = dtePeriodo.Value}
        f.ShowDialog()
        btnAggiorna.PerformClick()
    End Sub

    Private Sub btnRisorse_Click(sender As Object, e As EventArgs) Handles btnRisorse.Click
        ApriRisorse(TipoRisorse)
    End Sub

    Private Sub btnAttività_Click(sender As Object, e As EventArgs) Handles btnAttività.Click
        ApriRisorse(TipoAttività)
    End Sub

    Private Sub ApriRisorse(strTipologia As String)
        Dim f As New frmTabRisorsaPlanning With {.Owner = Me, .FormChiamante = Me.Name, .strTipologia = strTipologia, .TipoVisualizzazione = TipoVisualizzazione()}
        ' Bound once the dialog is shown: Mono's grid, bound before, makes its first row current before adding the rows.
        AddHandler f.Shown, Sub() f.Visualizza(0, strTipologia)
        f.ShowDialog()
        btnAggiorna.PerformClick()
    End Sub

    Private Function TipoVisualizzazione() As String
        If TabControl1.SelectedTab Is TabMensile Then Return "Mensile"
        Return "Giornaliero"
    End Function

    ''' <summary>
    ''' The monthly grid last entered, whose widths frmConfigCol saves.
    ''' </summary>
    Private dgMensileAttivo As DataGridView

    Private Sub dgPlanning_Enter(sender As Object, e As EventArgs) Handles dgPlanning.Enter, dgPlanning2.Enter
        dgMensileAttivo = CType(sender, DataGridView)
    End Sub

    ''' <summary>
    ''' frmConfigCol reads the widths of the current column of the active grid.
    ''' </summary>
    Private Sub btnConfigCol_Click(sender As Object, e As EventArgs) Handles btnConfigCol.Click
        Dim dg As DataGridView = dgPlanGiornaliero
        Dim tipoPlanning As String = ""
        If TipoVisualizzazione() = "Mensile" Then
            If dgMensileAttivo Is dgPlanning2 Then
                dg = dgPlanning2
                tipoPlanning = "Planning2"
            Else
                dg = dgPlanning
                tipoPlanning = "Planning1"
            End If
        End If
        If dg.ColumnCount = 0 Then Exit Sub
        Dim posCol As Integer = If(dg.CurrentCell Is Nothing, 0, dg.CurrentCell.ColumnIndex)
        Dim f As New frmConfigCol With {.Owner = Me, .TipoVisualizzazione = TipoVisualizzazione(), ._TipoPlanning = tipoPlanning,
                                        ._NomeColonna = dg.Columns(posCol).Name, .posCol = posCol, ._intNuovaAltezzaRiga = dg.RowTemplate.Height}
        f.ShowDialog()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
