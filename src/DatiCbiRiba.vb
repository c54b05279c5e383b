''' <summary>
''' Records of a CBI RiBa file (fixed-width, 120 characters each) that FrmEsportaRIBA writes: the
''' IB header, for each bill the group 14, 20, 30, 40, 50, 51, 70, and the EF trailer. The company
''' fields are set once; the debtor fields are set again before each group. Each Record14 opens a
''' new disposition: it advances the progressive number used by the group's records and the
''' receipt number (NumeroRicevuta, starting from the last one saved under RibaNumRicevuta) that
''' Record51 carries. RecordEF closes with the count of dispositions, their total and the count of
''' records written.
''' </summary>
Public Class DatiCbiRiba

    ' Dati azienda (creditore)
    Public Property AbiAzienda As String
    Public Property CabAzienda As String
    Public Property ContoAzienda As String
    Public Property CodiceSia As String
    Public Property CodificaFiscale As String
    Public Property DescrizioneAzienda As String
    Public Property RagioneSociale As String
    Public Property DataCreazione As Date
    Public Property NomeSupporto As String
    Public Property ProvinciaFinanza As String
    Public Property NumeroAutorizzazione As String
    Public Property DataAutorizzazione As Date

    ' Dati ricevuta (debitore)
    Public Property AbiCliente As String
    Public Property CabCliente As String
    Public Property SportelloDebitore As String
    Public Property TipoCodice As Integer
    Public Property CodiceDebitore As String
    Public Property DescrizioneDebitore As String
    Public Property CodiceFiscaleDebitore As String
    Public Property IndirizzoDebitore As String
    Public Property CapDebitore As String
    Public Property LocalitaDebitore As String
    Public Property ProvinciaDebitore As String
    Public Property DataScadenza As Date
    Public Property Importo As Decimal
    Public Property RiferimentoDebito As String
    Public Property NumeroRicevuta As Integer
    Public Property TipoDocDebitore As Integer
    Public Property RichiestaEsito As Integer
    Public Property StampaAvviso As Integer
    Public Property ChiaveControllo As String

    Private NumeroProgressivo As Integer
    Private NumeroRecord As Integer
    Private TotaleImporti As Long

    Public Sub New()
        NumeroRicevuta = _IndicePredefinito("RibaNumRicevuta")
    End Sub

    ' Alphanumeric field: left-aligned, blank-filled, cut to its width.
    Private Shared Function A(ByVal valore As String, ByVal lunghezza As Integer) As String
        Dim s As String = If(valore, "").Replace(vbCr, " ").Replace(vbLf, " ")
        If s.Length > lunghezza Then s = s.Substring(0, lunghezza)
        Return s.PadRight(lunghezza)
    End Function

    ' Numeric field: right-aligned, zero-filled.
    Private Shared Function N(ByVal valore As Object, ByVal lunghezza As Integer) As String
        Dim s As String = Trim(Convert.ToString(valore))
        If s = "" Then s = "0"
        If s.Length > lunghezza Then s = s.Substring(s.Length - lunghezza)
        Return s.PadLeft(lunghezza, "0"c)
    End Function

    Private Shared Function D(ByVal data As Date) As String
        Return data.ToString("ddMMyy")
    End Function

    Private Function Record(ByVal testo As String) As String
        NumeroRecord += 1
        Return testo
    End Function

    ' The file name of the support must be unique: when none is given, creation date and time
    ' and the SIA code make one.
    Private Function Supporto() As String
        If Trim(NomeSupporto) = "" Then NomeSupporto = DataCreazione.ToString("ddMMyy") & Now.ToString("HHmmss") & CodiceSia
        Return A(NomeSupporto, 20)
    End Function

    Public Function RecordIB() As String
        NumeroProgressivo = 0
        NumeroRecord = 0
        TotaleImporti = 0
        Return Record(" IB" & A(CodiceSia, 5) & N(AbiAzienda, 5) & D(DataCreazione) & Supporto() & A("", 6) &
                      A("", 59) & A("", 7) & A("", 2) & "E" & A("", 6))
    End Function

    Public Function Record14() As String
        NumeroProgressivo += 1
        NumeroRicevuta += 1
        Dim centesimi As Long = CLng(Math.Round(Importo * 100))
        TotaleImporti += centesimi
        Return Record(" 14" & N(NumeroProgressivo, 7) & A("", 12) & D(DataScadenza) & "30000" & N(centesimi, 13) & "-" &
                      N(AbiAzienda, 5) & N(CabAzienda, 5) & A(ContoAzienda, 12) & N(AbiCliente, 5) & N(CabCliente, 5) &
                      A("", 12) & A(CodiceSia, 5) & N(TipoCodice, 1) & A(CodiceDebitore, 16) & A("", 6) & "E")
    End Function

    Public Function Record20() As String
        Return Record(" 20" & N(NumeroProgressivo, 7) & A(RagioneSociale, 24) & A("", 24) & A("", 24) &
                      A(CodificaFiscale, 24) & A("", 14))
    End Function

    Public Function Record30() As String
        Return Record(" 30" & N(NumeroProgressivo, 7) & A(DescrizioneDebitore, 60) & A(CodiceFiscaleDebitore, 16) & A("", 34))
    End Function

    Public Function Record40() As String
        Return Record(" 40" & N(NumeroProgressivo, 7) & A(IndirizzoDebitore, 30) & N(CapDebitore, 5) &
                      A(Trim(LocalitaDebitore) & " " & Trim(ProvinciaDebitore), 25) & A(SportelloDebitore, 50))
    End Function

    Public Function Record50() As String
        Return Record(" 50" & N(NumeroProgressivo, 7) & A(RiferimentoDebito, 80) & A("", 10) & A(CodificaFiscale, 16) & A("", 4))
    End Function

    Public Function Record51() As String
        Dim dataAut As String = If(Trim(NumeroAutorizzazione) = "", A("", 6), D(DataAutorizzazione))
        Return Record(" 51" & N(NumeroProgressivo, 7) & N(NumeroRicevuta, 10) & A(DescrizioneAzienda, 20) & A(ProvinciaFinanza, 15) &
                      A(NumeroAutorizzazione, 10) & dataAut & A("", 49))
    End Function

    Public Function Record70() As String
        Return Record(" 70" & N(NumeroProgressivo, 7) & A("", 78) & A("", 12) & N(TipoDocDebitore, 1) & N(RichiestaEsito, 1) &
                      N(StampaAvviso, 1) & A(ChiaveControllo, 17))
    End Function

    Public Function RecordEF() As String
        ' The trailer counts itself among the records.
        NumeroRecord += 1
        Return " EF" & A(CodiceSia, 5) & N(AbiAzienda, 5) & D(DataCreazione) & Supporto() & A("", 6) & N(NumeroProgressivo, 7) &
               N(TotaleImporti, 15) & N(0, 15) & N(NumeroRecord, 7) & A("", 24) & "E" & A("", 6)
    End Function

End Class
