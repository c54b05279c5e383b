''' <summary>
''' Inserts or changes an appointment of TabPlanning. The caller sets _Tipologia ("Inserimento" or
''' "Modifica"), the dates as text (_strPrimaData to _strUltimaData, one row per day on insert), the
''' proposed times, resource and activity, and for a change the row _intIDPlanning, then shows the
''' form modally and reloads TabPlanning after it closes. A frmPlanning owner is refreshed.
''' </summary>
Public Class frmInsertUpdateAppunt

    Public FormChiamante As String
    Public _Tipologia As String
    Public TipoVisualizzazione As String
    Public _strOraInizioPG As String
    Public _strOraFinePG As String
    Public _contaCelleSelezionate As Integer
    Public _strPrimaData As String
    Public _strUltimaData As String
    Public _intiDRisorsa As Integer
    Public _intIDAttivitàEvento As Integer
    Public _intIDPlanning As Integer

    Private Sub frmInsertUpdateAppunt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        cmbAttivitàEvento.DataSource = cl._DataSet("SELECT * FROM TabRisorsePlanning WHERE Tipologia = 'Attività / Luogo / Evento' ORDER BY AttivitàLuogo", "TabRisorsePlanning").Tables(0)
        cmbAttivitàEvento.DisplayMember = "AttivitàLuogo"
        cmbAttivitàEvento.ValueMember = "ID"
        cmbRisorsa.DataSource = cl._DataSet("SELECT * FROM TabRisorsePlanning WHERE Tipologia = 'Risorse Impiegate / Nominativi' ORDER BY NominativoRisorsa", "TabRisorsePlanning").Tables(0)
        cmbRisorsa.DisplayMember = "NominativoRisorsa"
        cmbRisorsa.ValueMember = "ID"
        If _intIDAttivitàEvento <> 0 Then cmbAttivitàEvento.SelectedValue = _intIDAttivitàEvento
        If _intiDRisorsa <> 0 Then cmbRisorsa.SelectedValue = _intiDRisorsa
        If Len2(_strPrimaData) <> 0 Then dtePrimaData.Value = CDate(_strPrimaData)
        If Len2(_strUltimaData) <> 0 Then dteUltimaData.Value = CDate(_strUltimaData)
        If Len2(cmbOraInizio.Text) = 0 Then cmbOraInizio.Text = _strOraInizioPG
        If Len2(cmbOraFine.Text) = 0 Then cmbOraFine.Text = _strOraFinePG
        ' A change concerns one row, hence one day.
        dteUltimaData.Enabled = (_Tipologia <> "Modifica")
        Text = My.Application.Info.Title & " - Appuntamento - " & _Tipologia
    End Sub

    Private Sub btnRegistra_Click(sender As Object, e As EventArgs) Handles btnRegistra.Click
        If cmbAttivitàEvento.SelectedValue Is Nothing Or cmbRisorsa.SelectedValue Is Nothing Or Len2(cmbOraInizio.Text) = 0 Then
            MessageBox.Show("Indicare attività, risorsa e ora di inizio", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If dteUltimaData.Value.Date < dtePrimaData.Value.Date Then dteUltimaData.Value = dtePrimaData.Value
        Dim prm As New Dictionary(Of String, Object) From {
            {"@Data", dtePrimaData.Value.Date},
            {"@OraInizio", Trim(cmbOraInizio.Text)},
            {"@OraFine", Trim(cmbOraFine.Text)},
            {"@IDRisorsa", cmbRisorsa.SelectedValue},
            {"@IDAttivitàEvento", cmbAttivitàEvento.SelectedValue},
            {"@NomeRisorsa", Trim(cmbRisorsa.Text)},
            {"@NomeAttivitàEvento", Trim(cmbAttivitàEvento.Text)},
            {"@DescrAttivitàDaSvolgere", Trim(txtDescrAttivitàEvento.Text)},
            {"@IDPlanning", _intIDPlanning}
        }
        If _Tipologia = "Modifica" Then
            cl._ExecuteNonQueryParam("UPDATE TabPlanning SET [Data] = @Data, [OraInizio] = @OraInizio, [OraFine] = @OraFine, [IDRisorsa] = @IDRisorsa, [IDAttivitàEvento] = @IDAttivitàEvento, " &
                                     "[NomeRisorsa] = @NomeRisorsa, [NomeAttivitàEvento] = @NomeAttivitàEvento, [DescrAttivitàDaSvolgere] = @DescrAttivitàDaSvolgere WHERE IDPlanning = @IDPlanning", prm)
        Else
            Dim giorno As Date = dtePrimaData.Value.Date
            Do While giorno <= dteUltimaData.Value.Date
                prm("@Data") = giorno
                cl._ExecuteNonQueryParam("INSERT INTO TabPlanning ([Data], [OraInizio], [OraFine], [IDRisorsa], [IDAttivitàEvento], [NomeRisorsa], [NomeAttivitàEvento], [DescrAttivitàDaSvolgere]) " &
                                         "VALUES (@Data, @OraInizio, @OraFine, @IDRisorsa, @IDAttivitàEvento, @NomeRisorsa, @NomeAttivitàEvento, @DescrAttivitàDaSvolgere)", prm)
                giorno = giorno.AddDays(1)
            Loop
        End If
        If FormChiamante = "frmPlanning" Then
            CType(Owner, frmPlanning).PopolaDGPlanningMensile()
            CType(Owner, frmPlanning).PopolaDGPlanningMensile2()
            CType(Owner, frmPlanning).PopolaDGPLanningGiornaliero()
        End If
        Close()
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Close()
    End Sub

End Class
