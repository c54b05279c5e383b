Imports System.Globalization
Imports System.IO
Imports System.Text

''' <summary>
''' Header record (type 01) of the supplier file; ToLine lays its fields out at fixed widths, giving
''' 128 characters when each value fits its field.
''' </summary>
Public Class ZenvobexRecordTestata
    Public Property Progressivo As String
    Public Property NumeroFattura As String
    Public Property DataFattura As Date
    Public Property NumeroBolla As String
    Public Property DataBolla As Date?
    Public Property DataPrezzo As Date
    Public Property CodiceFornitore As String
    Public Property CodiceCliente As String
    Public Property RagioneSocialeCliente As String
    Public Property IndirizzoCliente As String

    Public Function ToLine() As String
        Dim sb As New StringBuilder()

        ' Fields are placed by position only, so the order of these appends is the file layout;
        ' PadLeft and PadRight only pad, so a longer value is written whole and pushes later
        ' fields right.
        sb.Append("01")
        ' The invoice number fills two zero-padded fields, e.g. "123" gives "00123" then
        ' "0000123".
        sb.Append(NumeroFattura.PadLeft(5, "0"c))
        sb.Append(NumeroFattura.PadLeft(7, "0"c))
        sb.Append(DataFattura.ToString("yyMMdd"))
        sb.Append(NumeroBolla.PadLeft(7, "0"c))
        ' A missing delivery-note date is written as six zeros; dates use a two-digit year, then
        ' month, then day.
        sb.Append(If(DataBolla Is Nothing, "000000", DataBolla.Value.ToString("yyMMdd")))
        sb.Append(DataPrezzo.ToString("yyMMdd"))
        sb.Append("  ") ' filler
        sb.Append(CodiceFornitore.PadLeft(6, "0"c))
        sb.Append(CodiceCliente.PadRight(15))
        ' Padding then cutting makes exactly 30 characters and truncates longer names; a null
        ' value throws here.
        sb.Append(RagioneSocialeCliente.PadRight(30).Substring(0, 30))
        sb.Append(IndirizzoCliente.PadRight(30).Substring(0, 30))

        sb.Append("".PadRight(6)) ' filler 6 spazi

        Return sb.ToString()
    End Function
End Class

''' <summary>
''' Detail record (type 02), one per kept invoice row; ToLine also gives 128 characters when each
''' value fits.
''' </summary>
Public Class ZenvobexRecordDettaglio
    Public Property Progressivo As Integer
    Public Property CodiceArticoloFornitore As String
    Public Property DescrizioneArticolo As String
    Public Property UnitaMisura As String
    Public Property Quantita As Decimal
    Public Property PrezzoUnitarioNetto As Decimal
    Public Property PrezzoTotaleNetto As Decimal
    Public Property PezziPerCollo As Integer
    Public Property TipoIva As String
    Public Property AliquotaIva As Decimal
    Public Property TipoMovimento As String
    Public Property TipoCessione As String
    Public Property TipoValuta As String = "E"

    Public Function ToLine() As String
        Dim sb As New StringBuilder()

        sb.Append("02")
        sb.Append(Progressivo.ToString("00000"))
        sb.Append(CodiceArticoloFornitore.PadRight(15))
        sb.Append(DescrizioneArticolo.PadRight(30).Substring(0, 30)) 'ampiezza max 30
        sb.Append(UnitaMisura.PadRight(2))
        ' Amounts carry two implied decimals: the value times 100 is written without a decimal
        ' point, e.g. quantity 12.5 becomes 1250 and then "0001250"; any further fraction is
        ' rounded off. A negative value (a discount or return row) keeps the field's width, its
        ' minus sign in the first position, e.g. -12.5 gives "-001250".
        sb.Append((Quantita * 100).ToString("0000000;-000000"))
        sb.Append((PrezzoUnitarioNetto * 100).ToString("000000000;-00000000"))
        sb.Append((PrezzoTotaleNetto * 100).ToString("0000000000;-000000000"))
        sb.Append(PezziPerCollo.ToString("0000"))
        ' TipoIva, TipoMovimento, TipoCessione and TipoValuta are appended as given, so each must
        ' be exactly one character to keep the widths.
        sb.Append(TipoIva)
        ' CInt rounds the rate to a whole number, e.g. 22.00 becomes "22".
        sb.Append(CInt(AliquotaIva).ToString("00"))
        sb.Append(TipoMovimento)
        sb.Append(TipoCessione)
        sb.Append(TipoValuta)
        sb.Append("".PadRight(38))

        Return sb.ToString()
    End Function
