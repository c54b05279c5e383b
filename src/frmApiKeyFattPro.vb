Imports GalsaNor.ModFatturaPro

''' <summary>
''' The form keeps the partner key read at load in _KeyPartnerfattPro. Both LeggiDati and the
''' regenerate link need that key to be non-blank before they call
''' ModFatturaPro.GeneraApiKeyFattPro, and both store the returned key, encrypted, in the
''' API_KEY_FATTPRO column of TAB_PARAMETRI.
''' </summary>
Public Class frmApiKeyFattPro



    Dim myServiceWeb = GetServiceWeb()
    ''' <summary>
    ''' Holds the trimmed Valore of the KeyPartnerFattPro row; a blank value stops key generation in
    ''' both paths.
    ''' </summary>
    Public _KeyPartnerfattPro As String

    Private Sub frmApiKeyFattPro_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim sql As String = "SELECT Valore " &
                        " FROM TabParametri " &
                        " WHERE `Tipo` = 'KeyPartnerFattPro'"
        ' This must run before LeggiDati, which checks this field.
        _KeyPartnerfattPro = Trim(myServiceWeb.SqlScalar_str(sql))

        LeggiDati()

    End Sub

    ''' <summary>
    ''' Uses the VAT number as currently typed in the text box rather than the stored one, so an
    ''' edited number gets a key of its own.
    ''' </summary>
    Private Sub lnkRigeneraChiave_Click(sender As Object, e As EventArgs) Handles lnkRigeneraChiave.Click
        Try


            Dim _piva = Trim(txtPIVAAssociata.Text)
            Dim apikey = ""
            Dim enc_apikey = ""
            Dim dec_apikey = ""

            ' Controllo partita iva
            If String.IsNullOrWhiteSpace(_piva) Then
                lblPivaNonPresente.Visible = True
                txtAPIKEY.Text = ""
                Exit Sub
            End If
            ' Controllo chiave partner fattura pro presente
            If String.IsNullOrWhiteSpace(_KeyPartnerfattPro) Then
                lblKeyPartnerNotFound.Visible = True
                txtAPIKEY.Text = ""
                Exit Sub
            End If

            apikey = ModFatturaPro.GeneraApiKeyFattPro(_piva, _KeyPartnerfattPro)


            If Not String.IsNullOrWhiteSpace(apikey) Then

                enc_apikey = CryptoManager.Encrypt(apikey)
                ' The UPDATE has no WHERE clause, so every row of TAB_PARAMETRI receives the same
                ' encrypted key.
                cl._sql_comando(String.Format("UPDATE TAB_PARAMETRI SET [API_KEY_FATTPRO] = '{0}'", enc_apikey), "")

                ' The text box shows the stored ciphertext decrypted again, which is the same
                ' value a later LeggiDati would read back.
                dec_apikey = CryptoManager.Decrypt(enc_apikey)
                txtAPIKEY.Text = dec_apikey

                lblKeyServicesNotEnabled.Visible = False
                MessageBox.Show("Chiave rigenerata con successo.", "EvraLix", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' non abilitato
                ' mettiamo vuoto API_KEY_FATTPRO
                cl._sql_comando("UPDATE TAB_PARAMETRI SET [API_KEY_FATTPRO] = ''", "")
                ' forziamo avviso
                lblKeyServicesNotEnabled.Visible = True
                ' svuotiamo txtApikey
                txtAPIKEY.Text = ""


            End If

        Catch ex As Exception
            ' Any failure from the service, the encryption or the database ends up here, and the
            ' text box keeps its earlier text.
            MessageBox.Show("Errore in lnkRigeneraChiave_Click: " & vbCrLf & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Shows the user's VAT number and adds the key column when it is missing. It then shows the
    ''' stored key decrypted, or, when the column is blank, requests a key, stores it and shows it.
    ''' </summary>
    Private Sub LeggiDati()

        Dim piva As String = ModFatturaPro._strPIVA_UTENTE
        Dim apikey = ""
        Dim enc_apikey As String = ""
        Dim dec_apikey As String = ""

        txtPIVAAssociata.Text = piva

        ' A database without the column gets it here, set to blank, so the read below takes the
        ' request path.
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "API_KEY_FATTPRO") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "API_KEY_FATTPRO ", "nvarchar (200)")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [API_KEY_FATTPRO] = ''", "")
        End If

        ' Controllo partita iva
        If String.IsNullOrWhiteSpace(piva) Then
            lblPivaNonPresente.Visible = True
            txtAPIKEY.Text = ""
            Exit Sub
        End If

        ' Controllo chiave partner fattura pro presente
        If String.IsNullOrWhiteSpace(_KeyPartnerfattPro) Then
            lblKeyPartnerNotFound.Visible = True
            txtAPIKEY.Text = ""
            Exit Sub
        End If


        ' Leggiamo apikey da campo db TAB_PARAMETRI.API_KEY_FATTPRO
        apikey = leggiValoreCampoDB("TAB_PARAMETRI", "API_KEY_FATTPRO", "")
        ' A blank or whitespace value means no key has been saved yet; any other value is treated
        ' as ciphertext from an earlier save.
        If String.IsNullOrWhiteSpace(apikey) Then
            ' recuperiamola chiamando il servizio Web
            apikey = ModFatturaPro.GeneraApiKeyFattPro(piva, _KeyPartnerfattPro)

            If Not String.IsNullOrWhiteSpace(apikey) Then

                ' criptiamola e salviamola in DB
                enc_apikey = CryptoManager.Encrypt(apikey)
                cl._sql_comando(String.Format("UPDATE TAB_PARAMETRI SET [API_KEY_FATTPRO] = '{0}'", enc_apikey), "")
                lblKeyServicesNotEnabled.Visible = False
            Else
                ' non abilitato
                ' forziamo avviso
                lblKeyServicesNotEnabled.Visible = True
                ' svuotiamo txtApikey
                txtAPIKEY.Text = ""

            End If




            ' decriptiamola e mettiamola nel textBox
            dec_apikey = CryptoManager.Decrypt(enc_apikey)
            txtAPIKEY.Text = dec_apikey

            Exit Sub
        End If

        ' abbiamo letto da DB una chiave criptata
        Dim dec_key As String = CryptoManager.Decrypt(apikey)

        txtAPIKEY.Text = dec_key
        lblKeyServicesNotEnabled.Visible = False

    End Sub

    ''' <summary>
    ''' Returns the first row's value of one column, with an optional raw WHERE clause. Both null
    ''' and an error come back as an empty string, the error after a message box, so callers cannot
    ''' tell a missing value from a failed read.
    ''' </summary>
    Private Function leggiValoreCampoDB(ByVal nomeTabella As String, ByVal nomeCampo As String, ByVal condizione As String) As String
        Dim Result As String
        Dim valCampo As String = ""

        ' Example: ("TAB_PARAMETRI", "API_KEY_FATTPRO", "") gives SELECT TOP 1 [API_KEY_FATTPRO]
        ' FROM [TAB_PARAMETRI].
        Dim sql As String = String.Format("SELECT TOP 1 [{0}] FROM [{1}]", nomeCampo, nomeTabella)
        If Not String.IsNullOrWhiteSpace(condizione) Then
            sql &= " WHERE " & condizione
        End If

        Try
            valCampo = cl.sqlScalar_str(sql)
            If valCampo Is Nothing Then
                valCampo = ""
            End If
            Result = valCampo
        Catch ex As Exception
            MessageBox.Show("Errore in leggiValoreCampoDB: " & vbCrLf & ex.Message)
            Result = ""
        End Try

        Return Result

    End Function


    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs)

    End Sub
End Class
