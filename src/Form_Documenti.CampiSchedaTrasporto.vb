Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports System.Drawing

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

#Region "Gestione finestra SkTrasporto"


    Private Sub btnCommittente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommittente.Click
        Try

            intElementoSel = 0
            Dim rgsc As String = Trim(Me.txtRagSocCommittente.Text)
            Dim indc As String = Trim(Me.txtIndirizzoCommittente.Text)
            Dim comc As String = Trim(Me.txtCOmuneCommittente.Text)
            Dim capc As String = Trim(Me.txtCapCommittente.Text)
            Dim provc As String = Trim(Me.txtProvCommittente.Text)
            Dim telc As String = Trim(Me.txtTelCommittente.Text)
            Dim pivac As String = Trim(Me.txtPivaCommittente.Text)


            visElencoNominativiPerDoc(Me, intTipoDocumento, 0)

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                Me.txtRagSocCommittente.Text = rgsc
                Me.txtIndirizzoCommittente.Text = indc
                Me.txtCOmuneCommittente.Text = comc
                Me.txtCapCommittente.Text = capc
                Me.txtProvCommittente.Text = provc
                Me.txtTelCommittente.Text = telc
                Me.txtPivaCommittente.Text = pivac
            Else
                Dim dtb As DataSet = SQL_DSAnagrafica(" AND IDAnagrafica = " & intElementoSel & "")
                For z = 0 To dtb.Tables(0).Rows.Count - 1
                    Me.txtRagSocCommittente.Text = dtb.Tables(0).Rows(z).Item("DescrizioneNominativo")
                    Me.txtIndirizzoCommittente.Text = dtb.Tables(0).Rows(z).Item("Indirizzo")
                    Me.txtCOmuneCommittente.Text = dtb.Tables(0).Rows(z).Item("Città")
                    Me.txtCapCommittente.Text = dtb.Tables(0).Rows(z).Item("Cap")
                    Me.txtProvCommittente.Text = dtb.Tables(0).Rows(z).Item("Provincia")
                    Me.txtTelCommittente.Text = Convert.ToString(dtb.Tables(0).Rows(z).Item("Telefono"))
                    Me.txtPivaCommittente.Text = Convert.ToString(dtb.Tables(0).Rows(z).Item("Piva"))
                Next

            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante il caricamento dei dati del committente." & vbCrLf & ex.Message, "Scheda trasporto", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnCaricatore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaricatore.Click
        Try
            intElementoSel = 0

            Dim rgsc As String = Trim(Me.txtRagSocCaricatore.Text)
            Dim indc As String = Trim(Me.txtIndirizzoCaricatore.Text)
            Dim comc As String = Trim(Me.txtComuneCaricatore.Text)
            Dim capc As String = Trim(Me.txtCapCaricatore.Text)
            Dim provc As String = Trim(Me.txtProvCaricatore.Text)
            Dim telc As String = Trim(Me.txtTelCaricatore.Text)
            Dim pivac As String = Trim(Me.txtPivaCaricatore.Text)


            visElencoNominativiPerDoc(Me, intTipoDocumento, 0)

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                Me.txtRagSocCaricatore.Text = rgsc
                Me.txtIndirizzoCaricatore.Text = indc
                Me.txtComuneCaricatore.Text = comc
                Me.txtCapCaricatore.Text = capc
                Me.txtProvCaricatore.Text = provc
                Me.txtTelCaricatore.Text = telc
                Me.txtPivaCaricatore.Text = pivac
            Else

                Dim dtb As DataSet = SQL_DSAnagrafica(" AND IDAnagrafica = " & intElementoSel & "")
                For z = 0 To dtb.Tables(0).Rows.Count - 1
                    Me.txtRagSocCaricatore.Text = dtb.Tables(0).Rows(z).Item("DescrizioneNominativo")
                    Me.txtIndirizzoCaricatore.Text = dtb.Tables(0).Rows(z).Item("Indirizzo")
                    Me.txtComuneCaricatore.Text = dtb.Tables(0).Rows(z).Item("Città")
                    Me.txtCapCaricatore.Text = dtb.Tables(0).Rows(z).Item("Cap")
                    Me.txtProvCaricatore.Text = dtb.Tables(0).Rows(z).Item("Provincia")
                    Me.txtTelCaricatore.Text = Convert.ToString(dtb.Tables(0).Rows(z).Item("Telefono"))
                    Me.txtPivaCaricatore.Text = Convert.ToString(dtb.Tables(0).Rows(z).Item("Piva"))
                Next

            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante il caricamento dei dati del caricatore." & vbCrLf & ex.Message, "Scheda trasporto", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub


    Private Sub btnProprietario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProprietario.Click
        Try
            intElementoSel = 0

            Dim rgsc As String = Trim(Me.txtRagSocProprietario.Text)
            Dim indc As String = Trim(Me.txtIndirizzoProprietario.Text)
            Dim comc As String = Trim(Me.txtComuneProprietario.Text)
            Dim capc As String = Trim(Me.txtCapProprietario.Text)
            Dim provc As String = Trim(Me.txtProvProprietario.Text)
            Dim telc As String = Trim(Me.txtTelProprietario.Text)
            Dim pivac As String = Trim(Me.txtPivaProprietario.Text)

            visElencoNominativiPerDoc(Me, intTipoDocumento, 0)

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                Me.txtRagSocProprietario.Text = rgsc
                Me.txtIndirizzoProprietario.Text = indc
                Me.txtComuneProprietario.Text = comc
                Me.txtCapProprietario.Text = capc
                Me.txtProvProprietario.Text = provc
                Me.txtTelProprietario.Text = telc
                Me.txtPivaProprietario.Text = pivac
            Else
                Dim dtb As DataSet = SQL_DSAnagrafica(" AND IDAnagrafica = " & intElementoSel & "")
                For z = 0 To dtb.Tables(0).Rows.Count - 1
                    Me.txtRagSocProprietario.Text = dtb.Tables(0).Rows(z).Item("DescrizioneNominativo")
                    Me.txtIndirizzoProprietario.Text = dtb.Tables(0).Rows(z).Item("Indirizzo")
                    Me.txtComuneProprietario.Text = dtb.Tables(0).Rows(z).Item("Città")
                    Me.txtCapProprietario.Text = dtb.Tables(0).Rows(z).Item("Cap")
                    Me.txtProvProprietario.Text = dtb.Tables(0).Rows(z).Item("Provincia")
                    Me.txtTelProprietario.Text = Convert.ToString(dtb.Tables(0).Rows(z).Item("Telefono"))
                    Me.txtPivaProprietario.Text = Convert.ToString(dtb.Tables(0).Rows(z).Item("Piva"))
                Next

            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante il caricamento dei dati del proprietario." & vbCrLf & ex.Message, "Scheda trasporto", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Public Sub PulisciSkTrasporto()
        PulisciCampiVettore()
        PulisciCampiCommittente()
        PulisciCampicaricatoreMerce()
        PuliscicampiproprietarioMerce()
        PuliscicampiLuogoCaricoMerce()
        PuliscicampiLuogoScaricoMerce()

    End Sub


    Private Sub lnkPulisciCampivettore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPulisciCampivettore.LinkClicked
        PulisciCampiVettore()
    End Sub

    Private Sub lnkPuliscicampicommittente_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPuliscicampicommittente.LinkClicked
        PulisciCampiCommittente()
    End Sub

    Private Sub lnkPuliscicampicaricatoreMerce_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPuliscicampicaricatoreMerce.LinkClicked
        PulisciCampicaricatoreMerce()
    End Sub


    Private Sub lnkPulisciCampiProprietarioMerce_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPulisciCampiProprietarioMerce.LinkClicked
        PuliscicampiproprietarioMerce()
    End Sub

    Private Sub lnkPuliscacampidatiCompilatore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPuliscacampidatiCompilatore.LinkClicked
        PuliscicampiLuogoCaricoMerce()
        PuliscicampiLuogoScaricoMerce()

    End Sub
    Public Sub PulisciCampiVettore()

        Me.txtVettore.Clear()
        Me.txtIndirizzoVettore.Clear()
        Me.txtComuneVettore.Clear()
        Me.txtCapVettore.Clear()
        Me.txtProvinciaVettore.Clear()
        Me.txtPivaVettore.Clear()
        Me.txtTelVettore.Clear()
        Me.txtTargaVeicoloVettore.Clear()

    End Sub
    Public Sub PulisciCampiCommittente()
        Me.txtRagSocCommittente.Text = "Come intestatario documento"
        Me.txtIndirizzoCommittente.Clear()
        Me.txtCOmuneCommittente.Clear()
        Me.txtCapCommittente.Clear()
        Me.txtProvCommittente.Clear()
        Me.txtPivaCommittente.Clear()
        Me.txtTelCommittente.Clear()
    End Sub
    Public Sub PulisciCampicaricatoreMerce()
        Me.txtRagSocCaricatore.Text = "Come intestatario documento"
        Me.txtIndirizzoCaricatore.Clear()
        Me.txtComuneCaricatore.Clear()
        Me.txtCapCaricatore.Clear()
        Me.txtProvCaricatore.Clear()
        Me.txtPivaCaricatore.Clear()
        Me.txtTelCaricatore.Clear()
    End Sub
    Public Sub PuliscicampiproprietarioMerce()
        Me.txtRagSocProprietario.Text = "Come destinatario documento"
        Me.txtIndirizzoProprietario.Clear()
        Me.txtComuneProprietario.Clear()
        Me.txtCapProprietario.Clear()
        Me.txtProvProprietario.Clear()
        Me.txtPivaProprietario.Clear()
        Me.txtTelProprietario.Clear()
    End Sub
    Public Sub PuliscicampiLuogoCaricoMerce()
        Me.txtNominativoCompilatore.Clear()
        Me.txtIndirizzoLuogoCarico.Text = "Presso intestatario documento"
        Me.txtComuneLuogoCarico.Clear()
        Me.txtCapLuogoCarico.Clear()
        Me.txtProvLuogoCarico.Clear()
    End Sub
    Public Sub PuliscicampiLuogoScaricoMerce()
        Me.txtIndirizzoLuogoScarico.Text = "Presso destinazione documento"
        Me.txtComuneLuogoScarico.Clear()
        Me.txtCapLuogoScarico.Clear()
        Me.txtProvLuogoScarico.Clear()
    End Sub

    Public Sub VerificaInBaseAIDTipoDocPerAggiornInSkTrasporto()

        Select Case intTipoDocumento

            Case eTipoDoc.Ddt, eTipoDoc.Fatture, eTipoDoc.DocumentoDiTrasportoFornitore
                Select Case intTipoDocumento
                    Case eTipoDoc.Ddt
                        Scrivi_AggiornaInSkTrasporto()
                    Case eTipoDoc.Fatture
                        If strTipoFatt = "FACC" Then
                            Scrivi_AggiornaInSkTrasporto()
                        End If
                    Case eTipoDoc.DocumentoDiTrasportoFornitore
                        Scrivi_AggiornaInSkTrasporto()

                End Select
        End Select
    End Sub

    Public Sub Scrivi_AggiornaInSkTrasporto()
        Dim intIDDOc As Integer
        If VerificaLunghezzaNulla.Len2(txtIDDoc.Text) = 0 Then
            intIDDOc = 0
        Else
            intIDDOc = Convert.ToInt32(txtIDDoc.Text)
        End If

        If Registra = True Then
            SQL_RegistraSkTrasporto()
        Else

            If Registra = False Then

                If SQL_verEsistIDDocInTAb_SkTrasporto(intIDDOc) = True Then
                    SQL_ModificaSkTrasporto()
                Else
                    SQL_RegistraSkTrasporto()
                End If
            End If
        End If
    End Sub
    Private Sub lnkcaricaDatiIntestatarioInCommittente_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkcaricaDatiIntestatarioInCommittente.LinkClicked

        Dim ragsoc, ind, comu, cap, prov, piva, tel As String
        Dim dtb As DataSet = DSAziendaCorrente()
        For z = 0 To dtb.Tables(0).Rows.Count - 1
            ragsoc = dtb.Tables(0).Rows(z).Item("Denominazione")
            ind = dtb.Tables(0).Rows(z).Item("Indirizzo")
            comu = dtb.Tables(0).Rows(z).Item("Città")
            cap = dtb.Tables(0).Rows(z).Item("Cap")
            prov = dtb.Tables(0).Rows(z).Item("Provincia")
            piva = dtb.Tables(0).Rows(z).Item("PartitaIVA")
            tel = dtb.Tables(0).Rows(z).Item("Telefono1SO")

        Next

        Me.txtRagSocCommittente.Text = ragsoc
        Me.txtIndirizzoCommittente.Text = ind
        Me.txtCOmuneCommittente.Text = comu
        Me.txtCapCommittente.Text = cap
        Me.txtProvCommittente.Text = prov
        Me.txtPivaCommittente.Text = piva
        Me.txtTelCommittente.Text = tel


    End Sub

    Private Sub lnkcaricaDatiIntestatarioInCaricatore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkcaricaDatiIntestatarioInCaricatore.LinkClicked

        Dim intidAzienda As Integer = VariabiliGlobali.intIDAziendaCorrente
        Dim ragsoc, ind, comu, cap, prov, piva, tel As String
        Dim dtb As DataSet = DSAziendaCorrente()
        For z = 0 To dtb.Tables(0).Rows.Count - 1
            ragsoc = dtb.Tables(0).Rows(z).Item("Denominazione")
            ind = dtb.Tables(0).Rows(z).Item("Indirizzo")
            comu = dtb.Tables(0).Rows(z).Item("Città")
            cap = dtb.Tables(0).Rows(z).Item("Cap")
            prov = dtb.Tables(0).Rows(z).Item("Provincia")
            piva = dtb.Tables(0).Rows(z).Item("PartitaIVA")
            tel = dtb.Tables(0).Rows(z).Item("Telefono1SO")

        Next

        Me.txtRagSocCaricatore.Text = ragsoc
        Me.txtIndirizzoCaricatore.Text = ind
        Me.txtComuneCaricatore.Text = comu
        Me.txtCapCaricatore.Text = cap
        Me.txtProvCaricatore.Text = prov
        Me.txtPivaCaricatore.Text = piva
        Me.txtTelCaricatore.Text = tel

    End Sub

    Private Sub lnkcaricaDatiDestinatarioInProprietario_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkcaricaDatiDestinatarioInProprietario.LinkClicked
        Dim rgsoc, ind, comu, cap, prov, piva, tel As String
        If VerificaLunghezzaNulla.Len2(txtRagSoc_D.Text) = 0 Then
            rgsoc = ""
        Else
            rgsoc = Trim(txtRagSoc_D.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtIndirizzo_D.Text) = 0 Then
            ind = ""
        Else
            ind = Trim(txtIndirizzo_D.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtCittà_D.Text) = 0 Then
            comu = ""
        Else
            comu = Trim(txtCittà_D.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtCap_D.Text) = 0 Then
            cap = ""
        Else
            cap = Trim(txtCap_D.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtProvincia_D.Text) = 0 Then
            prov = ""
        Else
            prov = Trim(txtProvincia_D.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtPIVA_D.Text) = 0 Then
            piva = ""
        Else
            piva = Trim(txtPIVA_D.Text)
        End If
        Dim intIDAna As Integer
        If VerificaLunghezzaNulla.Len2(txtIDAnagrafica.Text) = 0 Then
            intIDAna = 0
        Else
            intIDAna = txtIDAnagrafica.Text
        End If
        tel = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Telefono FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDAna).ToString)

        Me.txtRagSocProprietario.Text = rgsoc
        Me.txtIndirizzoProprietario.Text = ind
        Me.txtComuneProprietario.Text = comu
        Me.txtCapProprietario.Text = cap
        Me.txtProvProprietario.Text = prov
        Me.txtPivaProprietario.Text = piva
        Me.txtTelProprietario.Text = tel


    End Sub

    Private Sub lnkCaricaDatiLuogoCaRICO_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCaricaDatiLuogoCaRICO.LinkClicked

        Dim intidAzienda As Integer = VariabiliGlobali.intIDAziendaCorrente
        Dim ind, comu, cap, prov As String
        Dim dtb As DataSet = DSAziendaCorrente()
        For z = 0 To dtb.Tables(0).Rows.Count - 1
            ind = dtb.Tables(0).Rows(z).Item("Indirizzo")
            comu = dtb.Tables(0).Rows(z).Item("Città")
            cap = dtb.Tables(0).Rows(z).Item("Cap")
            prov = dtb.Tables(0).Rows(z).Item("Provincia")
        Next

        Me.txtIndirizzoLuogoCarico.Text = ind
        Me.txtComuneLuogoCarico.Text = comu
        Me.txtCapLuogoCarico.Text = cap
        Me.txtProvLuogoCarico.Text = prov

    End Sub

    Private Sub lnkCaricaDatiDestinazioneInLuogoScarico_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCaricaDatiDestinazioneInLuogoScarico.LinkClicked
        Dim ind, comu, cap, prov As String
        If VerificaLunghezzaNulla.Len2(txtIndirizzo_D2.Text) = 0 Then
            ind = ""
        Else
            ind = Trim(txtIndirizzo_D2.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtCittà_D2.Text) = 0 Then
            comu = ""
        Else
            comu = Trim(txtCittà_D2.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtCap_D2.Text) = 0 Then
            cap = ""
        Else
            cap = Trim(txtCap_D2.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtProvincia_D2.Text) = 0 Then
            prov = ""
        Else
            prov = Trim(txtProvincia_D2.Text)
        End If

        Me.txtIndirizzoLuogoScarico.Text = ind
        Me.txtComuneLuogoScarico.Text = comu
        Me.txtCapLuogoScarico.Text = cap
        Me.txtProvLuogoScarico.Text = prov
    End Sub

    Public Sub CaricaDatiInskTrasporto(ByVal intIDDoc As Integer)
        Dim dtb As DataSet = SQL_DSTab_SkTrasporto(intIDDoc)
        For z = 0 To dtb.Tables(0).Rows.Count - 1
            Dim stampaSk As Boolean = dtb.Tables(0).Rows(z).Item("StampaSk")
            Me.txtVettore.Text = dtb.Tables(0).Rows(z).Item("RagSocVettore")
            Me.txtIndirizzoVettore.Text = dtb.Tables(0).Rows(z).Item("IndirizzoVettore")
            Me.txtComuneVettore.Text = dtb.Tables(0).Rows(z).Item("ComuneVettore")
            Me.txtCapVettore.Text = dtb.Tables(0).Rows(z).Item("CapVettore")
            Me.txtProvinciaVettore.Text = dtb.Tables(0).Rows(z).Item("PrVettore")
            Me.txtTelVettore.Text = dtb.Tables(0).Rows(z).Item("TelVettore")
            Me.txtPivaVettore.Text = dtb.Tables(0).Rows(z).Item("PivaVettore")
            If dtb.Tables(0).Rows(z).Item("TargaVettore") Is DBNull.Value Then
                Me.txtTargaVeicoloVettore.Text = ""
            Else
                Me.txtTargaVeicoloVettore.Text = dtb.Tables(0).Rows(z).Item("TargaVettore").ToString()
            End If

            Me.txtRagSocCommittente.Text = dtb.Tables(0).Rows(z).Item("RagSocCommittente")
            Me.txtIndirizzoCommittente.Text = dtb.Tables(0).Rows(z).Item("IndirizzoCommittente")
            Me.txtCOmuneCommittente.Text = dtb.Tables(0).Rows(z).Item("ComuneCommittente")
            Me.txtCapCommittente.Text = dtb.Tables(0).Rows(z).Item("CapCommittente")
            Me.txtProvCommittente.Text = dtb.Tables(0).Rows(z).Item("PrCommittente")
            Me.txtPivaCommittente.Text = dtb.Tables(0).Rows(z).Item("PivaCommittente")
            Me.txtTelCommittente.Text = dtb.Tables(0).Rows(z).Item("TelCommittente")

            Me.txtRagSocCaricatore.Text = dtb.Tables(0).Rows(z).Item("RagSocCaricatore")
            Me.txtIndirizzoCaricatore.Text = dtb.Tables(0).Rows(z).Item("IndirizzoCaricatore")
            Me.txtComuneCaricatore.Text = dtb.Tables(0).Rows(z).Item("ComuneCaricatore")
            Me.txtCapCaricatore.Text = dtb.Tables(0).Rows(z).Item("CapCaricatore")
            Me.txtProvCaricatore.Text = dtb.Tables(0).Rows(z).Item("PrCaricatore")
            Me.txtPivaCaricatore.Text = dtb.Tables(0).Rows(z).Item("PivaCaricatore")
            Me.txtTelCaricatore.Text = dtb.Tables(0).Rows(z).Item("TelCaricatore")

            Me.txtRagSocProprietario.Text = dtb.Tables(0).Rows(z).Item("RagSocProprietario")
            Me.txtIndirizzoProprietario.Text = dtb.Tables(0).Rows(z).Item("IndirizzoProprietario")
            Me.txtComuneProprietario.Text = dtb.Tables(0).Rows(z).Item("ComuneProprietario")
            Me.txtCapProprietario.Text = dtb.Tables(0).Rows(z).Item("CapProprietario")
            Me.txtProvProprietario.Text = dtb.Tables(0).Rows(z).Item("PrProprietario")
            Me.txtPivaProprietario.Text = dtb.Tables(0).Rows(z).Item("PivaProprietario")
            Me.txtTelProprietario.Text = dtb.Tables(0).Rows(z).Item("TelProprietario")

            Me.txtNominativoCompilatore.Text = dtb.Tables(0).Rows(z).Item("NominativoCompilatore")
            Me.txtIndirizzoLuogoCarico.Text = dtb.Tables(0).Rows(z).Item("IndirizzoLuogocarico")
            Me.txtComuneLuogoCarico.Text = dtb.Tables(0).Rows(z).Item("ComuneLuogoCarico")
            Me.txtCapLuogoCarico.Text = dtb.Tables(0).Rows(z).Item("CapLuogoCarico")
            Me.txtProvLuogoCarico.Text = dtb.Tables(0).Rows(z).Item("PrLuogocarico")

            Me.txtIndirizzoLuogoScarico.Text = dtb.Tables(0).Rows(z).Item("IndirizzoLuogoScarico")
            Me.txtComuneLuogoScarico.Text = dtb.Tables(0).Rows(z).Item("ComuneLuogoScarico")
            Me.txtCapLuogoScarico.Text = dtb.Tables(0).Rows(z).Item("CapLuogoScarico")
            Me.txtProvLuogoScarico.Text = dtb.Tables(0).Rows(z).Item("PrLuogoScarico")
            If stampaSk = True Then
                Me.opzStampaSchedaTrasporto.Checked = True
            Else
                Me.opzStampaSchedaTrasporto.Checked = False
            End If

        Next
        AbilitaDisabilitaSkrasporti()
    End Sub

