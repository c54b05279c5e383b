Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

Imports System.Web.Services.Protocols
Imports System.Net.Security
Imports System.Security.Cryptography.Xml
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography


Imports Newtonsoft.Json.Linq


Partial Public Class GenFattSelezionate
    Inherits System.Windows.Forms.Form

    Private Function AddLotti_VariantiToDescrArt(intIDTipologiaArt As Integer, ByVal descrizioneArt As String, serialeLotto As String, dataScadenza As String, taglia As String, colore As String) As String
        Try
            Dim VisSerialeLotto As Boolean = False
            Dim VisVariantiTagliaColori As Boolean = True
            VisSerialeLotto = _VisStatoCheckBox("SetMostraSerialeScadenzaLottiFIleXml", "")
            VisVariantiTagliaColori = _VisStatoCheckBox("SetMostraTagliaColoriFIleXml", "")

            If intIDTipologiaArt = 2 And VisSerialeLotto = True Then
                If Len2(serialeLotto) > 0 Then
                    descrizioneArt = descrizioneArt & Environment.NewLine & "Lotto: " & serialeLotto
                End If
                If Len2(dataScadenza) > 0 Then
                    descrizioneArt = descrizioneArt & " - " & "Scadenza: " & dataScadenza
                End If
            End If
            If intIDTipologiaArt = 4 And VisVariantiTagliaColori = True Then
                If Len2(taglia) > 0 Then
                    descrizioneArt = descrizioneArt & Environment.NewLine & "Taglia: " & taglia
                End If
                If Len2(colore) > 0 Then
                    descrizioneArt = descrizioneArt & " - " & "Colore: " & colore
                End If
            End If

            Return descrizioneArt
        Catch ex As Exception
            Return descrizioneArt
        End Try
    End Function


    Public Shared Sub MainSignXml(pathAndFIleXML As String)
        Try
            ' Create a new CspParameters object for the key.
            Dim cspp As New System.Security.Cryptography.CspParameters
            ' Specify the container name using the CspParameters object. This 
            ' informs the KeyStorageProvider to use a persistent key rather 
            ' than an ephemeral one.
            cspp.KeyContainerName = "XML_DSIG_RSA_KEY"
            ' Create a new RSA signing key and save it in the container.  
            Dim Key As New RSACryptoServiceProvider(cspp)
            ' Create a new XML document.
            Dim xmlDoc As XmlDocument = New XmlDocument()
            ' Load a document to sign.
            xmlDoc.PreserveWhitespace = True

            Dim pathAndFIle As String = Trim(_pathFileFattPA())

            pathAndFIleXML = Trim(_pathFileFattPA()) & "\" & pathAndFIleXML
            xmlDoc.Load(pathAndFIleXML)

            ' Sign the XML document.
            SignXml(xmlDoc, Key)
            ' Save the signed XML document to a file. 
            xmlDoc.Save(pathAndFIleXML)
        Catch e As Exception
            Console.WriteLine(e.Message)
            Throw
        End Try
    End Sub
    Public Shared Sub SignXml(xmlDoc As XmlDocument, Key As RSA)
        ' Check arguments.
        If xmlDoc Is Nothing Then
            Throw New ArgumentException("xmlDoc")
        End If
        If Key Is Nothing Then
            Throw New ArgumentException("Key")
        End If

        ' Create a SignedXml object.
        Dim signedXml As SignedXml = New SignedXml(xmlDoc)
        ' Add the key to the SignedXml document.
        signedXml.SigningKey = Key
        ' Create a reference to be signed.
        Dim reference As Reference = New Reference()
        reference.Uri = ""
        ' Add an enveloped transformation to the reference.
        Dim env As XmlDsigEnvelopedSignatureTransform = New XmlDsigEnvelopedSignatureTransform()
        reference.AddTransform(env)
        ' Add the reference to the SignedXml object.
        signedXml.AddReference(reference)
        ' Compute the signature.
        signedXml.ComputeSignature()
        ' Get the XML representation of the signature and save
        ' it to an XmlElement object.
        Dim xmlDigitalSignature As XmlElement = signedXml.GetXml()
        ' Append the element to the XML document.
        xmlDoc.DocumentElement.AppendChild(xmlDoc.ImportNode(xmlDigitalSignature, True))
    End Sub

 
    Public Sub LeggiDatiInTabElencoFatturePA(intIDDocumento As Integer)
        Dim strSQLpa As String
        Dim NumRecordPA As Integer
        Dim cmd02 As SqlClient.SqlCommand
        Dim rsPA As SqlClient.SqlDataReader


        strSQLpa = "SELECT COUNT(*) FROM TabElencoFatturePA WHERE IDDocumento ='" & intIDDocumento & "'"
        NumRecordPA = cl._sqlScalar_int(strSQLpa, Nothing)

        Dim CognomeNome As String = ""
        CognomeNome = Trim(clFatt.strDenominazione).ToString


        strSQLpa = "SELECT NumProgressivo, NumDoc, CausaleFatturaPA, " & _
                    "CIG, CUP, CondizioniPagamento, " & _
                    "NumDocRiferim, DataDocRiferim, DocDiRiferimento ,EsigibilitàIVA, CausalePagamRitenuta, TipoRitenuta, FormatoTrasmissione, " & _
                    "CodiceValuta, BolloVirtuale, ImportoBollo, CodRifAmministrativoCedente, CodTipoDocumento " & _
                    "FROM TabElencoFatturePA " & _
                    String.Format(" WHERE 1=1 AND IDDocumento = '{0}'", intIDDocumento) & _
                    " ORDER BY ID"

        cmd02 = cl._command_for_SqlDataReader(strSQLpa, Nothing, Nothing, 0)

        rsPA = cmd02.ExecuteReader(CommandBehavior.CloseConnection)
        While rsPA.Read
            intIDnumProgressivo = rsPA.Item("NumProgressivo")
            _CausaleFatturaPA = rsPA.Item("CausaleFatturaPA").ToString
            _CondizioniPagamento = rsPA.Item("CondizioniPagamento").ToString

            _EsigibilitàIVA = rsPA.Item("EsigibilitàIVA").ToString
            _CausalePagamRitenuta = rsPA.Item("CausalePagamRitenuta").ToString
            _TipoRitenuta = rsPA.Item("TipoRitenuta").ToString

            _FormatoTrasmissione = rsPA.Item("FormatoTrasmissione").ToString
            _TipoDoc = rsPA.Item("CodTipoDocumento").ToString

            If rsPA.Item("CodiceValuta") Is System.DBNull.Value OrElse Len2(rsPA.Item("CodiceValuta")) = 0 Then
                _CodiceValuta = "EUR"
            Else
                _CodiceValuta = rsPA.Item("CodiceValuta").ToString
            End If


            _BolloVirtuale = rsPA.Item("BolloVirtuale").ToString
            _ImportoBollo = rsPA.Item("ImportoBollo").ToString
            _CodRifAmministrativoCedente = rsPA.Item("CodRifAmministrativoCedente").ToString

        End While
        rsPA.Close()


    End Sub

    Private Class RigaPrezzoZero
        Public Property NumeroRiga As Integer
        Public Property CodiceArticolo As String
        Public Property Descrizione As String
    End Class

    Private Class DocumentoPrezzoZero
        Public Property IDDocumento As Integer
        Public Property RiferimentoDocumento As String
        Public Property DataDocumento As Date
        Public Property Cliente As String
        Public Property Righe As New List(Of RigaPrezzoZero)
    End Class

