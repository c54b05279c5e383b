Partial Public Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the attachments folder from the _tipologiaPathArticoli mode. Both "Locale" and
    ''' "NoCopia" resolve to the AllegatiArticoli folder inside strCartellaArchivio under the
    ''' executable's directory. For example, with the program in C:\App and strCartellaArchivio
    ''' "Dati", the result is C:\App\Dati\AllegatiArticoli. "Personalizzato" returns the trimmed
    ''' custom path. Any other mode returns an empty string.
    ''' </summary>
    Public Function TextPathImage() As String
        Dim strPathDest As String = ""

        Dim strParamTipoCopiaArticoloEModuloAssenti As String = _tipologiaPathArticoli()
        If strParamTipoCopiaArticoloEModuloAssenti = "Locale" OrElse strParamTipoCopiaArticoloEModuloAssenti = "NoCopia" Then
            strPathDest = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli"
        ElseIf strParamTipoCopiaArticoloEModuloAssenti = "Personalizzato" Then
            strPathDest = Trim(_pathAllegatiArticoli())
        End If

        Return strPathDest
    End Function

    ''' <summary>
    ''' Runs each time the form is shown. It applies the licence-driven visibility of the
    ''' e-invoicing controls, then trims the default item-type list.
    ''' </summary>
    Private Sub Form_Impostazioni_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Icon = IconaProgramma()

        Registra = False

        ' Only the value 1 enables the e-invoicing controls; any other value falls to the Else
        ' branch and hides them.
        If ModuloFatturaElettronica = 1 Then
            Me.opzModuloFattPA.Text = "Attivato"
            Me.opzModuloFattPA.Checked = True
            Me.lblNUmFattPA.Visible = True
            Me.btnNUmFattPA.Visible = True
            Me.txtNumFattPA.Visible = True
            Me.lnkPathFileFatturePA.Visible = True
            ' DisabilitaPerSmart overrides the licence check. Even with the module at 1, every
            ' e-invoicing control is switched back off, matching the Else branch.
            If DisabilitaPerSmart() = True Then
                Me.lnkPathFileFatturePA.Enabled = False
                Me.opzModuloFattPA.Text = "Non Attivato"
                Me.opzModuloFattPA.Checked = False
                Me.lblNUmFattPA.Visible = False
                Me.btnNUmFattPA.Visible = False
                Me.txtNumFattPA.Visible = False
                Me.lnkPathFileFatturePA.Visible = False
            End If
        Else
            Me.lnkPathFileFatturePA.Enabled = False
            Me.opzModuloFattPA.Text = "Non Attivato"
            Me.opzModuloFattPA.Checked = False
            Me.lblNUmFattPA.Visible = False
            Me.btnNUmFattPA.Visible = False
            Me.txtNumFattPA.Visible = False
            Me.lnkPathFileFatturePA.Visible = False
        End If

        ' Login and due-date warning options stay visible but are locked under the same
        ' restriction.
        If DisabilitaPerSmart() = True Then
            opzLogin.Enabled = False
            opzAvvisaScadenze.Enabled = False
            txtNumGGPreavvScad.Enabled = False
        End If

        SQL_ContaNumRecord_AZIENDA()
        PopolaDGTest()

        ' Setting ModuloTaglieEColori to 0 here also makes the check below true. Item removals
        ' must match the combo's item text exactly.
        If DisabilitaPerSmart() = True Then
            ModuloTaglieEColori = 0
            cmbTipologiaArticoloPredef.Items.Remove("Articolo Assemblato")
            cmbTipologiaArticoloPredef.Items.Remove("Articolo Con Lotti/Scadenze")
            cmbTipologiaArticoloPredef.Items.Remove("Articolo con Numero Seriale")
            cmbTipologiaArticoloPredef.Items.Remove("Articolo Taglie e Colori")
            ' Resets the shown default so it cannot remain on one of the item types just removed.
            cmbTipologiaArticoloPredef.Text = "Articolo con Magazzino"
        End If


        ' Removing an item that is absent, or already removed above, leaves the list unchanged.
        ' Running these checks after the block above is therefore harmless.
        If ModuloTaglieEColori = 0 Then
            cmbTipologiaArticoloPredef.Items.Remove("Articolo Taglie e Colori")
        End If
        If _GestLottiSeriali() = False Then
            cmbTipologiaArticoloPredef.Items.Remove("Articolo Con Lotti/Scadenze")
            cmbTipologiaArticoloPredef.Items.Remove("Articolo con Numero Seriale")
        End If

    End Sub

    ''' <summary>
    ''' Clicking a tab header, even the one already selected, routes here. The per-tab counters stop
    ''' repeated reloads.
    ''' </summary>
    Private Sub TabPannelloImpostazioni_Click(sender As Object, e As EventArgs) Handles TabPannelloImpostazioni.Click
        CaricaDatiSchedaCorrente()
    End Sub

    ''' <summary>
    ''' Dispatches on the selected page's Name property, so renaming a tab page means updating these
    ''' strings. The Save button is re-shown on every call and hidden only for the document-settings
    ''' tab. A page whose name matches no case loads nothing but still shows Save.
    ''' </summary>
    Sub CaricaDatiSchedaCorrente()
        btnSalva.Visible = True

        Select Case TabPannelloImpostazioni.SelectedTab.Name
            Case "TabAnagrafica"
                If intNUmApertureSk1 < 1 Then DatiScheda1()
            Case "TabImpostazioni"
                If intNUmApertureSk2 < 1 Then DatiScheda2()
            Case "TabImpostazioneListini"
                If intNUmApertureSk3 < 1 Then DatiScheda3()
            Case "TabImpostazioniDoc"
                btnSalva.Visible = False
                If intNUmApertureSk4 < 1 Then DatiScheda4()
        End Select

    End Sub
    ''' <summary>
    ''' Fills the company tab from DSAziendaCorrente. Every row overwrites the same controls, so
    ''' with several rows the last one wins. With no rows, the controls keep their current contents
    ''' and DatiBancaPredefinita is not called. The logo mode is then applied on top of what the
    ''' rows set.
    ''' </summary>
    Sub DatiScheda1()
        Try
            Dim DS_Azienda As DataSet = DSAziendaCorrente()
            For i As Integer = 0 To DS_Azienda.Tables(0).Rows.Count - 1

                ' A DBNull logo path is checked explicitly and clears both controls. The text
                ' fields below instead use ToString, which turns DBNull into an empty string.
                If DS_Azienda.Tables(0).Rows(i).Item("PathFileLogo") Is DBNull.Value Then
                    Me.txtPathFIleLogo.Text = Nothing
                    Me.imgLogo.ImageLocation = Nothing
                Else
                    Me.txtPathFIleLogo.Text = DS_Azienda.Tables(0).Rows(i).Item("PathFileLogo")
                    Me.imgLogo.ImageLocation = DS_Azienda.Tables(0).Rows(i).Item("PathFileLogo")
                End If
                Me.txtIDAzienda.Text = DS_Azienda.Tables(0).Rows(i).Item("IDAzienda")
                Me.txtRagSociale.Text = DS_Azienda.Tables(0).Rows(i).Item("Denominazione").ToString
                Me.txtTelefono1.Text = DS_Azienda.Tables(0).Rows(i).Item("Telefono1").ToString
                Me.TxtTelefono2.Text = DS_Azienda.Tables(0).Rows(i).Item("Telefono2").ToString
                Me.txtFax.Text = DS_Azienda.Tables(0).Rows(i).Item("Fax").ToString
                Me.txtEmail.Text = DS_Azienda.Tables(0).Rows(i).Item("Email").ToString
                Me.txtSitoWeb.Text = DS_Azienda.Tables(0).Rows(i).Item("SitoWeb").ToString
                Me.txtIndirizzo.Text = DS_Azienda.Tables(0).Rows(i).Item("Indirizzo").ToString
                Me.txtCittà.Text = DS_Azienda.Tables(0).Rows(i).Item("Città").ToString
                Me.txtPr.Text = DS_Azienda.Tables(0).Rows(i).Item("Provincia").ToString
                Me.txtCAP.Text = DS_Azienda.Tables(0).Rows(i).Item("Cap").ToString
                Me.txtNazione.Text = DS_Azienda.Tables(0).Rows(i).Item("Nazione").ToString
                Me.txtCodNazione.Text = DS_Azienda.Tables(0).Rows(i).Item("CodStato").ToString
                Me.txtIndirizzo_Sede1.Text = DS_Azienda.Tables(0).Rows(i).Item("IndirizzoSO").ToString
                Me.txtCittà_Sede1.Text = DS_Azienda.Tables(0).Rows(i).Item("CittàSO").ToString
                Me.txtProvincia_Sede1.Text = DS_Azienda.Tables(0).Rows(i).Item("ProvinciaSO").ToString
                Me.txtCAP_Sede1.Text = DS_Azienda.Tables(0).Rows(i).Item("CapSO").ToString
                Me.txtTelefono_Sede1.Text = DS_Azienda.Tables(0).Rows(i).Item("Telefono1SO").ToString
                Me.txtFax_Sede1.Text = DS_Azienda.Tables(0).Rows(i).Item("FaxSO").ToString
                Me.txtIndirizzo_Sede2.Text = DS_Azienda.Tables(0).Rows(i).Item("Indirizzo_Sede2").ToString
                Me.txtCittà_Sede2.Text = DS_Azienda.Tables(0).Rows(i).Item("Città_Sede2").ToString
                Me.txtProvincia_Sede2.Text = DS_Azienda.Tables(0).Rows(i).Item("Provincia_Sede2").ToString
                Me.txtCap_Sede2.Text = DS_Azienda.Tables(0).Rows(i).Item("Cap_Sede2").ToString
                Me.txtTelefono_Sede2.Text = DS_Azienda.Tables(0).Rows(i).Item("Telefono_Sede2").ToString
                Me.txtFax_Sede2.Text = DS_Azienda.Tables(0).Rows(i).Item("Fax_Sede2").ToString
                Me.txtPIVA.Text = DS_Azienda.Tables(0).Rows(i).Item("PartitaIVA").ToString
                Me.txtCF.Text = DS_Azienda.Tables(0).Rows(i).Item("CodiceFiscale").ToString
                Me.txtNumCCIAA.Text = DS_Azienda.Tables(0).Rows(i).Item("NumCCIAA").ToString
                Me.txtAttività.Text = DS_Azienda.Tables(0).Rows(i).Item("Settore").ToString
                Me.txtAmministratore.Text = DS_Azienda.Tables(0).Rows(i).Item("Amministratore").ToString
                Me.txtCodAzienda.Text = DS_Azienda.Tables(0).Rows(i).Item("CodAzienda").ToString

                ' Capital is shown only when present, non-empty and numeric; otherwise the box is
                ' cleared. A value of 10000 is formatted with two decimals using the current
                ' culture's separators, for example 10.000,00 under Italian settings.
                If DS_Azienda.Tables(0).Rows(i).Item("CapitaleSociale") Is DBNull.Value Then
                    Me.txtCapitaleSociale.Text = Nothing
                Else
                    If Len2(DS_Azienda.Tables(0).Rows(i).Item("CapitaleSociale")) = 0 Then
                        Me.txtCapitaleSociale.Text = Nothing
                    Else
                        If IsNumeric(DS_Azienda.Tables(0).Rows(i).Item("CapitaleSociale")) = False Then
                            Me.txtCapitaleSociale.Text = Nothing
                        Else
                            Me.txtCapitaleSociale.Text = FormatNumber(DS_Azienda.Tables(0).Rows(i).Item("CapitaleSociale").ToString, 2)
                        End If
                    End If
                End If

                Me.txtPEC.Text = DS_Azienda.Tables(0).Rows(i).Item("PECAziendale").ToString

                ' Called once per row, inside the loop, so the bank data is refreshed alongside
                ' each row's company fields.
                DatiBancaPredefinita()

                ' A DBNull flag reads as unchecked. Any other value is converted implicitly to
                ' Boolean, and a value that cannot convert lands in the Catch.
                If DS_Azienda.Tables(0).Rows(i).Item("IvaPerCassa") Is DBNull.Value Then
                    Me.opzIvaPerCassa.Checked = False
                Else
                    Me.opzIvaPerCassa.Checked = DS_Azienda.Tables(0).Rows(i).Item("IvaPerCassa")
                End If
            Next

            ' The logo storage mode overrides the path read from the row. "NoCopia" keeps the
            ' row's path and only unchecks the copy option. "Locale" rebuilds the path from the
            ' stored file name. Any other mode leaves the logo controls and the checkbox as the
            ' rows left them.
            Dim ParamTipoCopiaLogoEModuloAssenti As String = _tipologiaPathLogo()
            Select Case ParamTipoCopiaLogoEModuloAssenti
                Case "NoCopia"
                    Me.opzCopiaLogoLocale.Checked = False
                Case "Locale"
                    Me.txtPathFIleLogo.Text = Nothing
                    Me.opzCopiaLogoLocale.Checked = True

                    ' The bare file name is shown briefly. It is replaced just below by the full
                    ' local path, or cleared if that file does not exist.
                    Dim nomeFile As String = Trim(_nomeFileLogo())
                    Me.txtPathFIleLogo.Text = nomeFile
                    Me.txtNomeFileLogo.Text = nomeFile

                    ' With strCartellaArchivio "Dati" and a file name logo.png, this becomes
                    ' Dati\ImmagineLogo\logo.png under the executable's directory.
                    Dim strPathLogoLoc As String = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\ImmagineLogo\" & nomeFile
                    ' A missing local file clears the name, path and preview together, so the form
                    ' never points the preview at an absent image.
                    If IO.File.Exists(strPathLogoLoc) = False Then
                        Me.txtPathFIleLogo.Text = Nothing
                        Me.txtNomeFileLogo.Text = Nothing
                        Me.imgLogo.ImageLocation = Nothing
                    Else
                        Me.txtPathFIleLogo.Text = strPathLogoLoc
                        Me.txtNomeFileLogo.Text = nomeFile
                        Me.imgLogo.ImageLocation = strPathLogoLoc
                    End If
            End Select

            ' Reached only when no exception was thrown. After a failure the counter stays 0, and
            ' the next tab click retries the whole load.
            intNUmApertureSk1 = 1

        Catch ex As Exception
            ' The error is only displayed, so controls filled before the failure keep their new
            ' values.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
