Imports System.Data.SqlClient
Imports Bukimedia.PrestaSharp.Entities
Imports ClosedXML
Imports ClosedXML.Excel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports System.Configuration


Partial Public Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form

    Public Sub CaricaDimensionePanel(ByVal nomePanel As String)
        Dim Dim_pannello As Integer
        Select Case nomePanel
            Case "panCausaleTrasporto"
                Dim_pannello = My.Settings.panCausaleTrasporto
                If Dim_pannello >= PanelMinHeight Then
                    panCausaleTrasporto.Height = Dim_pannello
                Else
                    panCausaleTrasporto.Height = PanelMinHeight
                End If
            Case "panDocPerVettore"
                Dim_pannello = My.Settings.panDocPerVettore
                If Dim_pannello >= PanelMinHeight Then
                    panDocPerVettore.Height = Dim_pannello
                Else
                    panDocPerVettore.Height = PanelMinHeight
                End If
            Case "panDocPerAgente"
                Dim_pannello = My.Settings.panDocPerAgente
                If Dim_pannello >= PanelMinHeight Then
                    panDocPerAgente.Height = Dim_pannello
                Else
                    panDocPerAgente.Height = PanelMinHeight
                End If
            Case "panVociLibere"
                Dim_pannello = My.Settings.panVociLibere
                If Dim_pannello >= PanelMinHeight Then
                    panVociLibere.Height = Dim_pannello
                Else
                    panVociLibere.Height = PanelMinHeight
                End If
            Case "PanCentroDiCosto"
                Dim_pannello = My.Settings.PanCentroDiCosto
                If Dim_pannello >= PanelMinHeight Then
                    PanCentroDiCosto.Height = Dim_pannello
                Else
                    PanCentroDiCosto.Height = PanelMinHeight
                End If
            Case "panStatoPagamento"
                Dim_pannello = My.Settings.panStatoPagamento
                If Dim_pannello >= PanelMinHeight Then
                    panStatoPagamento.Height = Dim_pannello
                Else
                    panStatoPagamento.Height = PanelMinHeight
                End If
            Case "panUtentePostazione"
                Dim_pannello = My.Settings.panUtentePostazione
                If Dim_pannello >= PanelMinHeight Then
                    panUtentePostazione.Height = Dim_pannello
                Else
                    panUtentePostazione.Height = PanelMinHeight
                End If
            Case "panStatoFileXML"
                Dim_pannello = My.Settings.panStatoFileXML
                If Dim_pannello >= PanelMinHeight Then
                    panStatoFileXML.Height = Dim_pannello
                Else
                    panStatoFileXML.Height = PanelMinHeight
                End If
            Case "panDataProduzLotto"
                Dim_pannello = My.Settings.panDataProduzLotto
                If Dim_pannello >= PanelMinHeight Then
                    panDataProduzLotto.Height = Dim_pannello
                Else
                    panDataProduzLotto.Height = PanelMinHeight
                End If
            Case "pan_FiltroMagazzino"
                Dim_pannello = My.Settings.pan_FiltroMagazzino
                If Dim_pannello >= PanelMinHeight Then
                    pan_FiltroMagazzino.Height = Dim_pannello
                Else
                    pan_FiltroMagazzino.Height = PanelMinHeight
                End If
            Case "pan_TipoConto"
                Dim_pannello = My.Settings.pan_TipoConto
                If Dim_pannello >= PanelMinHeight Then
                    pan_TipoConto.Height = Dim_pannello
                Else
                    pan_TipoConto.Height = PanelMinHeight
                End If
        End Select
    End Sub

    Public Sub SalvaDimensionePanel(ByVal nomePanel As String)

        Dim Dimensione As Integer
        Select Case nomePanel
            Case "panCausaleTrasporto"
                If panCausaleTrasporto.Height = PanelMinHeight Then
                    Dimensione = 60
                Else
                    Dimensione = PanelMinHeight
                End If
                My.Settings.panCausaleTrasporto = Dimensione
                My.Settings.Save()
                CaricaDimensionePanel("panCausaleTrasporto")
            Case "panDocPerVettore"
                If panDocPerVettore.Height = PanelMinHeight Then
                    Dimensione = 60
                Else
                    Dimensione = PanelMinHeight
                End If
                My.Settings.panDocPerVettore = Dimensione
                My.Settings.Save()
                CaricaDimensionePanel("panDocPerVettore")
            Case "panDocPerAgente"
                If panDocPerAgente.Height = PanelMinHeight Then
                    Dimensione = 60
                Else
                    Dimensione = PanelMinHeight
                End If
                My.Settings.panDocPerAgente = Dimensione
                My.Settings.Save()
                CaricaDimensionePanel("panDocPerAgente")
            Case "panVociLibere"
                If panVociLibere.Height = PanelMinHeight Then
                    Dimensione = 160
                Else
                    Dimensione = PanelMinHeight
                End If
                My.Settings.panVociLibere = Dimensione
                My.Settings.Save()
                CaricaDimensionePanel("panVociLibere")
            Case "PanCentroDiCosto"
                If PanCentroDiCosto.Height = PanelMinHeight Then
                    Dimensione = 60
                Else
                    Dimensione = PanelMinHeight
                End If
                My.Settings.PanCentroDiCosto = Dimensione
                My.Settings.Save()
                CaricaDimensionePanel("PanCentroDiCosto")
            Case "panStatoPagamento"
                If panStatoPagamento.Height = PanelMinHeight Then
                    Dimensione = 60
                Else
                    Dimensione = PanelMinHeight
                End If
                My.Settings.panStatoPagamento = Dimensione
                My.Settings.Save()
                CaricaDimensionePanel("panStatoPagamento")
            Case "panUtentePostazione"
                If panUtentePostazione.Height = PanelMinHeight Then
                    Dimensione = 115
                Else
                    Dimensione = PanelMinHeight
                End If
                My.Settings.panUtentePostazione = Dimensione
                My.Settings.Save()
                CaricaDimensionePanel("panUtentePostazione")
            Case "panStatoFileXML"
                If panStatoFileXML.Height = PanelMinHeight Then
                    Dimensione = 60
                Else
                    Dimensione = PanelMinHeight
                End If
                My.Settings.panStatoFileXML = Dimensione
                My.Settings.Save()
                CaricaDimensionePanel("panStatoFileXML")
            Case "panDataProduzLotto"
                If panDataProduzLotto.Height = PanelMinHeight Then
                    Dimensione = 60
                Else
                    Dimensione = PanelMinHeight
                End If
                My.Settings.panDataProduzLotto = Dimensione
                My.Settings.Save()
                CaricaDimensionePanel("panDataProduzLotto")
            Case "pan_FiltroMagazzino"
                If pan_FiltroMagazzino.Height = PanelMinHeight Then
                    Dimensione = 60
                Else
                    Dimensione = PanelMinHeight
                End If
                My.Settings.pan_FiltroMagazzino = Dimensione
                My.Settings.Save()
                CaricaDimensionePanel("pan_FiltroMagazzino")
            Case "pan_TipoConto"
                If pan_TipoConto.Height = PanelMinHeight Then
                    Dimensione = 83
                Else
                    Dimensione = PanelMinHeight
                End If
                My.Settings.pan_TipoConto = Dimensione
                My.Settings.Save()
                CaricaDimensionePanel("pan_TipoConto")
        End Select

    End Sub

    Private Sub mnu_CausaleTrasporto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_CausaleTrasporto.LinkClicked
        SalvaDimensionePanel("panCausaleTrasporto")
    End Sub

    Private Sub mnu_DocPerVettore_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_DocPerVettore.LinkClicked
        SalvaDimensionePanel("panDocPerVettore")
    End Sub

    Private Sub mnu_DocPerAgente_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_DocPerAgente.LinkClicked
        SalvaDimensionePanel("panDocPerAgente")
    End Sub

    Private Sub mnu_VociLibere_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_VociLibere.LinkClicked
        SalvaDimensionePanel("panVociLibere")
    End Sub

    Private Sub mnu_CentrodiCosto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_CentrodiCosto.LinkClicked
        SalvaDimensionePanel("PanCentroDiCosto")
    End Sub

    Private Sub mnu_StatoPagamento_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_StatoPagamento.LinkClicked
        SalvaDimensionePanel("panStatoPagamento")
    End Sub

    Private Sub mnu_UtentePostazione_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_UtentePostazione.LinkClicked
        SalvaDimensionePanel("panUtentePostazione")
    End Sub

    Private Sub mnu_StatoFileXML_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_StatoFileXML.LinkClicked
        SalvaDimensionePanel("panStatoFileXML")
    End Sub

    Private Sub mnu_ImpostaDataProdLotto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_ImpostaDataProdLotto.LinkClicked
        SalvaDimensionePanel("panDataProduzLotto")
    End Sub

    Private Sub mnu_MagazzinoAssociato_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_MagazzinoAssociato.LinkClicked
        SalvaDimensionePanel("pan_FiltroMagazzino")
    End Sub

    Private Sub mnu_FiltraTipoConto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_FiltraTipoConto.LinkClicked
        SalvaDimensionePanel("pan_TipoConto")
    End Sub

    Sub EnsureAppSettingExists(key As String, defaultValue As String)
        Dim appConfig As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        Dim settings As KeyValueConfigurationCollection = appConfig.AppSettings.Settings
        ' Verifica se la chiave esiste già
        If settings(key) Is Nothing Then
            ' Aggiunge la chiave con il valore predefinito, se non esiste
            settings.Add(key, defaultValue)
            appConfig.Save(ConfigurationSaveMode.Modified)
            ConfigurationManager.RefreshSection("appSettings")
        End If
    End Sub

    ' Number of the latest LoadData call: the query runs off the UI thread, so a result that comes
    ' back after a later call has started (or after the form is closed) is dropped.
    Private intUltimoLoadData As Integer

    Private Async Sub LoadData(ByVal Sql As String, Optional condiz1 As String = Nothing, Optional condiz2 As String = Nothing)

        dgElenco.AutoGenerateColumns = False
        intUltimoLoadData += 1
        Dim intLoadData As Integer = intUltimoLoadData

        ' metodo di aggiornamento datagridview
        Dim DT As New DataTable
        Dim connStr As String = DB_connessione.GetConnectionString()
        DT = Await Task.Run(Function() VariabiliGlobali._DataTable(Sql, connStr))
        If intLoadData <> intUltimoLoadData OrElse IsDisposed Then Exit Sub

        ' --- ATTIVO DATAGRIDVIEW INSERENDO I RISULTATI
        dgElenco.DataSource = DT

        Dim ds As New DataSet
        ds.Tables.Add(DT)

        DSElencoDocumenti = ds

        CalcoloTotali(DSElencoDocumenti) ' calcolo totali documenti nel dgv
        lblNumDoc.Text = "N° Doc.: " & dgElenco.RowCount

        If chkAttivaPaginazione.Checked Then
            CountRows("SELECT COUNT(*) AS CONTA FROM TabDocumenti WHERE IDDocumento > 0 " & condiz1 & " " & condiz2, "")
        End If


    End Sub

End Class