End Class

''' <summary>
''' Genera reads the invoice, builds one header through CreaTestata and the rows through
''' CreaDettagli, then writes them; each step and failure is logged to LogPath before the error is
''' rethrown.
''' </summary>
Public Class ZenvobexGalririaGenerator

    Sub New(logPath As String)
        Me.LogPath = logPath
    End Sub

    Public Property LogPath As String

    ''' <summary>
    ''' Logging errors are swallowed so that a missing or locked log file never stops the
    ''' conversion.
    ''' </summary>
    Private Sub Log(msg As String)
        Try
            File.AppendAllLines(LogPath, {$"{Now:yyyy-MM-dd HH:mm:ss} - {msg}"})
        Catch
        End Try
    End Sub

    Public Sub Genera(xmlPath As String, outputPath As String, codiceFornitore As String, codiceCliente As String)
        Log("Inizio generazione ZENVOBEX")

        If Not File.Exists(xmlPath) Then
            Log("ERRORE: file XML non trovato.")
            Throw New FileNotFoundException("File XML non trovato.")
        End If

        Dim doc As XDocument

        Try
            doc = XDocument.Load(xmlPath)
        Catch ex As Exception
            Log("ERRORE: impossibile leggere XML: " & ex.Message)
            Throw
        End Try

        ' ns is the root's default namespace; when the root declares none, ns plus a name is just
        ' the bare name.
        Dim ns As XNamespace = doc.Root.GetDefaultNamespace()

        Dim header = doc.Root.Element(ns + "FatturaElettronicaHeader")
        Dim body = doc.Root.Element(ns + "FatturaElettronicaBody")

        ' Fallback for header or body elements that are unqualified although the root declares a
        ' default namespace.
        If header Is Nothing Then header = doc.Root.Element("FatturaElettronicaHeader")
        If body Is Nothing Then body = doc.Root.Element("FatturaElettronicaBody")

        If header Is Nothing OrElse body Is Nothing Then
            Log("ERRORE: XML non contiene Header o Body.")
            Throw New ApplicationException("XML FatturaPA non valido.")
        End If

        ' From here on ns follows the body, so an unqualified body is read with unqualified names.
        ns = body.Name.Namespace

        ' Only the first FatturaElettronicaBody is converted; a missing DatiGenerali or
        ' DatiGeneraliDocumento ends in a NullReferenceException.
        Dim datiGen = body.Element(ns + "DatiGenerali")
        Dim datiDoc = datiGen.Element(ns + "DatiGeneraliDocumento")

        Dim testata = CreaTestata(doc, ns, datiDoc, datiGen, codiceFornitore, codiceCliente)
        Dim dettagli = CreaDettagli(body, ns)

        ' CreaDettagli drops rows with blank or zero quantity, so an invoice that has rows can
        ' still end up empty here.
        If dettagli.Count = 0 Then
            Log("ERRORE: nessuna riga di dettaglio trovata.")
            Throw New ApplicationException("Nessuna riga di dettaglio trovata.")
        End If

        ' AppendLine ends every record, the last one included, with Environment.NewLine.
        Dim sb As New StringBuilder()
        sb.AppendLine(testata.ToLine())

        For Each d In dettagli
            sb.AppendLine(d.ToLine())
        Next

        Try
            ' WriteAllText replaces any existing file, and Encoding.UTF8 writes a byte order mark
            ' before the first record.
            File.WriteAllText(outputPath, sb.ToString(), Encoding.UTF8)
            Log("File generato correttamente: " & outputPath)
        Catch ex As Exception
            Log("ERRORE scrittura file: " & ex.Message)
            Throw
        End Try
    End Sub

    Private Function CreaTestata(
        doc As XDocument,
        ns As XNamespace,
        datiDoc As XElement,
        datiGen As XElement,
        codiceFornitore As String,
        codiceCliente As String
    ) As ZenvobexRecordTestata

        ' DateTime.Parse uses the current culture; a missing Data element passes Nothing and
        ' throws.
        Dim numeroFattura As String = datiDoc.Element(ns + "Numero")?.Value
        Dim dataFattura = DateTime.Parse(datiDoc.Element(ns + "Data")?.Value)

        Dim numeroDDT As String = ""
        Dim dataDDT As DateTime? = Nothing

        ' Only the first DatiDDT block is read; without one the delivery-note number stays empty
        ' and the date stays Nothing, which ToLine writes as zeros.
        Dim ddt = datiGen.Element(ns + "DatiDDT")
        If ddt IsNot Nothing Then
            numeroDDT = ddt.Element(ns + "NumeroDDT")?.Value
            Dim dataStr = ddt.Element(ns + "DataDDT")?.Value
            If Not String.IsNullOrWhiteSpace(dataStr) Then dataDDT = DateTime.Parse(dataStr)
        End If

        ' The customer is looked up again from the root with ns, the body's namespace, so the
        ' header is found only when it shares that namespace.
        Dim cessionario = doc.Root.Element(ns + "FatturaElettronicaHeader") _
                              .Element(ns + "CessionarioCommittente")

        ' Denominazione is read first; a customer given by name and surname uses Nome and Cognome.
        Dim anagrafica = cessionario.Element(ns + "DatiAnagrafici") _
                                    .Element(ns + "Anagrafica")
        Dim ragioneSociale As String = If(anagrafica.Element(ns + "Denominazione")?.Value,
                                          (anagrafica.Element(ns + "Nome")?.Value & " " &
                                           anagrafica.Element(ns + "Cognome")?.Value).Trim())

        Dim indirizzo As String = cessionario.Element(ns + "Sede").Element(ns + "Indirizzo")?.Value
        ' Progressivo and DataPrezzo reuse the invoice number and the invoice date.
        Dim risultato = New ZenvobexRecordTestata() With {
            .Progressivo = numeroFattura,
            .NumeroFattura = numeroFattura,
            .DataFattura = dataFattura,
            .NumeroBolla = numeroDDT,
            .DataBolla = dataDDT,
            .DataPrezzo = dataFattura,
            .CodiceFornitore = codiceFornitore,
            .CodiceCliente = codiceCliente,
            .RagioneSocialeCliente = ragioneSociale,
            .IndirizzoCliente = indirizzo
        }
        Return risultato
    End Function

    Private Function CreaDettagli(body As XElement, ns As XNamespace) As List(Of ZenvobexRecordDettaglio)
        Dim lista As New List(Of ZenvobexRecordDettaglio)

        Dim beni = body.Element(ns + "DatiBeniServizi")
        ' i counts only kept rows, so numbering stays contiguous: quantities 2, 0 and 3 give
        ' progressivi 1 and 2.
        Dim i As Integer = 1

        For Each riga In beni.Elements(ns + "DettaglioLinee")
            Dim qtaStr = riga.Element(ns + "Quantita")?.Value
            If String.IsNullOrWhiteSpace(qtaStr) Then Continue For

            ' InvariantCulture reads the dot decimal separator of the XML whatever the machine's
            ' culture is.
            Dim qta = Decimal.Parse(qtaStr, CultureInfo.InvariantCulture)
            If qta = 0 Then Continue For

            Dim desc As String = riga.Element(ns + "Descrizione")?.Value
            Dim um As String = If(riga.Element(ns + "UnitaMisura")?.Value, "")
            ' Unlike Quantita, these prices and the rate are required; a missing element passes
            ' Nothing to Decimal.Parse, which throws.
            Dim prezzoUnit As Decimal = Decimal.Parse(riga.Element(ns + "PrezzoUnitario")?.Value, CultureInfo.InvariantCulture)
            Dim prezzoTot As Decimal = Decimal.Parse(riga.Element(ns + "PrezzoTotale")?.Value, CultureInfo.InvariantCulture)
            Dim aliqIva As Decimal = Decimal.Parse(riga.Element(ns + "AliquotaIVA")?.Value, CultureInfo.InvariantCulture)

            Dim code As String = ""
            ' Only the first CodiceArticolo is used; without one the article code stays empty and
            ' ToLine writes 15 spaces.
            Dim codArt = riga.Element(ns + "CodiceArticolo")
            If codArt IsNot Nothing Then
                code = codArt.Element(ns + "CodiceValore")?.Value
            End If

            ' Pieces per carton and the one-character type codes are fixed for every row; only the
            ' invoice values change.
            Dim d As New ZenvobexRecordDettaglio() With {
                .Progressivo = i,
                .CodiceArticoloFornitore = code,
                .DescrizioneArticolo = desc,
                .UnitaMisura = um,
                .Quantita = qta,
                .PrezzoUnitarioNetto = prezzoUnit,
                .PrezzoTotaleNetto = prezzoTot,
                .PezziPerCollo = 0,
                .TipoIva = "1",
                .AliquotaIva = aliqIva,
                .TipoMovimento = "1",
                .TipoCessione = "0",
                .TipoValuta = "E"
            }

            lista.Add(d)
            i += 1
        Next

        Return lista
    End Function

End Class
