Imports System
Imports System.Globalization
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Class name aside, every check here works from the signed key, and the plain fields in the stored
''' file are only compared against it.
''' </summary>
Public Class DemoLicenseManager

    ''' <summary>
    ''' Public key as a CNG ECC public blob, imported again on every verification; only payloads
    ''' signed with the matching private key pass VerifySignature.
    ''' </summary>
    Private Const PublicKeyDemoV2Base64 As String = "RUNTMSAAAAAsB5hz/N4Utr85syqol9IiCIaprBGHJkxwRNAj492QF4Ro3/HSSsfc4oruHbSNI3ON8NYoTGkmc3Ikih8ZYlVA"
    Private Const DemoKeyPrefix As String = "D2"
    Private Const PayloadVersion As Byte = 2
    ''' <summary>
    ''' Payload layout read by ReadPayload: byte 0 is the version, bytes 1-2 and 3-4 are big-endian
    ''' day offsets, and bytes 5-36 are the machine ID, so 1+2+2+32 = 37.
    ''' </summary>
    Private Const PayloadLength As Integer = 37
    ''' <summary>
    ''' Decoded signatures of any other length are rejected before ECDSA verification is attempted.
    ''' </summary>
    Private Const SignatureLength As Integer = 64
    ''' <summary>
    ''' Each of the 32 machine ID bytes becomes two hex characters, so 32 bytes give 64 characters.
    ''' </summary>
    Private Const MachineIdHexLength As Integer = 64
    Private Const MachineIdByteLength As Integer = 32
    ''' <summary>
    ''' Upper bound for the span between activation and expiry that ReadPayload accepts.
    ''' </summary>
    Private Const MaxDemoDays As Integer = 365

    ''' <summary>
    ''' Both payload dates count days from this epoch, and a 16-bit offset reaches at most 65535
    ''' days after it.
    ''' </summary>
    Private Shared ReadOnly DemoDateEpoch As New DateTime(2000, 1, 1)

    ''' <summary>
    ''' Immutable result of ReadPayload, holding only values that came from verified bytes, with
    ''' dates cut to midnight.
    ''' </summary>
    Private NotInheritable Class DemoLicensePayloadData
        Public Sub New(machineId As String, activationDate As DateTime, expireDate As DateTime, trialDays As Integer)
            Me.MachineId = machineId
            Me.ActivationDate = activationDate.Date
            Me.ExpireDate = expireDate.Date
            Me.TrialDays = trialDays
        End Sub

        Public ReadOnly Property MachineId As String
        Public ReadOnly Property ActivationDate As DateTime
        Public ReadOnly Property ExpireDate As DateTime
        Public ReadOnly Property TrialDays As Integer
    End Class

    ''' <summary>
    ''' Produces the same 64-character uppercase hex form that signed keys carry, so a key issued
    ''' for this code matches the comparison in ActivateDemoLicense; any failure is raised as
    ''' InvalidOperationException.
    ''' </summary>
    Public Function GetRequestCode() As String
        Try
            Return NormalizeMachineId(MachineInfo.GetMachineId())
        Catch ex As Exception
            Throw New InvalidOperationException("Impossibile generare il codice identificativo del computer.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Expects "D2.&lt;payload&gt;.&lt;signature&gt;" in Base64URL, runs format, signature, machine
    ''' and date checks in that order, and saves only when all pass; every failure, including save
    ''' errors, returns False with errorMessage set instead of throwing.
    ''' </summary>
    Public Function ActivateDemoLicense(demoKey As String, ByRef errorMessage As String) As Boolean
        errorMessage = String.Empty

        Try
            ' Whitespace is removed anywhere in the key, so a key pasted with line breaks or
            ' spaces still splits into its three parts.
            Dim parts() As String = NormalizeDemoKey(demoKey).Split("."c)

            If parts.Length <> 3 Then
                errorMessage = "Formato della chiave demo non valido. La chiave D2 deve contenere tre parti."
                Return False
            End If

            If Not String.Equals(parts(0), DemoKeyPrefix, StringComparison.Ordinal) Then
                errorMessage = "Versione della chiave demo non riconosciuta."
                Return False
            End If

            Dim payload() As Byte = Base64UrlDecode(parts(1))
            Dim signature() As Byte = Base64UrlDecode(parts(2))

            If payload.Length <> PayloadLength Then
                errorMessage = "Lunghezza del payload della chiave demo non valida."
                Return False
            End If

            If signature.Length <> SignatureLength Then
                errorMessage = "Lunghezza della firma della chiave demo non valida."
                Return False
            End If

            ' The signature is checked before ReadPayload, so dates and machine ID are never taken
            ' from unsigned bytes.
            If Not VerifySignature(payload, signature) Then
                errorMessage = "Firma della chiave demo non valida."
                Return False
            End If

            Dim payloadData As DemoLicensePayloadData = ReadPayload(payload)
            ' The ID is recomputed from hardware on every call rather than taken from the key or
            ' the file.
            Dim currentMachineId As String = NormalizeMachineId(MachineInfo.GetMachineId())

            If Not String.Equals(payloadData.MachineId, currentMachineId, StringComparison.OrdinalIgnoreCase) Then
                errorMessage = "La chiave demo non appartiene a questo PC."
                Return False
            End If

            ' An activation date later than today means the system clock is behind the date the
            ' key was issued for.
            If Date.Today < payloadData.ActivationDate.Date Then
                errorMessage = "La chiave demo non è ancora valida. Verificare la data di sistema."
                Return False
            End If

            ' The comparison is strict, so a key is still accepted on its expiry day itself.
            If Date.Today > payloadData.ExpireDate.Date Then
                errorMessage = "La chiave demo è già scaduta."
                Return False
            End If

            ' LastRunDate starts at today and becomes the baseline for the clock rollback checks
            ' in IsDemoValid.
            Dim info As New DemoLicenseInfo With {
                .MachineId = payloadData.MachineId,
                .ActivationDate = payloadData.ActivationDate,
                .ExpireDate = payloadData.ExpireDate,
                .LastRunDate = Date.Today,
                .TrialDays = payloadData.TrialDays,
                .OriginalPayload = parts(1),
                .Signature = parts(2)
            }

            ' Overwrites any licence file already present with the new key's data.
            SaveLicense(info)
            Return True

        Catch ex As FormatException
            errorMessage = "Chiave demo non valida: " & ex.Message
            Return False
        Catch ex As CryptographicException
            errorMessage = "Errore crittografico durante l'attivazione della demo: " & ex.Message
            Return False
        Catch ex As Exception
            errorMessage = "Errore durante l'attivazione della demo: " & ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Re-validates the saved licence on each start; the order matters because LastRunDate is
    ''' advanced and saved only after the signature, machine, consistency, rollback and expiry
    ''' checks all pass.
    ''' </summary>
    Public Function IsDemoValid(ByRef remainingDays As Integer,
                                ByRef errorMessage As String) As Boolean
        remainingDays = 0
        errorMessage = String.Empty

        Try
            ' A missing file is reported separately from a file that exists but cannot be read.
            If Not File.Exists(ModuloAttivaLicenza.LicenzaDemoFile) Then
                errorMessage = "Demo non attivata."
                Return False
            End If

            ' LoadLicense returns Nothing only for too few lines or an unparsable trial-days
            ' field; decryption or date errors arrive as InvalidDataException and end in the
            ' general catch below.
            Dim info As DemoLicenseInfo = LoadLicense()

            If info Is Nothing Then
                errorMessage = "Licenza demo non leggibile."
                Return False
            End If

            Dim payload() As Byte = Base64UrlDecode(info.OriginalPayload)
            Dim signature() As Byte = Base64UrlDecode(info.Signature)

            If payload.Length <> PayloadLength OrElse signature.Length <> SignatureLength Then
                errorMessage = "Licenza demo alterata o in formato non valido."
                Return False
            End If

            ' Verifica firma
            If Not VerifySignature(payload, signature) Then
                errorMessage = "Licenza demo alterata: firma non valida."
                Return False
            End If

            ' Estrai dati firmati
            Dim signedData As DemoLicensePayloadData = ReadPayload(payload)

            ' Controlla Machine ID
            Dim currentMachineId As String = NormalizeMachineId(MachineInfo.GetMachineId())
            If Not String.Equals(signedData.MachineId, currentMachineId, StringComparison.OrdinalIgnoreCase) Then
                errorMessage = "La licenza demo non appartiene a questo PC."
                Return False
            End If

            ' Edits to the plain fields in the file are caught here, since the signed values are
            ' the ones used for every later decision.
            If Not LicenseInfoMatchesSignedPayload(info, signedData) Then
                errorMessage = "Il contenuto della licenza demo non corrisponde ai dati firmati."
                Return False
            End If

            ' Controllo anti-retrodatazione
            If info.LastRunDate.Date < signedData.ActivationDate.Date Then
                errorMessage = "Data dell'ultimo avvio non valida."
                Return False
            End If

            If Date.Today < signedData.ActivationDate.Date Then
                errorMessage = "Data di sistema precedente all'attivazione della demo. Ripristinare la data corretta."
                Return False
            End If

            ' Each successful run stores today, so moving the clock back fails here: last run on
            ' 10 March and today 5 March is rejected.
            If Date.Today < info.LastRunDate.Date Then
                errorMessage = "Data di sistema alterata. Ripristinare la data corretta."
                Return False
            End If

            ' Controllo scadenza
            If Date.Today > signedData.ExpireDate.Date Then
                remainingDays = 0
                errorMessage = "Periodo demo scaduto."
                Return False
            End If

            ' Example: expiry 20 March and today 15 March give 5; on the expiry day the result is
            ' 0 yet the demo is still valid.
            remainingDays = CInt((signedData.ExpireDate.Date - Date.Today).TotalDays)

            ' The signed values overwrite the file's plain fields so the rewritten file always
            ' matches the payload.
            info.MachineId = signedData.MachineId
            info.ActivationDate = signedData.ActivationDate
            info.ExpireDate = signedData.ExpireDate
            info.TrialDays = signedData.TrialDays
            info.LastRunDate = Date.Today
            SaveLicense(info)

            Return True

        Catch ex As FormatException
            errorMessage = "Licenza demo non valida: " & ex.Message
            Return False

        Catch ex As CryptographicException
            errorMessage = "Errore crittografico nel controllo della licenza demo: " & ex.Message
            Return False

        Catch ex As Exception
            errorMessage = "Errore controllo licenza demo: " & ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes seven LF-separated lines in the fixed order that LoadLicense reads by index, encrypts
    ''' them with DemoLicenseCrypto.ProtectText, and raises any failure as IOException.
    ''' </summary>
    Private Sub SaveLicense(info As DemoLicenseInfo)
        If info Is Nothing Then
            Throw New ArgumentNullException(NameOf(info))
        End If

        Try
            ' Dates use yyyyMMdd with the invariant culture so LoadLicense parses them the same
            ' way whatever the system locale.
            Dim content As String =
                info.MachineId & vbLf &
                info.ActivationDate.ToString("yyyyMMdd", CultureInfo.InvariantCulture) & vbLf &
                info.ExpireDate.ToString("yyyyMMdd", CultureInfo.InvariantCulture) & vbLf &
                info.LastRunDate.ToString("yyyyMMdd", CultureInfo.InvariantCulture) & vbLf &
                info.TrialDays.ToString(CultureInfo.InvariantCulture) & vbLf &
                info.OriginalPayload & vbLf &
                info.Signature

            Dim encrypted() As Byte = DemoLicenseCrypto.ProtectText(content)
            File.WriteAllBytes(ModuloAttivaLicenza.LicenzaDemoFile, encrypted)
        Catch ex As Exception
            Throw New IOException("Impossibile salvare il file della licenza demo.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses SaveLicense: decrypts, splits on LF and parses each line by position; returns
    ''' Nothing for a short file or bad trial days, and raises other errors as InvalidDataException.
    ''' </summary>
    Private Function LoadLicense() As DemoLicenseInfo
        Try
            Dim encrypted() As Byte = File.ReadAllBytes(ModuloAttivaLicenza.LicenzaDemoFile)
            Dim content As String = DemoLicenseCrypto.UnprotectText(encrypted)
            ' StringSplitOptions.None keeps empty lines so the positions stay aligned; lines after
            ' the seventh are ignored.
            Dim lines() As String = content.Split(New String() {vbLf}, StringSplitOptions.None)

            If lines.Length < 7 Then
                Return Nothing
            End If

            Dim trialDays As Integer
            If Not Integer.TryParse(lines(4).Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, trialDays) Then
                Return Nothing
            End If

            Return New DemoLicenseInfo With {
                .MachineId = lines(0).Trim(),
                .ActivationDate = DateTime.ParseExact(lines(1).Trim(), "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None),
                .ExpireDate = DateTime.ParseExact(lines(2).Trim(), "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None),
                .LastRunDate = DateTime.ParseExact(lines(3).Trim(), "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None),
                .TrialDays = trialDays,
                .OriginalPayload = lines(5).Trim(),
                .Signature = lines(6).Trim()
           }

        Catch ex As Exception
            Throw New InvalidDataException("Il file demo.lic non può essere letto o decifrato.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Empty inputs throw ArgumentException, key import or verification errors are raised again as
    ''' CryptographicException, and a signature that simply does not match returns False.
    ''' </summary>
    Private Function VerifySignature(payload() As Byte, signature() As Byte) As Boolean
        If payload Is Nothing OrElse payload.Length = 0 Then
            Throw New ArgumentException("Payload demo assente.", NameOf(payload))
        End If

        If signature Is Nothing OrElse signature.Length = 0 Then
            Throw New ArgumentException("Firma demo assente.", NameOf(signature))
        End If

        Try
            Using publicKey As CngKey = CngKey.Import(Convert.FromBase64String(PublicKeyDemoV2Base64), CngKeyBlobFormat.EccPublicBlob)
                Using ecdsa As New ECDsaCng(publicKey)
                    ' The signer must have hashed the payload with SHA-256 too, or valid keys fail
                    ' verification.
                    ecdsa.HashAlgorithm = CngAlgorithm.Sha256
                    Return ecdsa.VerifyData(payload, signature)
                End Using
            End Using
        Catch ex As CryptographicException
            Throw New CryptographicException("Impossibile verificare la firma ECDSA della licenza demo.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Decodes the fixed layout after checking length and version, and rejects a date span that is
    ''' empty, reversed or longer than MaxDemoDays.
    ''' </summary>
    Private Function ReadPayload(payload() As Byte) As DemoLicensePayloadData
        If payload Is Nothing Then
            Throw New ArgumentNullException(NameOf(payload))
        End If

        If payload.Length <> PayloadLength Then
            Throw New FormatException("Lunghezza del payload D2 non valida.")
        End If

        If payload(0) <> PayloadVersion Then
            Throw New FormatException("Versione del payload D2 non riconosciuta.")
        End If

        ' Big-endian 16-bit values: bytes 0x01 and 0x00 give 256 days after the epoch.
        Dim activationOffset As Integer = (CInt(payload(1)) << 8) Or CInt(payload(2))
        Dim expireOffset As Integer = (CInt(payload(3)) << 8) Or CInt(payload(4))

        Dim activationDate As Date = DemoDateEpoch.AddDays(activationOffset).Date
        Dim expireDate As Date = DemoDateEpoch.AddDays(expireOffset).Date

        ' Rejects an expiry on or before activation, so at least one day is always granted.
        If expireDate <= activationDate Then
            Throw New FormatException("Intervallo temporale della licenza demo non valido.")
        End If

        ' Example: offsets 100 and 130 give 30 trial days; the file's TrialDays is compared
        ' against this derived value.
        Dim trialDays As Integer = CInt((expireDate - activationDate).TotalDays)
        If trialDays < 1 OrElse trialDays > MaxDemoDays Then
            Throw New FormatException("Durata della licenza demo non valida.")
        End If

        Dim machineIdBytes(MachineIdByteLength - 1) As Byte
        ' Copies bytes 5 to 36, the last 32 bytes of the payload.
        Buffer.BlockCopy(payload, 5, machineIdBytes, 0, MachineIdByteLength)

        ' BytesToHex yields uppercase hex, the same form NormalizeMachineId returns, so the
        ' ordinal comparisons match.
        Return New DemoLicensePayloadData(BytesToHex(machineIdBytes), activationDate, expireDate, trialDays)
    End Function

    ''' <summary>
    ''' Compares only the plain fields; LastRunDate, payload and signature are not part of this
    ''' check.
    ''' </summary>
    Private Function LicenseInfoMatchesSignedPayload(info As DemoLicenseInfo, signedData As DemoLicensePayloadData) As Boolean
        If info Is Nothing OrElse signedData Is Nothing Then
            Return False
        End If

        Dim normalizedMachineId As String

        Try
            ' A malformed stored ID turns into a False result instead of an exception.
            normalizedMachineId = NormalizeMachineId(info.MachineId)
        Catch
            Return False
        End Try

        Return String.Equals(normalizedMachineId, signedData.MachineId, StringComparison.OrdinalIgnoreCase) AndAlso
               info.ActivationDate.Date = signedData.ActivationDate.Date AndAlso
               info.ExpireDate.Date = signedData.ExpireDate.Date AndAlso
               info.TrialDays = signedData.TrialDays
    End Function

    ''' <summary>
    ''' Blank or null input throws FormatException, which ActivateDemoLicense turns into an error
    ''' message.
    ''' </summary>
    Private Function NormalizeDemoKey(demoKey As String) As String
        If String.IsNullOrWhiteSpace(demoKey) Then
            Throw New FormatException("Chiave demo non inserita.")
        End If

        Dim sb As New StringBuilder(demoKey.Length)
        Dim trimmedKey As String = demoKey.Trim()
        For Each ch As Char In trimmedKey
            If Not Char.IsWhiteSpace(ch) Then
                sb.Append(ch)
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Removes spaces, CR, LF, tabs and hyphens and uppercases, so "ab-cd…" and "ABCD…" give the
    ''' same ID; the result must be exactly 64 hex characters.
    ''' </summary>
    Private Function NormalizeMachineId(machineId As String) As String
        If String.IsNullOrWhiteSpace(machineId) Then
            Throw New FormatException("Machine ID non disponibile.")
        End If

        Dim normalized As String = machineId.Trim().Replace(" ", String.Empty).Replace(vbCr, String.Empty).Replace(vbLf, String.Empty).Replace(vbTab, String.Empty).Replace("-", String.Empty).ToUpperInvariant()

        ' The length is checked first, so hex validation only runs on a string that already has 64
        ' characters.
        If normalized.Length <> MachineIdHexLength Then
            Throw New FormatException("La Machine ID deve contenere esattamente 64 caratteri esadecimali.")
        End If

        For Each ch As Char In normalized
            If Not IsHexCharacter(ch) Then
                Throw New FormatException("La Machine ID contiene caratteri non validi.")
            End If
        Next

        Return normalized
    End Function

    Private Function IsHexCharacter(value As Char) As Boolean
        ' Only uppercase letters pass, which holds because NormalizeMachineId uppercases before
        ' calling this.
        Return (value >= "0"c AndAlso value <= "9"c) OrElse (value >= "A"c AndAlso value <= "F"c)
    End Function

    ''' <summary>
    ''' Maps the URL alphabet back to standard Base64 and adds the missing padding; any decoding
    ''' failure is raised as FormatException.
    ''' </summary>
    Private Function Base64UrlDecode(value As String) As Byte()
        If String.IsNullOrWhiteSpace(value) Then
            Throw New FormatException("Segmento Base64URL vuoto.")
        End If

        Try
            Dim normalized As String = value.Trim().Replace("-"c, "+"c).Replace("_"c, "/"c)
            ' Example: 37 bytes encode to 50 characters, and 50 mod 4 = 2, so "==" is appended; a
            ' remainder of 1 can never come from valid Base64 and is rejected.
            Select Case normalized.Length Mod 4
                Case 2
                    normalized &= "=="
                Case 3
                    normalized &= "="
                Case 0
                Case Else
                    Throw New FormatException("Lunghezza Base64URL non valida.")
            End Select

            Return Convert.FromBase64String(normalized)
        Catch ex As FormatException
            Throw New FormatException("Contenuto Base64URL non valido.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Two uppercase hex digits per byte with no separator, so 32 bytes give 64 characters.
    ''' </summary>
    Private Function BytesToHex(data() As Byte) As String
        If data Is Nothing Then
            Throw New ArgumentNullException(NameOf(data))
        End If

        Dim builder As New StringBuilder(data.Length * 2)
        For Each b As Byte In data
            builder.Append(b.ToString("X2", CultureInfo.InvariantCulture))
        Next

        Return builder.ToString()
    End Function

End Class