End Class

Module ModFatturaPro

    Dim myServiceWeb As Object = GetServiceWeb()
    Public _URL_FATTPRO As String = "https://cloud.fatturapro.click/api/api.php"
    Public _KeyPartnerfattPro As String
    Public Function _strPIVA_UTENTE() As String
        Return cl.sqlScalar_str("SELECT PartitaIVA FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
    End Function

    Public Function _intIDClienteWS() As Integer

        Dim _ricavaidClient As Integer

        If ConnessioneInternet() = False Then

            Return (_ricavaidClient = 0)
        Else


            Dim _CodAttivazLicenza As String = _LeggiCodAttivazLicenza()
            _ricavaidClient = myServiceWeb.SqlScalar_int("SELECT IDCliente FROM TabLicenzeAttivate WHERE `CodAttivazLicenza` = '" & _CodAttivazLicenza & "'")

            Return _ricavaidClient

        End If

    End Function
    Friend Function GeneraApiKeyFattPro(strPIVA_UTENTE As String, keyPartnerfattPro As String) As String
        Dim _ApiKeyFattPro As String = ""
        Dim responseData As String = ""

        Try
            If ConnessioneInternet() = False Then
                Return _ApiKeyFattPro
            End If


            Dim urlRequest As String
           
            Dim oHTTPRequest As HttpWebRequest


            Dim postData As String = ""

                urlRequest = "https://cloud.fatturapro.click/api/api.php"
               
                Dim apiKeyPartner As String = Trim(keyPartnerfattPro)
                Dim partita_iva As String = Trim(strPIVA_UTENTE)
                'Form post data (send api and action to trigger)

                oHTTPRequest = DirectCast(System.Net.WebRequest.Create(urlRequest), HttpWebRequest)
                postData = "apiKey=" & apiKeyPartner & "&action=getKey&partita_iva=" & partita_iva

                oHTTPRequest.Headers.Add("Authorization: " & apiKeyPartner)

                oHTTPRequest.Method = "POST"
                oHTTPRequest.ContentType = "application/x-www-form-urlencoded"
                oHTTPRequest.ContentLength = postData.Length

            'write POST data to the stream
            Dim writer1 As New StreamWriter(oHTTPRequest.GetRequestStream)
            writer1.Write(postData)

            writer1.Close()

            'Get fattPro response
            Using response1 As WebResponse = oHTTPRequest.GetResponse
                Using reader1 As New StreamReader(response1.GetResponseStream)
                    responseData = reader1.ReadToEnd
                End Using
            End Using


            _ApiKeyFattPro = _ricavaTag(responseData, "key")
            Return _ApiKeyFattPro

        Catch ex As Exception
            MessageBox.Show("Errore in GeneraApiKeyFattPro: " & vbCrLf & ex.Message & vbCrLf & responseData)
            Return _ApiKeyFattPro
        End Try
    End Function
    Public Function _ApiKeyFattPro() As String

        Dim sicurezzaApi As String = String.Empty


        Try

            Dim strSQL As String = "SELECT Valore  FROM TabParametri  WHERE `Tipo` = 'KeyPartnerFattPro'"

            _KeyPartnerfattPro = Trim(myServiceWeb.SqlScalar_str(strSQL))


            Dim _ricavaidClient As Integer = _intIDClienteWS()
            Dim strPIVA_UTENTE As String = _strPIVA_UTENTE()
            Dim strCommand As String = String.Empty

            If verificaEsistColonnaInDB("TAB_PARAMETRI", "API_KEY_FATTPRO") = 0 Then
                CreaColonnaInDB("TAB_PARAMETRI", "API_KEY_FATTPRO ", "nvarchar (200)")
                cl._sql_comando("UPDATE TAB_PARAMETRI SET [API_KEY_FATTPRO] = ''", "")

            End If


            If String.IsNullOrWhiteSpace(strPIVA_UTENTE) Then
                sicurezzaApi = String.Empty
                Return sicurezzaApi
            End If

            'verifica se presente la KeyPartnerFattPro
            If String.IsNullOrWhiteSpace(_KeyPartnerfattPro) Then
                sicurezzaApi = String.Empty
                Return sicurezzaApi
            End If

            sicurezzaApi = leggiValoreCampoDB("TAB_PARAMETRI", "API_KEY_FATTPRO", "")


            If String.IsNullOrWhiteSpace(sicurezzaApi) Then
                sicurezzaApi = GeneraApiKeyFattPro(strPIVA_UTENTE, _KeyPartnerfattPro)

                If Not String.IsNullOrWhiteSpace(sicurezzaApi) Then
                    Dim _apikeyFattPA As String = CryptoManager.Encrypt(sicurezzaApi)
                    strCommand = String.Format("UPDATE TAB_PARAMETRI SET [API_KEY_FATTPRO] = '{0}'", _apikeyFattPA)
                    cl._sql_comando(strCommand, "")
                    sicurezzaApi = CryptoManager.Decrypt(_apikeyFattPA)

                    Return sicurezzaApi
                Else
                    sicurezzaApi = String.Empty
                    Return sicurezzaApi
                End If
            Else
                sicurezzaApi = CryptoManager.Decrypt(sicurezzaApi)

                Return sicurezzaApi

            End If
        Catch ex As Exception

            sicurezzaApi = String.Empty
            Return sicurezzaApi

        End Try


    End Function
    Public Function _ApiKeyFattPro_old() As String

        Dim _ApiKEyFattPro As String


        If ConnessioneInternet() = False Then
            _ApiKEyFattPro = ""
            Return _ApiKEyFattPro

        Else

            Dim _ricavaidClient As Integer = _intIDClienteWS()
            Dim strPIVA_UTENTE As String = _strPIVA_UTENTE()


            _URL_FATTPRO = "https://cloud.fatturapro.click/api/api.php"
            
            Dim strSQL = "SELECT COUNT(*) FROM TabClientiFattPro WHERE IDCliente  = '" & _ricavaidClient & "'AND PartitaIva = '" & strPIVA_UTENTE & "'"
            Dim strNumRec As Integer = myServiceWeb.SqlScalar_int(strSQL)
            If strNumRec > 0 Then
                strSQL = "SELECT apikeyFattPA FROM TabClientiFattPro WHERE `IDCliente` = '" & _ricavaidClient & "' AND `PartitaIva` = '" & strPIVA_UTENTE & "'"
                _ApiKEyFattPro = Trim(myServiceWeb.SqlScalar_str(strSQL))
                Return _ApiKEyFattPro
            Else
                _ApiKEyFattPro = ""
                Return _ApiKEyFattPro

            End If


        End If


    End Function

    Private Function leggiValoreCampoDB(ByVal nomeTabella As String, ByVal nomeCampo As String, ByVal condizione As String) As String
        Dim tmpTesto As String = ""
        Dim strSQL As String = $"SELECT TOP 1 [{nomeCampo}] FROM [{nomeTabella}]"
        If Not String.IsNullOrWhiteSpace(condizione) Then
            strSQL &= " WHERE " & condizione
        End If
        Try

            tmpTesto = cl.sqlScalar_str(strSQL)
            If tmpTesto Is Nothing Then tmpTesto = ""
            Return tmpTesto
        Catch ex As Exception
            MessageBox.Show("Errore in leggiValoreCampoDB: " & vbCrLf & ex.Message)
            Return ""
        End Try


    End Function

    Public Function _postXMLFattPro(apiKey As String, strBase64 As String, strAction As String, strToken As String) As String

        Dim oRequest As Net.WebRequest = Net.WebRequest.Create(_URL_FATTPRO)
        oRequest.Method = "POST"

        Dim oHTTPRequest As Net.HttpWebRequest = DirectCast(oRequest, Net.HttpWebRequest)

        oHTTPRequest.ContentType = "application/x-www-form-urlencoded"

        Dim pData As String

        Dim data As Byte()

        Select Case strAction
            Case "loadDocument"
                pData = "apiKey=" & apiKey & "&action=" & strAction & "&base64encodedxml=" & strBase64
            Case "createDocument"
                pData = "apiKey=" & apiKey & "&action=" & strAction & "&base64encodedxml=" & strBase64
            Case "getStatus"
                pData = "apiKey=" & apiKey & "&action=" & strAction & "&token=" & strToken

            Case "getList"
                pData = "apiKey=" & apiKey & "&action=" & strAction

            Case "getDocument"
                pData = "apiKey=" & apiKey & "&action=" & strAction & "&token=" & strToken

        End Select

        data = Encoding.UTF8.GetBytes(pData)


        oHTTPRequest.Method = "POST"

        oHTTPRequest.Accept = "text/xml"

        oHTTPRequest.Headers.Add("Authorization: " & apiKey)

        oHTTPRequest.UserAgent = _
       "Mozilla/5.0 (Windows NT 6.2; WOW64; rv:17.0) Gecko/20100101 Firefox/17.0"

        oRequest.ContentLength = data.Length

        Dim stream As Stream = oHTTPRequest.GetRequestStream()

        stream.Write(data, 0, data.Length)

        stream.Close()

        Using response As Net.WebResponse = oHTTPRequest.GetResponse()

            stream = response.GetResponseStream()

            Using reader As New StreamReader(stream)
                Return reader.ReadToEnd
            End Using
        End Using


    End Function


    Public Function _ricavaTag(responseData As String, strTAg As String) As String
        Dim strRitorno As String
        Dim doc As New XmlDocument

        doc.LoadXml(responseData)

        Dim oNode As XmlNode = doc.DocumentElement

        For Each oNode In oNode.ChildNodes


            If oNode.Name = strTAg Then
                strRitorno = Trim(oNode.InnerText)
            End If


        Next


        Return strRitorno
    End Function
    Public Function _TipoServizioFattProAttivo() As String
        Dim risultato As String
        Dim ServizioAttivo As String


        If ConnessioneInternet() = False Then
            risultato = ServizioAttivo = ""
            Return risultato

        Else

            Dim strSQL As String = "SELECT ServizioAttivo FROM TabClientiFattPro WHERE `apikeyFattPA` = '" & _ApiKeyFattPro() & "' AND `IDCliente` = '" & _intIDClienteWS() & "'"

            ServizioAttivo = myServiceWeb.SqlScalar_str(strSQL)

            Return ServizioAttivo
        End If

    End Function

    Public Function ControllaDatiPerInvio() As Boolean

        Dim SoftWareAssistito As Boolean = True

        Dim _ApiKeyFattPro_ As String = _ApiKeyFattPro()


        If Len2(_ApiKeyFattPro_) = 0 Then
            MessageBox.Show("Questa procedura prevede la sottoscrizione a un servizio di invio fatture elettroniche." & vbCrLf _
            & "Per maggiori informazioni contattare il supporto tecnico.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ControllaDatiPerInvio = False
            Exit Function
        End If
        Return SoftWareAssistito
    End Function

    Public Sub ApriPaginaServizioFatturaPro()
        Try

            Dim _CodAttivazLicenza As String = _LeggiCodAttivazLicenza()  'legge codice Attivazione licenza

            If _CodAttivazLicenza = "F4EE4863A4BB0A4F97243154" Then
                MessageBox.Show("Funzionalità non disponibile." & vbCrLf _
                & "Per maggiori informazioni contattare il supporto tecnico.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If ConnessioneInternet() = False Then
                MessageBox.Show("Connessione a Internet assente." & vbCrLf, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                Dim responseData As String
                Dim urlRequest As String
                Dim postData As String
                Dim oHTTPRequest As HttpWebRequest

                Dim _ricavaidClient As Integer = _intIDClienteWS()
                Dim strPIVA_UTENTE As String = _strPIVA_UTENTE()

                If VerifyUserCredentials() = False Then
                    Exit Sub
                End If

                Dim DirittoAdAggiornamento As Integer


                DirittoAdAggiornamento = myServiceWeb.SqlScalar_int("SELECT DirittoAdAggiornamento FROM TabClientiSoftware WHERE `IDCliente` = '" & _ricavaidClient & "'")


                If DirittoAdAggiornamento = 0 Then
                    MessageBox.Show("Siamo spiacenti ma il servizio di assistenza non è stato rinnovato!" & vbCrLf & _
                                       "Non è possibile ricevere ulteriori aggiornamenti. " & vbCrLf & _
                                       "Per acquistare il servizio contattare il supporto tecnico " & vbCrLf & _
                                       "e mail: info@supporto.example " & vbCrLf & _
                                       "Oppure telefonando ai numeri: " & vbCrLf & _
                                       "000/0000000 - 000/1111111 ", "Informazioni commerciali ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If


                'QUI RICHIAMA LA FUNZIONE PER VERIFICARE LA KEY
                Dim _strApiKeyFattPro As String = _ApiKeyFattPro()

                If String.IsNullOrWhiteSpace(_strApiKeyFattPro) Then
                    MessageBox.Show("Questa procedura prevede la sottoscrizione a un servizio di invio fatture elettroniche." & vbCrLf _
                    & "Per maggiori informazioni contattare il supporto tecnico.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    If _strApiKeyFattPro = "" Then Exit Sub

                End If

                Dim strToken As String = "" 'solo per la PA
                Dim strBase64 As String = "" 'solo per la PA

                Dim strPostData As String = ""

                urlRequest = _URL_FATTPRO
                'Form post data (send api and action to trigger)

                oHTTPRequest = DirectCast(System.Net.WebRequest.Create(urlRequest), HttpWebRequest)



                postData = "apiKey=" & _strApiKeyFattPro & "&action=userLogin"
                oHTTPRequest.Method = "POST"
                oHTTPRequest.ContentType = "application/x-www-form-urlencoded"
                oHTTPRequest.ContentLength = postData.Length

                'write POST data to the stream
                Dim writer1 As New StreamWriter(oHTTPRequest.GetRequestStream)
                writer1.Write(postData)

                writer1.Close()

                'Get fattPro response
                Dim reader1 As New StreamReader(oHTTPRequest.GetResponse.GetResponseStream)
                responseData = reader1.ReadToEnd


                Dim _urlFattPro As String = Trim(_ricavaTag(responseData, "login_url"))

                If ConnessioneInternet() = False Then
                    MessageBox.Show("Connessione a Internet assente." & vbCrLf, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    Dim ServiziFattPro As New WebServizioPA
                    ServiziFattPro.address = _urlFattPro
                    ServiziFattPro.Show()

                End If
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    'CONTROLLA Validita Dati Per Attivazione Servizio    'questa serve per vedere se i dati presenti nel DB pc client e DB DEL web sono identici
    Public Function VerifyUserCredentials() As Boolean



        Dim ricordamiPassword As Boolean = False
        Dim _ricavaidClient As Integer = _intIDClienteWS()
        Dim strPIVA_UTENTE As String = _strPIVA_UTENTE()
        Dim strSQL As String

        strSQL = "SELECT COUNT(*) FROM TabClientiFattPro WHERE `IDCliente` = '" & _ricavaidClient & "' AND `PartitaIva` = '" & strPIVA_UTENTE & "'"
        Dim strNumRec As Integer = myServiceWeb.SqlScalar_int(strSQL)
        If strNumRec > 0 Then
            ricordamiPassword = True

        Else
            ricordamiPassword = False
            MessageBox.Show("La Partita iva non corrisponde al codice di licenza" & vbCrLf _
            & "Contattare il supporto tecnico.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If


        Return ricordamiPassword

    End Function

End Module