#End Region

#Region "Layout Form"
    Private Sub panelPulsanti_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles panelPulsanti.Paint
    End Sub

#End Region

#Region "Data Saldo Documento"

    Private Sub linkModDataSaldoDoc_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkModDataSaldoDoc.LinkClicked
        Try
            Using frmSaldo As New FrmAggDataSaldoDoc()
            Dim intIDDoc As Integer = Mod_SqlDataHelper.DbInteger(txtIDDoc.Text)
            Dim dtSaldo As Date? = Nothing

            frmSaldo.Owner = Me

            If Not Mod_SqlDataHelper.MaskedDateIsEmpty(txtDataSaldoDoc) Then
                dtSaldo = Mod_SqlDataHelper.ToNullableDate(txtDataSaldoDoc.Text)
                If Not dtSaldo.HasValue Then
                    MessageBox.Show("Data saldo documento non valida.", "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtDataSaldoDoc.Focus()
                    Exit Sub
                End If
            End If

            Dim strDataSaldo As String = Nothing

            If dtSaldo.HasValue Then
                strDataSaldo = dtSaldo.Value.ToString("dd/MM/yyyy")
            End If

            frmSaldo.Inizializza(Me, intIDDoc, strDataSaldo)
            frmSaldo.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show("Errore durante l'apertura della modifica data saldo documento." & vbCrLf & ex.Message, "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lnkCancellaDataSaldo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancellaDataSaldo.LinkClicked
        txtDataSaldoDoc.Clear()
    End Sub

    Private Sub btnReportPdf_Click(sender As Object, e As EventArgs) Handles btnReportPdf.Click
        Crea_Pdf(False)
    End Sub

#End Region


End Class
