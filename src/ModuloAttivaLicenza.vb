' Derives this machine's valid unlock codes and checks the code stored in the RegLicenza.lic XML
' file against them. The volume serial number of the drive the application runs from is hashed by
' CLGeneraCodL (Rfc2898DeriveBytes) into a short formatted code. That code is combined with an
' edition tag and a module tag and hashed again, giving one code per edition and module
' combination, which _GenCod stores in the module-level strings. creaFileLicenzaXML writes the
' file with empty nodes. The update and read helpers first call VerificaEsistenzaFileLicenza and
' then work on the shared XmlDocument. _bitSoftwareAttivato runs _GenCod before comparing, and
' DisabilitaPerSmart builds on that result.
Imports System.Security
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
Imports System.Management
Imports System.Xml

Module ModuloAttivaLicenza
    ''' <summary>
    ''' Each of these holds one expected unlock code; they stay Nothing until _GenCod fills them, so
    ''' nothing should compare against them before that call.
    ''' </summary>
    Public VersioneFullSenzaModuli As String
    Public VersioneFullConModuloVB As String
    Public VersioneFullConModuloSV As String
    Public VersioneFullConModuloPL As String
    Public VersioneFullConModuloVB_SV As String
    Public VersioneFullConModuloVB_PL As String
    Public VersioneFullConModuloSV_PL As String
    Public VersioneEnterpriseConVB_SV_PL As String
    Public VersioneEnterpriseConVB_SV_PL_CA As String

    Public VersioneSmartSenzaModuli As String
    Public VersioneSmartConModuloVB As String
    Public VersioneSmartConModuloSV As String
    Public VersioneSmartConModuloPL As String
    Public VersioneSmartConModuloVB_SV As String
    Public VersioneSmartConModuloVB_PL As String
    Public VersioneSmartConModuloSV_PL As String
    Public VersioneSmartConModuloVB_SV_PL As String

    Public VersioneLightSenzaModuli As String
    Public VersioneLightConModuloVB As String
    Public VersioneLightConModuloSV As String
    Public VersioneLightConModuloPL As String
    Public VersioneLightConModuloVB_SV As String
    Public VersioneLightConModuloVB_PL As String
    Public VersioneLightConModuloSV_PL As String
    Public VersioneLightConModuloVB_SV_PL As String


    Public _AttivazioneContabilità As Integer
    ''' <summary>
    ''' VerificaEsistenzaFileLicenza checks this path, while the routines that create, load and save
    ''' the file build the same file name from Application.StartupPath.
    ''' </summary>
    Public LicenzaXmlFile As String = My.Application.Info.DirectoryPath & "\" & "RegLicenza.lic"

    Public LicenzaDemoFile As String = My.Application.Info.DirectoryPath & "\" & "demo.lic"

    ''' <summary>
    ''' Shared by every read and update routine; each one calls Load again first, so its content is
    ''' always whatever the last Load put in it.
    ''' </summary>
    Private myXmlLIcenza As New XmlDocument()


    'VERSIONI DISPONIBILI
    'VERSIONE LIGHT
    Public _VLight As String = "V0L1"
    'VERSIONE SMART
    Public _VSmart As String = "V0S1"
    'VERSIONE FULL
    Public _VFull As String = "V0F2"

    'MODULI DISPINIBILI
    'MODULO VIDEO
    Public _ModVB As String = "M0VB"
    'MODULO FATTURA ELETTRONICA
    Public _ModST As String = "M0ST"
    'MODULO PARAPENDENTE
    Public _ModPL As String = "M0PL"
    'MODULO CALCOLAAMMORTAMENTO
    Public _ModCA As String = "M0CA"
    'PER VERSIONE SENZA MODULI
    Public _NoMod As String = "MNull" 'VUOTO METTO UN DEFAULT PER POI POTER MANIPOLARLO PER FINTA CHECKSUM



    ''' <summary>
    ''' Builds 25 codes: eight Light, eight Smart and nine Full/Enterprise. Each code is
    ''' _F(generaCodiceLicenza(volumeCode, _F(editionTag,4), _F(moduleTags,4)),16,label), so the
    ''' drive serial, the edition, the modules and the label text must all match for a stored code
    ''' to be accepted.
    ''' </summary>
    Public Sub _GenCod()
        Dim j As Integer = 8
        ' With length 8 the generator yields 16 hex characters, and the {4,4,4} grouping with the
        ' digit "4" as separator keeps 14 of them, e.g. "0123456789ABCDEF" becomes
        ' "012344567489AB".
        Dim strcodA As String = _F(_FVolumeHD, j, String.Empty) 'MODIFICATO CON 8 BYTE
        ' The tags go through _F with length 4, which the CodeLength setter raises to 8, and the
        ' single {4} group keeps just 4 characters. The outer length-16 call yields 32 hex
        ' characters, of which five groups of 4 plus four separators give a 24-character code.
        VersioneLightSenzaModuli = _F(generaCodiceLicenza(strcodA, _F(_VLight, 4, String.Empty), _F(_NoMod, 4, String.Empty)), 16, "Versione Light" & _NoMod)
        VersioneLightConModuloVB = _F(generaCodiceLicenza(strcodA, _F(_VLight, 4, String.Empty), _F(_ModVB, 4, String.Empty)), 16, "Versione Light" & _ModVB)
        VersioneLightConModuloSV = _F(generaCodiceLicenza(strcodA, _F(_VLight, 4, String.Empty), _F(_ModST, 4, String.Empty)), 16, "Versione Light" & _ModST)
        VersioneLightConModuloPL = _F(generaCodiceLicenza(strcodA, _F(_VLight, 4, String.Empty), _F(_ModPL, 4, String.Empty)), 16, "Versione Light" & _ModPL)
        VersioneLightConModuloVB_SV = _F(generaCodiceLicenza(strcodA, _F(_VLight, 4, String.Empty), _F(_ModVB & _ModST, 4, String.Empty)), 16, "Versione Light" & _ModVB & _ModST)
        VersioneLightConModuloVB_PL = _F(generaCodiceLicenza(strcodA, _F(_VLight, 4, String.Empty), _F(_ModVB & _ModPL, 4, String.Empty)), 16, "Versione Light" & _ModVB & _ModPL)
        VersioneLightConModuloSV_PL = _F(generaCodiceLicenza(strcodA, _F(_VLight, 4, String.Empty), _F(_ModST & _ModPL, 4, String.Empty)), 16, "Versione Light" & _ModST & _ModPL)
        VersioneLightConModuloVB_SV_PL = _F(generaCodiceLicenza(strcodA, _F(_VLight, 4, String.Empty), _F(_ModVB & _ModST & _ModPL, 4, String.Empty)), 16, "Versione Light" & _ModVB & _ModST & _ModPL)

        VersioneSmartSenzaModuli = _F(generaCodiceLicenza(strcodA, _F(_VSmart, 4, String.Empty), _F(_NoMod, 4, String.Empty)), 16, "Versione Smart" & _NoMod)
        VersioneSmartConModuloVB = _F(generaCodiceLicenza(strcodA, _F(_VSmart, 4, String.Empty), _F(_ModVB, 4, String.Empty)), 16, "Versione Smart" & _ModVB)
        VersioneSmartConModuloSV = _F(generaCodiceLicenza(strcodA, _F(_VSmart, 4, String.Empty), _F(_ModST, 4, String.Empty)), 16, "Versione Smart" & _ModST)
        VersioneSmartConModuloPL = _F(generaCodiceLicenza(strcodA, _F(_VSmart, 4, String.Empty), _F(_ModPL, 4, String.Empty)), 16, "Versione Smart" & _ModPL)
        VersioneSmartConModuloVB_SV = _F(generaCodiceLicenza(strcodA, _F(_VSmart, 4, String.Empty), _F(_ModVB & _ModST, 4, String.Empty)), 16, "Versione Smart" & _ModVB & _ModST)
        VersioneSmartConModuloVB_PL = _F(generaCodiceLicenza(strcodA, _F(_VSmart, 4, String.Empty), _F(_ModVB & _ModPL, 4, String.Empty)), 16, "Versione Smart" & _ModVB & _ModPL)
        VersioneSmartConModuloSV_PL = _F(generaCodiceLicenza(strcodA, _F(_VSmart, 4, String.Empty), _F(_ModST & _ModPL, 4, String.Empty)), 16, "Versione Smart" & _ModST & _ModPL)
        VersioneSmartConModuloVB_SV_PL = _F(generaCodiceLicenza(strcodA, _F(_VSmart, 4, String.Empty), _F(_ModVB & _ModST & _ModPL, 4, String.Empty)), 16, "Versione Smart" & _ModVB & _ModST & _ModPL)

        VersioneFullSenzaModuli = _F(generaCodiceLicenza(strcodA, _F(_VFull, 4, String.Empty), _F(_NoMod, 4, String.Empty)), 16, "Versione Full" & _NoMod)
        VersioneFullConModuloVB = _F(generaCodiceLicenza(strcodA, _F(_VFull, 4, String.Empty), _F(_ModVB, 4, String.Empty)), 16, "Versione Full" & _ModVB)
        VersioneFullConModuloSV = _F(generaCodiceLicenza(strcodA, _F(_VFull, 4, String.Empty), _F(_ModST, 4, String.Empty)), 16, "Versione Full" & _ModST)
        VersioneFullConModuloPL = _F(generaCodiceLicenza(strcodA, _F(_VFull, 4, String.Empty), _F(_ModPL, 4, String.Empty)), 16, "Versione Full" & _ModPL)
        VersioneFullConModuloVB_SV = _F(generaCodiceLicenza(strcodA, _F(_VFull, 4, String.Empty), _F(_ModVB & _ModST, 4, String.Empty)), 16, "Versione Full" & _ModVB & _ModST)
        VersioneFullConModuloVB_PL = _F(generaCodiceLicenza(strcodA, _F(_VFull, 4, String.Empty), _F(_ModVB & _ModPL, 4, String.Empty)), 16, "Versione Full" & _ModVB & _ModPL)
        VersioneFullConModuloSV_PL = _F(generaCodiceLicenza(strcodA, _F(_VFull, 4, String.Empty), _F(_ModST & _ModPL, 4, String.Empty)), 16, "Versione Full" & _ModST & _ModPL)
        ' The Enterprise codes reuse the Full edition tag and the "Versione Full" label, so they
        ' differ from the Full codes only by their module list.
        VersioneEnterpriseConVB_SV_PL = _F(generaCodiceLicenza(strcodA, _F(_VFull, 4, String.Empty), _F(_ModVB & _ModST & _ModPL, 4, String.Empty)), 16, "Versione Full" & _ModVB & _ModST & _ModPL)
        VersioneEnterpriseConVB_SV_PL_CA = _F(generaCodiceLicenza(strcodA, _F(_VFull, 4, String.Empty), _F(_ModVB & _ModST & _ModPL & _ModCA, 4, String.Empty)), 16, "Versione Full" & _ModVB & _ModST & _ModPL & _ModCA)
    End Sub



    'VERIFICA DELLA PRESENZA DEL FILE XML CON PARAMETRI VALORIZZATI
    Public Sub VerificaEsistenzaFileLicenza()
        ' When the file is missing, a message is shown and Application.Exit is called;
        ' Application.Exit only tells the message loops to end and returns, so the caller's next
        ' statement still runs.
        If File.Exists(LicenzaXmlFile) = False Then
            MessageBox.Show("File licenza non presente!" & vbNewLine & "Contattare l'assistenza", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            GC.Collect()
            GC.WaitForPendingFinalizers()
            Application.Exit()
        End If
    End Sub


    'SE IL FILE XML non ESISTE LO CREO E RICHIEDO L'ATTIVAZIONE
    Public Sub creaFileLicenzaXML()
        ' Given a path, XmlTextWriter creates the file or overwrites an existing one, so calling
        ' this after activation wipes any stored codes.
        Dim ScrittoreXML As New XmlTextWriter(Application.StartupPath & "\" & "RegLicenza.lic", System.Text.Encoding.UTF8)
        ScrittoreXML.WriteStartDocument(True)
        ScrittoreXML.Formatting = Formatting.Indented
        ScrittoreXML.Indentation = 2
        ScrittoreXML.WriteStartElement("Parametri")
        Dim strCodDemo As String = ""
        Dim strCodAtt As String = ""
        Dim strDataAtt As String = ""
        Dim strDataScadDemo As String = ""
        ' Both codes are written as empty strings; _InsCodAttivDemo and _AggiornaNodoCodiceSblocco
        ' fill them in later.
        creaNodoLicenza(strCodDemo, strCodAtt, strDataAtt, strDataScadDemo, ScrittoreXML)
        ' creaNodoLicenza leaves DatiAttivazione open, and this call closes it. WriteEndDocument
        ' then closes Parametri.
        ScrittoreXML.WriteEndElement()
        ScrittoreXML.WriteEndDocument()
        ScrittoreXML.Close()

    End Sub

    'CREAO IL NODO PER IL FILE XML PER MEMORIZZARE IL CODICE DI LICENZA
    Private Sub creaNodoLicenza(ByVal strCodAttivazione As String, ByVal strCodAttivazioneLicenza As String, ByVal strDataAttivazDemo As String, ByVal strDataScadDemo As String, ByVal writer As XmlTextWriter)
        '********CREAO IL NODO DEL FILE RegLicenza

        writer.WriteStartElement("DatiAttivazione")
        ' The update and read routines find these nodes by name only, so these element names must
        ' stay in step with the strings they compare against.
        writer.WriteStartElement("CodAttivazioneDemo")
        writer.WriteString(strCodAttivazione)
        writer.WriteEndElement()
        writer.WriteStartElement("CodSblocco")
        writer.WriteString(strCodAttivazioneLicenza)
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Returns the VolumeSerialNumber that WMI reports for the drive holding the executable. On any
    ''' failure it shows a warning and returns Nothing, and every code built from it then starts
    ''' from empty input.
    ''' </summary>
    Public Function _FVolumeHD() As String
        Try
            ' Application.StartupPath indica la Lettera dell'unità dove c'è l'applicazione
            'modificato nel 2014 per X64 che aveva problemi 
            'riferimento questo post
            'http://www.codeproject.com/Articles/112492/Quick-way-to-get-the-fingerprint-for-application-s
            Dim strUnit As String = ""
            Dim strUnit1 As String = ""
            strUnit = Application.StartupPath() & "\" & "GalsaNor"
            ' Only the first character of the path is used as the drive letter, so the text
            ' appended above has no effect. A UNC path would yield "\" and make the WMI lookup
            ' throw.
            strUnit1 = strUnit.Substring(0, 1)

            Dim disk As ManagementObject = New ManagementObject(String.Concat("Win32_LogicalDisk.DeviceID=""" & strUnit1 & ":" & """"))
            _FVolumeHD = disk.Properties("VolumeSerialNumber").Value.ToString()
        Catch ex As Exception
            MessageBox.Show("Impossibile avviare l'applicazione!" & vbNewLine & "Contattare il supporto tecnico", "Codice non valido", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End Try
    End Function


    ''' <summary>
    ''' Hashes strCod &amp; stringaAttivazione &amp; a fixed suffix into intL bytes and returns them
    ''' as grouped hex. Only lengths 4, 8 and 16 select a grouping; any other length, or an
    ''' exception, returns Nothing.
    ''' </summary>
    Public Function _F(ByVal strCod As String, ByVal intL As Integer, ByVal stringaAttivazione As String) As String
        Try
            Dim myGen As New CLGeneraCodL()
            myGen.CodeLength = intL
            'valore del salt da impostare
            myGen.SaltBytes = New Byte() {0, 0, 0, 0, 0, 0, 0, 0}
            ' In VB, concatenating Nothing behaves like an empty string, so passing Nothing or
            ' String.Empty as stringaAttivazione gives the same code.
            myGen.UserName = strCod & stringaAttivazione & "evralix"
            Dim Buffer As String
            If intL = 8 Then
                ' The integer 4 is converted to the string "4" for the Separator parameter, so
                ' groups are joined by the digit 4 rather than a dash.
                Buffer = myGen.GetFormattedCode(4, {4, 4, 4})
            ElseIf intL = 16 Then
                Buffer = myGen.GetFormattedCode(4, {4, 4, 4, 4, 4})
            ElseIf intL = 4 Then
                Buffer = myGen.GetFormattedCode(4, {4})
            End If
            Return Buffer
        Catch ex As Exception
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Hashes the concatenated volume, edition and module codes once more at length 8, giving a
    ''' 14-character intermediate code.
    ''' </summary>
    Public Function generaCodiceLicenza(ByVal strCod1 As String, ByVal strcodV As String, ByVal strcodM As String) As String
        generaCodiceLicenza = _F(strCod1 & strcodV & strcodM, 8, Nothing)
    End Function


    'CODICE PER TRASFORMARE I BYTE DATI IN SALT VALUE
    Public Class CLGeneraCodL
        Private _UserName As String
        ''' <summary>
        ''' Byte count requested from the deriver; the hex text is twice this long.
        ''' </summary>
        Private _CodeLength As Short = 16
        ''' <summary>
        ''' The setter keeps this at 2 or more; _F leaves it at 5.
        ''' </summary>
        Private _DerivingIterations As Short = 5
        Private _SaltBytes As Byte()
        Private _Code As String

        Public Property UserName() As String
            Get
                Return _UserName
            End Get
            Set(ByVal Value As String)
                _UserName = Value
                ' Each setter clears _Code so that the next read of Code derives it again with the
                ' new inputs.
                _Code = Nothing
            End Set
        End Property

        Public Property CodeLength() As Short
            Get
                Return _CodeLength
            End Get
            Set(ByVal Value As Short)
                ' Values below 8 are raised to 8, so a length-4 request from _F still derives 8
                ' bytes.
                If Value >= 8 Then
                    _CodeLength = Value
                Else
                    _CodeLength = 8
                End If

                _Code = Nothing
            End Set
        End Property

        Public Property SaltBytes() As Byte()
            Get
                Return _SaltBytes
            End Get
            Set(ByVal Value As Byte())
                _SaltBytes = Value
                '
                ' Reset current code
                _Code = Nothing
            End Set
        End Property

        Public Property DerivingIterations() As Short
            Get
                Return _DerivingIterations
            End Get
            Set(ByVal Value As Short)
                If Value >= 2 Then
                    _DerivingIterations = Value
                Else
                    _DerivingIterations = 2
                End If

                _Code = Nothing
            End Set
        End Property

        Public ReadOnly Property Code() As String
            Get
                ' The code is derived lazily and cached until one of the inputs changes.
                If _Code Is Nothing Then CalculateCode()
                Return _Code
            End Get
        End Property

        Private Sub CalculateCode()
            Try
                Dim CodeBytes As Byte()
                Dim CodeBuilder As New System.Text.StringBuilder
                ' Rfc2898DeriveBytes implements PBKDF2 (HMAC-SHA1 by default); the same UserName,
                ' salt and iteration count always give the same bytes.
                Dim FBD As New Rfc2898DeriveBytes(UserName, SaltBytes, DerivingIterations)

                CodeBytes = FBD.GetBytes(CodeLength)

                For I As Short = 0 To CodeLength - 1
                    ' "X2" writes each byte as two uppercase hex digits, so 8 bytes give 16
                    ' characters.
                    CodeBuilder.AppendFormat("{0:X2}", CodeBytes(I))
                Next

                _Code = CodeBuilder.ToString()
            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' Characters beyond the sum of ByteCounts are dropped. A count larger than the characters
        ''' left leaves the zero-filled tail of Buffer as Chr(0) characters.
        ''' </summary>
        Public Function GetFormattedCode(ByVal Separator As String, ByVal ParamArray ByteCounts As Short()) As String
            ' 
            ' Format the code inserting a separator between 
            ' the sections, partitioning code chars as specified
            Try
                Dim Buffer As Char()
                Dim Reader As New IO.StringReader(Code)
                Dim FCBuilder As New System.Text.StringBuilder()

                For I As Short = 0 To ByteCounts.Length - 1
                    ' The buffer is sized to the group length before each read, so every group
                    ' appends exactly that many characters.
                    ReDim Buffer(ByteCounts(I) - 1)
                    Reader.ReadBlock(Buffer, 0, ByteCounts(I))
                    FCBuilder.Append(Buffer)

                    ' The separator goes between groups only, never after the last one.
                    If I < ByteCounts.Length - 1 Then
                        FCBuilder.Append(Separator)
                    End If
                Next
                Return FCBuilder.ToString()
            Catch ex As Exception

            End Try

        End Function
    End Class


    'INSERISCO IL NUOVO CODICE DI SBLOCCO NEL FILE XML
    Public Sub _AggiornaNodoCodiceSblocco(ByVal strCodLic As String)
        ' Sets the text of every CodSblocco node found two levels below the root to the trimmed
        ' code, then saves the file.
        VerificaEsistenzaFileLicenza()
        Dim elemT As String = strCodLic
        myXmlLIcenza.Load(Application.StartupPath & "\" & "RegLicenza.lic")
        Dim root As XmlNode
        root = myXmlLIcenza.DocumentElement

        Dim nodo0 As XmlNode

        For Each nodo0 In root.ChildNodes

            Dim nodo1 As XmlNode
            For Each nodo1 In nodo0.ChildNodes


                If nodo1.Name = "CodSblocco" Then
                    'Modifica il testo del tag xml
                    nodo1.InnerText = Trim(elemT)
                End If

            Next

            ' The save sits inside the outer loop, so it runs once per child of Parametri, and not
            ' at all when the root has no children.
            myXmlLIcenza.Save(Application.StartupPath & "\" & "RegLicenza.lic")
        Next
    End Sub

    'modifico il valore del codice demo su XML
    Public Sub _InsCodAttivDemo(ByVal strCodAttivazione As String)
        ' Same walk as _AggiornaNodoCodiceSblocco, but it targets CodAttivazioneDemo.
        VerificaEsistenzaFileLicenza()
        myXmlLIcenza.Load(Application.StartupPath & "\" & "RegLicenza.lic")

        Dim root As XmlNode
        root = myXmlLIcenza.DocumentElement

        Dim nodo0 As XmlNode
        For Each nodo0 In root.ChildNodes
            Dim nodo1 As XmlNode
            For Each nodo1 In nodo0.ChildNodes

                If nodo1.Name = "CodAttivazioneDemo" Then
                    'Modifica il testo del tag xml
                    nodo1.InnerText = Trim(strCodAttivazione)
                End If

            Next
            myXmlLIcenza.Save(Application.StartupPath & "\" & "RegLicenza.lic")
        Next

    End Sub

    'Ricavo il codice di attivazione demo dal file XML
    Public Function _LeggiCodAttivazioneDemo() As String
        ' Returns the trimmed text of the last CodAttivazioneDemo node found, or Nothing when
        ' there is none.
        VerificaEsistenzaFileLicenza()
        Dim strFilelicenza As String
        myXmlLIcenza.Load(Application.StartupPath & "\" & "RegLicenza.lic")
        Dim root As XmlNode
        root = myXmlLIcenza.DocumentElement
        Dim nodo0 As XmlNode

        For Each nodo0 In root.ChildNodes
            Dim nodo1 As XmlNode

            For Each nodo1 In nodo0.ChildNodes
                If nodo1.Name = "CodAttivazioneDemo" Then
                    'Restituisce il testo del tag XML con codice attivaz
                    strFilelicenza = Trim(nodo1.InnerText)

                End If
            Next

        Next
        Return strFilelicenza
    End Function

    'RECUPERA CODICE DI ATTIVAZIONE VERA LICENZA
    Public Function _LeggiCodAttivazLicenza() As String
        ' Returns the trimmed text of the last CodSblocco node found, or Nothing when there is
        ' none; a freshly created file gives an empty string.
        VerificaEsistenzaFileLicenza()
        Dim strFilelicenza As String
        myXmlLIcenza.Load(Application.StartupPath & "\" & "RegLicenza.lic")
        Dim root As XmlNode
        root = myXmlLIcenza.DocumentElement
        Dim nodo0 As XmlNode
        For Each nodo0 In root.ChildNodes
            Dim nodo1 As XmlNode
            For Each nodo1 In nodo0.ChildNodes
                If nodo1.Name = "CodSblocco" Then
                    'Restituisce il testo del tag XML con codice attivaz
                    strFilelicenza = Trim(nodo1.InnerText)

                End If
            Next
        Next
        Return strFilelicenza
    End Function

    'VEDE SE ISCRITTO NEL FILE XML SE RegLicenza.lic
    Public Function _bitSoftwareAttivato() As Boolean
        ' Strings.Trim turns Nothing into an empty string, so strCod is never Nothing here.
        Dim strCod As String = Trim(_LeggiCodAttivazLicenza())

        ' Rebuilds all 25 codes on every call, each through several PBKDF2 derivations, because
        ' the module fields start out empty.
        _GenCod()

        ' Any Full, Enterprise or Smart code counts as activated; the Light codes are not listed,
        ' so they fall to Case Else and give False.
        Select Case strCod
            Case VersioneFullSenzaModuli, VersioneFullConModuloVB, VersioneFullConModuloSV, VersioneFullConModuloPL, VersioneFullConModuloVB_SV,
                 VersioneFullConModuloVB_PL, VersioneFullConModuloSV_PL,
                 VersioneEnterpriseConVB_SV_PL, VersioneEnterpriseConVB_SV_PL_CA
                Return True

            Case VersioneSmartSenzaModuli, VersioneSmartConModuloVB, VersioneSmartConModuloSV, VersioneSmartConModuloPL, VersioneSmartConModuloVB_SV,
                 VersioneSmartConModuloVB_PL, VersioneSmartConModuloSV_PL,
                 VersioneSmartConModuloVB_SV_PL
                Return True

            Case Else
                Return False

        End Select
    End Function


    ''' <summary>
    ''' Returns True for an activated Smart code without the PL module, or, when not activated, if
    ''' the demo was chosen at startup; otherwise it returns False.
    ''' </summary>
    Public Function DisabilitaPerSmart() As Boolean
        'prendo il codice di attivazione 
        'se massimo A2 disabilita funzioni
        If _bitSoftwareAttivato() = True Then

            Dim codattivazioneLicenza As String
            ' Reads the file again, even though _bitSoftwareAttivato has just read the same value.
            codattivazioneLicenza = Trim(_LeggiCodAttivazLicenza())

            ' If this length check gives 0, the If ends without a Return and the function yields
            ' False, the default Boolean value.
            If VerificaLunghezzaNulla.Len2(codattivazioneLicenza) <> 0 Then

                Select Case codattivazioneLicenza
                    ' Only these four Smart codes, the ones without the PL module, disable
                    ' functions; the other Smart codes and all Full codes return False.
                    Case VersioneSmartSenzaModuli, VersioneSmartConModuloVB, VersioneSmartConModuloSV, VersioneSmartConModuloVB_SV
                        Return True
                    Case Else
                        Return False

                End Select
            End If
        ElseIf PannelloPrincipale.VersioneDemoSceltaAvvio = "s" Then
            Return True
        Else
            Return False
        End If

    End Function

End Module
