Imports System.Drawing.Imaging
Imports System.IO

Module ModuloLog
    Private myServiceWeb = GetServiceWeb()

    Public Sub LogErroreSincronizzazione(MessaggioErrore As String, DettaglioErrore As String)
        Try
            Dim segnalatoDa As String = ""
            Dim EmailContatto As String = ""
            Dim idCliente As Integer = _intIDClienteWS()
            segnalatoDa = cl.sqlScalar_str("SELECT TOP 1 Denominazione FROM AZIENDA")
            EmailContatto = cl.sqlScalar_str("SELECT TOP 1 Email FROM AZIENDA")
            InviaErroreAlServer(New ErroreLogModel With {
                .MessaggioErrore = MessaggioErrore,
                .DettagliErrore = DettaglioErrore,
                .Data = Now,
                .Versione = My.Application.Info.Version.ToString,
                .PcNome = System.Environment.MachineName,
                .Utente = System.Environment.UserName,
                .TipoSoftware = My.Application.Info.AssemblyName.ToString,
                .CodLicenza = Trim(_LeggiCodAttivazLicenza),
                .SegnalatoDa = segnalatoDa,
                .EmailContatto = EmailContatto,
                .IDCliente = idCliente
            })

        Catch
        End Try
    End Sub

    Public Sub LogErrore(ex As Exception)
        If ex Is Nothing Then Exit Sub

        ' Backup locale SEMPRE
        SalvaEccezioneEmergenzaLocale(ex)

        Try
            Dim segnalatoDa As String = ""
            Dim EmailContatto As String = ""
            Dim idCliente As Integer = _intIDClienteWS()
            segnalatoDa = cl.sqlScalar_str("SELECT TOP 1 Denominazione FROM AZIENDA")
            EmailContatto = cl.sqlScalar_str("SELECT TOP 1 Email FROM AZIENDA")
            InviaErroreAlServer(New ErroreLogModel With {
            .MessaggioErrore = ex.Message,
            .DettagliErrore = ex.ToString,
            .Data = Now,
            .Versione = My.Application.Info.Version.ToString,
            .PcNome = System.Environment.MachineName,
            .Utente = System.Environment.UserName,
            .TipoSoftware = My.Application.Info.AssemblyName.ToString,
            .CodLicenza = Trim(_LeggiCodAttivazLicenza),
            .SegnalatoDa = segnalatoDa,
            .EmailContatto = EmailContatto,
            .IDCliente = idCliente
        })

        Catch
        End Try
    End Sub

    Private Sub SalvaEccezioneEmergenzaLocale(ex As Exception)
        Try
            Dim cartella = IO.Path.Combine(My.Application.Info.DirectoryPath, "CartellaErrori")
            If Not IO.Directory.Exists(cartella) Then
                IO.Directory.CreateDirectory(cartella)
            End If

            Dim file = IO.Path.Combine(cartella, "ErroriEmergenza.log")

            Dim testo As String = "==================================================" & Environment.NewLine &
                              "Data: " & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & Environment.NewLine &
                              "Versione: " & My.Application.Info.Version.ToString & Environment.NewLine &
                              "PC: " & Environment.MachineName & Environment.NewLine &
                              "Utente: " & Environment.UserName & Environment.NewLine &
                              "Archivio config: " & strCartellaArchivio & Environment.NewLine &
                              ex.ToString & Environment.NewLine

            IO.File.AppendAllText(file, testo, System.Text.Encoding.UTF8)

        Catch
            ' Se fallisce anche questo, non facciamo nulla
        End Try
    End Sub

    Private Sub InviaErroreAlServer(model As ErroreLogModel)
        Try
            Dim cartella = IO.Path.Combine(My.Application.Info.DirectoryPath, "CartellaErrori")
            If Not IO.Directory.Exists(cartella) Then
                IO.Directory.CreateDirectory(cartella)
            End If

            Dim screenBounds As Rectangle = Screen.PrimaryScreen.Bounds
            Dim screenshot As New Bitmap(screenBounds.Width, screenBounds.Height)

            Using g As Graphics = Graphics.FromImage(screenshot)
                g.CopyFromScreen(screenBounds.Location, Point.Empty, screenBounds.Size)
            End Using

            Dim Screenshot_File_Name As String = IO.Path.Combine(cartella, "Err_" & Now.Ticks & ".jpg")
            screenshot.Save(Screenshot_File_Name, ImageFormat.Jpeg)

            Dim Screenshot_Img_Byte As Byte() = File.ReadAllBytes(Screenshot_File_Name)

            ' ----- QUERY INSERT -----
            Dim inserisciQuery As String
            inserisciQuery =
            "INSERT INTO `Sql000000_5`.`TabLogErrori` " &
            "(`IDCliente`, `SegnalatoDa`, `EmailContatto`, `CodLicenza`, `TipoSoftware`, `Versione`, `Data`, `PcNome`, `MessaggioErrore`, `DettagliErrore`,`TipologiaMessaggio`, `Screenshot`) VALUES (" &
            SqlInt(model.IDCliente) & ", " &
            SqlQuoteMySql(model.SegnalatoDa) & ", " &
            SqlQuoteMySql(model.EmailContatto) & ", " &
            SqlQuoteMySql(model.CodLicenza) & ", " &
            SqlQuoteMySql(model.TipoSoftware) & ", " &
            SqlQuoteMySql(model.Versione) & ", " &
            SqlDate(model.Data) & ", " &
            SqlQuoteMySql(model.PcNome) & ", " &
            SqlQuoteMySql(model.MessaggioErrore) & ", " &
            SqlQuoteMySql(model.DettagliErrore) & ", " &
            SqlQuote("Segnalazione Errore") & ", " &
            "X'" & BitConverter.ToString(Screenshot_Img_Byte).Replace("-", "") & "'" &
            ");"

            ' Invio al server
            myServiceWeb.SoftwareAttivato_ComandoSQL(
                inserisciQuery
                )

            SalvaErroreInLocale(model)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Salva l'errore in formato leggibile per il backup locale.
    ''' </summary>
    Private Sub SalvaErroreInLocale(model As ErroreLogModel)
        Try
            If Not IO.Directory.Exists(My.Application.Info.DirectoryPath & "\CartellaErrori") Then
                IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\CartellaErrori")
            End If

            Dim percorso = IO.Path.Combine(My.Application.Info.DirectoryPath, "CartellaErrori", "LogErrori_Locali.txt")

            Dim testo As String = String.Format(
                "[{0}] {1}{2}{3}{4}-----{5}",
                model.Data, model.MessaggioErrore, Environment.NewLine,
                model.DettagliErrore, Environment.NewLine, Environment.NewLine
            )

            IO.File.AppendAllText(percorso, testo)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Applica il "quote" SQL a una stringa, gestendo caratteri speciali e valori NULL.
    ''' </summary>
    Public Function SqlQuote(value As String) As String
        If String.IsNullOrEmpty(value) Then
            Return "NULL"
        Else
            Dim v = value.Replace("'", "''")
            Return "'" & v & "'"
        End If
    End Function
    ''' <summary>
    ''' Come SqlQuote, ma raddoppia anche le barre rovesciate per MySQL.
    ''' </summary>
    Private Function SqlQuoteMySql(value As String) As String
        If String.IsNullOrEmpty(value) Then Return "NULL"
        Return SqlQuote(value.Replace("\", "\\"))
    End Function
    ''' <summary>
    ''' Converte un valore Integer in formato SQL gestendo eventuali 0 o negativi come NULL.
    ''' </summary>
    Public Function SqlInt(value As Integer) As String
        If value <= 0 Then
            Return "NULL"
        Else
            Return value.ToString()
        End If
    End Function
    ''' <summary>
    ''' Converte una data nel formato ''yyyy-MM-dd HH:mm:ss'' per l'inserimento in SQL.
    ''' </summary>
    Public Function SqlDate(dt As DateTime) As String
        Return "'" & dt.ToString("yyyy-MM-dd HH:mm:ss") & "'"
    End Function

End Module
