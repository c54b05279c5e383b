Imports System.Data.SqlClient
Imports System.Text


Module Mod_SqlDataHelper


    ' ======================================================================
    ' FUNZIONE: FiltroDataGiorno
    ' Genera filtro SQL per singolo giorno
    ' USO: WHERE 1=1" & FiltroDataGiorno("fild_datadoc", dataSelezionata)
    ' ======================================================================


    Public Function FiltroDataGiorno(nomeCampo As String, dataRiferimento As DateTime) As String
        ' Builds a half-open range from midnight of the day (included) to midnight of the next day
        ' (excluded), so rows with any time on that day match. nomeCampo is concatenated into the
        ' SQL unchanged.
        Return " AND " & nomeCampo & " >= " & SqlDateLiteral(dataRiferimento.Date) &
           " AND " & nomeCampo & " < " & SqlDateLiteral(dataRiferimento.Date.AddDays(1))
    End Function

    Public Function FiltroDataMese(nomeCampo As String, anno As Integer, mese As Integer) As String
        ' Despite its name, fineMese holds the first day of the month. New DateTime throws when
        ' mese is outside 1..12. AddMonths(1) handles month lengths and the year rollover: for
        ' mese 12, the upper bound is 1 January of anno+1.
        Dim fineMese As DateTime = New DateTime(anno, mese, 1)
        Dim fineMesseSucc As DateTime = fineMese.AddMonths(1) ' primo giorno dopo la fine del mese
        Return " AND " & nomeCampo & " >= " & SqlDateLiteral(fineMese) &
           " AND " & nomeCampo & " < " & SqlDateLiteral(fineMesseSucc)

    End Function

    ''' <summary>
    ''' Style 112 is the unseparated yyyymmdd form, which SQL Server reads the same way under any
    ''' language or DATEFORMAT setting. Any time part is dropped, and the literal contains only
    ''' digits.
    ''' </summary>
    Public Function SqlDateLiteral(data As DateTime) As String
        Return "CONVERT(datetime, '" & data.ToString("yyyyMMdd") & "', 112)"
    End Function

    ''' <summary>
    ''' Adds only an upper bound; there is no lower limit.
    ''' </summary>
    Public Function FiltroDataFinoA(nomeCampo As String,
                               dataFine As DateTime) As String

        ' Restituisce un filtro "< dataFine+1" → copre tutto dataFine incluso
        Return " AND " & nomeCampo & " < " & SqlDateLiteral(dataFine.Date.AddDays(1))
    End Function


    ''' <summary>
    ''' Equivalent to the condition "&lt; 1 January of anno+1".
    ''' </summary>
    Public Function FiltroDataFinoAnno(nomeCampo As String,
                               anno As Integer) As String

        ' Restituisce un filtro fino al 31/12 dell'anno incluso
        Return FiltroDataFinoA(nomeCampo, New DateTime(anno, 12, 31))
    End Function

    ' ======================================================================
    ' FUNZIONE: FiltroDataAnno
    ' Genera filtro SQL per tutto un anno
    ' USO: WHERE 1=1" & FiltroDataAnno("fild_datadoc", annoCorrente)
    ' ======================================================================
    Public Function FiltroDataAnno(nomeCampo As String, anno As Integer) As String
        Dim inizioAnno As DateTime = New DateTime(anno, 1, 1)
        ' The first day of the next year is the exclusive bound, so 31 December is included with
        ' any time of day.
        Dim fineAnno As DateTime = inizioAnno.AddYears(1)
        Return " AND " & nomeCampo & " >= " & SqlDateLiteral(inizioAnno) &
           " AND " & nomeCampo & " < " & SqlDateLiteral(fineAnno)
    End Function

    ' ======================================================================
    ' OPZIONALE: FiltroDataDaA
    ' Genera filtro SQL per intervallo date
    ' USO: WHERE 1=1" & FiltroDataDaA("fild_datadoc", dataInizio, dataFine)
    ' ======================================================================
    Public Function FiltroDataDaA(nomeCampo As String,
                                  dataInizio As DateTime,
                                  dataFine As DateTime) As String
        ' Both ends are cut to the day, and dataFine is included whole. If dataInizio is after
        ' dataFine, no row can satisfy both conditions, so the filter matches nothing; the dates
        ' are never swapped.
        Dim sb As New StringBuilder()

        sb.Append(" AND ")
        sb.Append(nomeCampo).Append(" >= ")
        sb.Append(SqlDateLiteral(dataInizio.Date))
        sb.Append(" AND ")
        sb.Append(nomeCampo)
        sb.Append(" < ")
        sb.Append(SqlDateLiteral(dataFine.Date.AddDays(1)))


        Return sb.ToString()

    End Function


    Public Function SafeText(valore As Object) As String
        ' DBNull is not special-cased, but Convert.ToString turns it into an empty string, so the
        ' result is "" either way. The text is not trimmed.
        If valore Is Nothing Then Return ""
        Return Convert.ToString(valore)
    End Function
    ''' <summary>
    ''' Normalizza un valore da DB/UI in testo sicuro per l'XML della fattura elettronica.
    ''' - evita DBNull / null
    ''' - rimuove caratteri di controllo non ammessi da XML 1.0
    ''' - normalizza caratteri tipografici problematici
    ''' - comprime spazi multipli ove richiesto
    ''' </summary>
    Public Function SafeXmlText(valore As Object, Optional comprimiSpazi As Boolean = True) As String
        Try
            If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""

            Dim s As String = Convert.ToString(valore)
            If s Is Nothing Then Return ""

            ' Trimming happens before any other step, so text that is only whitespace returns ""
            ' at once.
            s = s.Trim()
            If s = "" Then Return ""

            ' --- Normalizzazione caratteri tipografici problematici ---
            s = s.Replace("‘", "'")
            ' Together with the neighbouring Replace calls, maps curly and reversed single quotes
            ' and the prime to the ASCII apostrophe, and curly double quotes to the ASCII double
            ' quote.
            s = s.Replace("’", "'")
            s = s.Replace("‛", "'")
            s = s.Replace("′", "'")
            s = s.Replace("“", """")
            s = s.Replace("”", """")

            ' --- Rimozione caratteri non validi per XML 1.0 ---
            ' Ammessi:
            '   #x9, #xA, #xD
            '   #x20 .. #xD7FF
            '   #xE000 .. #xFFFD
            Dim sb As New System.Text.StringBuilder()
            ' Loops over UTF-16 code units. Surrogate halves (D800–DFFF) fall outside both allowed
            ' ranges, so characters beyond the Basic Multilingual Plane, such as emoji, are
            ' removed entirely. FFFE, FFFF and C0 controls other than tab, LF and CR are dropped
            ' as well; for example, "A", U+0001, "B" becomes "AB".
            For Each ch As Char In s
                Dim code As Integer = AscW(ch)

                Dim ammesso As Boolean =
                    code = &H9 OrElse
                    code = &HA OrElse
                    code = &HD OrElse
                    (code >= &H20 AndAlso code <= &HD7FF) OrElse
                    (code >= &HE000 AndAlso code <= &HFFFD)

                If ammesso Then
                    sb.Append(ch)
                End If
            Next

            s = sb.ToString()

            ' --- Compressione spazi multipli ---
            If comprimiSpazi Then
                ' \s+ also matches tab, CR and LF, so compression turns every line break into one
                ' space. This is why SafeXmlDescrizioneFattura first calls this function with
                ' False.
                s = System.Text.RegularExpressions.Regex.Replace(s, "\s+", " ").Trim()
            End If

            Return s

        Catch ex As Exception
            ' On any unexpected error, shows a modal dialog and returns "". Callers therefore
            ' receive the same value for a failure and for empty input.
            MessageBox.Show(
            "Errore durante la normalizzazione di un testo XML." & vbCrLf & ex.Message,
            "Fatturazione elettronica",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Normalizza una descrizione multilinea di fattura elettronica.
    ''' Le righe vengono ripulite singolarmente e poi riunite con un separatore leggibile.
    ''' </summary>
    Public Function SafeXmlDescrizioneFattura(valore As Object,
                                          Optional separatoreRighe As String = " - ") As String
        Try
            ' The first pass runs without compression so line breaks survive for the split below.
            ' Control characters are already removed here, but tab, CR and LF are kept.
            Dim testo As String = SafeXmlText(valore, False)

            If GalsaNor.VerificaLunghezzaNulla.Len2(testo) = 0 Then
                Return ""
            End If

            ' normalizza i separatori di riga
            testo = testo.Replace(vbCrLf, vbLf)
            ' Run after the CRLF replacement, this converts the remaining lone CRs, so all three
            ' line-ending styles become a single LF before the split.
            testo = testo.Replace(vbCr, vbLf)

            ' StringSplitOptions.None keeps empty entries; they are skipped inside the loop once
            ' cleaned.
            Dim righe() As String = testo.Split(New String() {vbLf}, StringSplitOptions.None)

            Dim sb As New System.Text.StringBuilder()

            For Each riga In righe
                ' Each line is compressed and trimmed on its own, and blank lines are dropped. For
                ' example, "Riga 1", CRLF, CRLF, "  Riga   2 " becomes "Riga 1 - Riga 2".
                Dim rigaPulita As String = SafeXmlText(riga, True)

                If GalsaNor.VerificaLunghezzaNulla.Len2(rigaPulita) = 0 Then
                    Continue For
                End If

                ' The separator appears only between non-empty lines, never at the start or the
                ' end.
                If sb.Length > 0 Then
                    sb.Append(separatoreRighe)
                End If

                sb.Append(rigaPulita)
            Next

            Return sb.ToString()

        Catch ex As Exception
            MessageBox.Show(
            "Errore durante la normalizzazione della descrizione per la fattura elettronica." & vbCrLf & ex.Message,
            "Fatturazione elettronica",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Restituisce la stringa se non vuota, altrimenti DBNull.Value.
    ''' </summary>
    Public Function DbStringOrNull(valore As String) As Object
        ' When Len2 reports a zero length, the parameter receives DBNull.Value. Any other string
        ' is returned unchanged and untrimmed.
        If GalsaNor.VerificaLunghezzaNulla.Len2(valore) = 0 Then
            Return DBNull.Value
        End If

        Return valore
    End Function

    ''' <summary>
    ''' Parses with DateTime.TryParse in the current culture and keeps only the date part.
    ''' Unparsable text silently becomes DBNull.Value. Unlike DbDateValue, no minimum year is
    ''' checked.
    ''' </summary>
    Public Function DbDateOrNull(valore As Object) As Object
        If valore Is Nothing Then Return DBNull.Value

        Dim testo As String = Trim(Convert.ToString(valore))
        If testo = "" Then Return DBNull.Value

        Dim data As DateTime
        If DateTime.TryParse(testo, data) Then
            Return data.Date
        End If

        Return DBNull.Value
    End Function

    ''' <summary>
    ''' Never returns Nothing. Dates, and text that parses in the current culture, come back as
    ''' day/month/year; any other value is returned as its raw text.
    ''' </summary>
    Public Function DataPerDescrizione(valore As Object) As String
        If valore Is Nothing OrElse valore Is DBNull.Value Then
            Return ""
        End If

        Dim data As DateTime

        If TypeOf valore Is DateTime Then
            ' In a custom format, "/" is replaced by the current culture's date separator, so the
            ' output is not always slash-separated.
            Return CDate(valore).ToString("dd/MM/yyyy")
        End If

        If DateTime.TryParse(Convert.ToString(valore), data) Then
            Return data.ToString("dd/MM/yyyy")
        End If

        Return Convert.ToString(valore)
    End Function



    ''' <summary>
    ''' All parsing, including the rejection of years before 1753 (the lower bound of SQL Server
    ''' datetime), is left to ToNullableDate. The result is a midnight Date or DBNull.Value, ready
    ''' for a SqlParameter.
    ''' </summary>
    Public Function DbDateValue(valore As Object) As Object
        Dim data As Date? = ToNullableDate(valore)

        If data.HasValue Then
            Return data.Value
        End If

        Return DBNull.Value
    End Function


    ''' <summary>
    ''' Returns 0 for Nothing, DBNull, blank input and anything it cannot parse, so a failed
    ''' conversion looks the same as a zero.
    ''' </summary>
    Public Function DbDecimal(valore As Object) As Decimal
        If valore Is Nothing OrElse valore Is DBNull.Value Then
            Return 0D
        End If

        If TypeOf valore Is Decimal Then
            Return CDec(valore)
        End If

        ' The Try covers only numeric types. NaN, infinity or out-of-range Single/Double values
        ' throw OverflowException and return 0.
        Try
            If TypeOf valore Is Integer OrElse
           TypeOf valore Is Long OrElse
           TypeOf valore Is Single OrElse
           TypeOf valore Is Double Then
                Return Convert.ToDecimal(valore)
            End If
        Catch
            Return 0D
        End Try

        Dim testo As String = Convert.ToString(valore).Trim()

        If testo = "" Then Return 0D

        ' NumberStyles.Any also accepts thousands separators, signs, parentheses, exponents and
        ' the culture's currency symbol. The euro sign is removed first in case the current
        ' culture uses a different symbol.
        testo = testo.Replace("€", "").Trim()

        Dim risultato As Decimal = 0D

        ' The current culture is tried before it-IT. Under en-US, "1,5" already parses here as 15,
        ' because the comma is a group separator, so the it-IT reading 1.5 is never reached.
        If Decimal.TryParse(testo, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, risultato) Then
            Return risultato
        End If

        If Decimal.TryParse(testo, Globalization.NumberStyles.Any, Globalization.CultureInfo.GetCultureInfo("it-IT"), risultato) Then
            Return risultato
        End If

        Return 0D
    End Function


    ''' <summary>
    ''' Non-Boolean values are compared as text. Boolean.TryParse accepts True/False in any case,
    ''' "1" gives True, and everything else gives False, including an Integer -1 and "Sì".
    ''' </summary>
    Public Function DbBoolean(valore As Object) As Boolean
        If valore Is Nothing OrElse valore Is DBNull.Value Then
            Return False
        End If

        If TypeOf valore Is Boolean Then
            Return CBool(valore)
        End If

        Dim testo As String = Convert.ToString(valore).Trim()

        If testo = "" Then Return False

        Dim risultato As Boolean = False
        If Boolean.TryParse(testo, risultato) Then
            Return risultato
        End If

        If testo = "1" Then Return True
        If testo = "0" Then Return False

        Return False
    End Function

    Public Function DbInteger(valore As Object) As Integer
        If valore Is Nothing OrElse valore Is DBNull.Value Then
            Return 0
        End If

        If TypeOf valore Is Integer Then
            Return CInt(valore)
        End If

        Try
            If TypeOf valore Is Short OrElse
           TypeOf valore Is Long OrElse
           TypeOf valore Is Decimal OrElse
           TypeOf valore Is Single OrElse
           TypeOf valore Is Double Then
                ' Math.Truncate cuts toward zero, so 2.9 gives 2 and -2.9 gives -2, without
                ' rounding. Values outside the Int32 range, or NaN, throw inside the Try and
                ' return 0.
                Return Convert.ToInt32(Math.Truncate(Convert.ToDecimal(valore)))
            End If
        Catch
            Return 0
        End Try

        Dim testo As String = Convert.ToString(valore).Trim()

        If testo = "" Then Return 0

        Dim interoDiretto As Integer = 0
        ' NumberStyles.Integer allows only whitespace and a sign, so "1.000" fails here and goes
        ' to the decimal parse below. That parse reads it as 1000 under it-IT but as 1 under
        ' en-US.
        If Integer.TryParse(testo, Globalization.NumberStyles.Integer, Globalization.CultureInfo.CurrentCulture, interoDiretto) Then
            Return interoDiretto
        End If

        Dim numero As Decimal = 0D

        If Decimal.TryParse(testo, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, numero) Then
            ' This conversion is outside the Try, so text such as "99999999999" throws an
            ' OverflowException to the caller instead of returning 0.
            Return Convert.ToInt32(Math.Truncate(numero))
        End If

        If Decimal.TryParse(testo, Globalization.NumberStyles.Any, Globalization.CultureInfo.GetCultureInfo("it-IT"), numero) Then
            Return Convert.ToInt32(Math.Truncate(numero))
        End If

        Return 0
    End Function


    Public Function ToNullableDate(valore As Object) As Date?
        ' Returns Nothing for Nothing, DBNull, blank text, empty mask placeholders, unparsable
        ' text and dates before 1753. Any time part is always discarded.
        If valore Is Nothing OrElse valore Is DBNull.Value Then Return Nothing

        If TypeOf valore Is Date Then
            Dim d1 As Date = CDate(valore)
            If d1 = Date.MinValue OrElse d1.Year < 1753 Then Return Nothing
            Return d1.Date
        End If
        Dim s As String = Convert.ToString(valore).Trim()

        ' These placeholder strings are the same ones MaskedDateIsEmpty treats as empty.
        If s = "" OrElse s = "  /  /" OrElse s = "/  /" OrElse s = "__/__/____" Then
            Return Nothing
        End If

        ' Exact day-first formats are tried first in it-IT, so "03/04" is read as day 3, month 4
        ' on any machine. A general it-IT parse follows, and the current culture is only the last
        ' fallback.
        Dim formatiExact = New String() {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"}
        Dim dt As Date

        If Date.TryParseExact(s, formatiExact, Globalization.CultureInfo.GetCultureInfo("it-IT"), Globalization.DateTimeStyles.None, dt) Then
            If dt = Date.MinValue OrElse dt.Year < 1753 Then Return Nothing
            Return dt.Date
        End If
        If Date.TryParse(s, Globalization.CultureInfo.GetCultureInfo("it-IT"), Globalization.DateTimeStyles.None, dt) Then
            If dt = Date.MinValue OrElse dt.Year < 1753 Then Return Nothing
            Return dt.Date
        End If
        If Date.TryParse(s, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, dt) Then
            If dt = Date.MinValue OrElse dt.Year < 1753 Then Return Nothing
            Return dt.Date
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing, not DBNull, when the row, its grid or the name is missing, or when no
    ''' column has that name. A missing column therefore looks the same as an empty cell.
    ''' </summary>
    Public Function GetGridCellValue(row As DataGridViewRow, nomeColonna As String) As Object
        If row Is Nothing Then Return Nothing
        If row.DataGridView Is Nothing Then Return Nothing
        If String.IsNullOrWhiteSpace(nomeColonna) Then Return Nothing
        If Not row.DataGridView.Columns.Contains(nomeColonna) Then Return Nothing

        Return row.Cells(nomeColonna).Value
    End Function

    ' ======================================================================
    ' HELPER PER MASKEDTEXTBOX DATA
    ' ======================================================================
    Public Function MaskedDateIsEmpty(controllo As MaskedTextBox) As Boolean
        ' A partly typed date (MaskCompleted False) counts as empty rather than invalid, as do a
        ' missing control and the known blank mask texts.
        If controllo Is Nothing Then Return True

        Dim testo As String = controllo.Text.Trim()

        If testo = "" OrElse testo = "  /  /" OrElse testo = "/  /" OrElse testo = "__/__/____" Then
            Return True
        End If

        If Not controllo.MaskCompleted Then Return True

        Return False
    End Function

    ' ======================================================================
    ' HELPER PER DATA READER
    ' ======================================================================
    Public Function ReaderValue(reader As IDataRecord, nomeCampo As String) As Object
        ' Every failure returns DBNull.Value: a missing reader, a blank name, a field name
        ' GetOrdinal cannot find, or any other exception. The result pairs directly with
        ' DbDecimal, DbInteger and the other Db helpers.
        Try
            If reader Is Nothing Then Return DBNull.Value
            If String.IsNullOrWhiteSpace(nomeCampo) Then Return DBNull.Value

            Dim indice As Integer = reader.GetOrdinal(nomeCampo)

            If reader.IsDBNull(indice) Then Return DBNull.Value

            Return reader.GetValue(indice)
        Catch ex As IndexOutOfRangeException
            Return DBNull.Value
        Catch
            Return DBNull.Value
        End Try
    End Function

    ' ======================================================================
    ' HELPER PER DGVIMPORTSPESE: data nullable -> cella DataGridView
    ' ======================================================================
    Public Function ValoreDataGridDaNullable(data As Date?) As Object
        ' Gives Nothing rather than DBNull.Value when there is no date, which leaves the grid cell
        ' empty.
        If data.HasValue Then
            Return data.Value.Date
        End If

        Return Nothing
    End Function

    ' ======================================================================
    ' HELPER PER DATE PICKER
    ' ======================================================================
    Public Sub ImpostaDateTimePickerSicura(controllo As DateTimePicker, valore As Object)
        ' Without a valid date, the picker is set to today rather than left unchanged. Reading it
        ' back therefore gives today, not Nothing. The Value setter throws if the date is outside
        ' the picker's MinDate–MaxDate range.
        If controllo Is Nothing Then Return

        Dim data As Date? = ToNullableDate(valore)

        If data.HasValue Then
            controllo.Value = data.Value.Date
        Else
            controllo.Value = Date.Today
        End If
    End Sub

    Public Sub ImpostaMaskedDateSicura(controllo As MaskedTextBox, valore As Object)
        If controllo Is Nothing Then Return

        Dim data As Date? = ToNullableDate(valore)

        If data.HasValue Then
            ' "/" here becomes the current culture's date separator. Clear() is used for a missing
            ' date, so the mask shows its blank placeholders.
            controllo.Text = data.Value.ToString("dd/MM/yyyy")
        Else
            controllo.Clear()
        End If
    End Sub


    ''' <summary>
    ''' A DateTimePicker always holds a date, so this returns Nothing only when the control is
    ''' missing or its year is before 1753. The time part is dropped.
    ''' </summary>
    Public Function DataDaDateTimePicker(controllo As DateTimePicker) As Date?
        If controllo Is Nothing Then Return Nothing
        Return ToNullableDate(controllo.Value)
    End Function

    ''' <summary>
    ''' Unlike SafeXmlText, no control characters are removed. The optional compression collapses
    ''' only runs of the plain space character, so tabs and line breaks survive for
    ''' NormalizzaDescrizioneArticolo. Non-breaking spaces are turned into normal spaces first, so
    ''' trimming and compression also catch them.
    ''' </summary>
    Public Function NormalizzaTestoArticolo(valore As Object, Optional comprimiSpaziInterni As Boolean = False) As String
        Try
            Dim s As String = Mod_SqlDataHelper.SafeText(valore)

            If GalsaNor.VerificaLunghezzaNulla.Len2(s) = 0 Then
                Return ""
            End If

            ' NBSP → spazio normale
            s = s.Replace(ChrW(160), " "c)

            ' Apostrofi tipografici → apostrofo neutro
            s = s.Replace("‘", "'")
            s = s.Replace("’", "'")
            s = s.Replace("‛", "'")
            s = s.Replace("′", "'")

            ' Virgolette tipografiche → virgolette neutre
            s = s.Replace("“", """")
            s = s.Replace("”", """")

            s = s.Trim()

            If comprimiSpaziInterni Then
                ' The [ ]{2,} pattern matches only U+0020, unlike the \s+ used in SafeXmlText.
                s = System.Text.RegularExpressions.Regex.Replace(s, "[ ]{2,}", " ").Trim()
            End If

            Return s

        Catch ex As Exception
            MessageBox.Show(
            "Errore durante la normalizzazione del testo articolo." & vbCrLf & ex.Message,
            "Articoli",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error)
            Return ""
        End Try
    End Function

    Public Function NormalizzaDescrizioneArticolo(valore As Object) As String
        Try
            ' The first pass runs without compression. It handles non-breaking spaces, quotes and
            ' the outer trim, and lets fully blank input return early.
            Dim testo As String = NormalizzaTestoArticolo(valore)

            If GalsaNor.VerificaLunghezzaNulla.Len2(testo) = 0 Then
                Return ""
            End If

            ' Normalizza i separatori di riga senza distruggerli
            testo = testo.Replace(vbCrLf, vbLf)
            ' Converts any lone CR left after the CRLF replacement, so every line ending is a
            ' single LF before the split.
            testo = testo.Replace(vbCr, vbLf)

            Dim righe() As String = testo.Split(New String() {vbLf}, StringSplitOptions.None)

            Dim sb As New System.Text.StringBuilder()

            For Each riga In righe
                ' Each line is trimmed, but its inner spaces are kept. Blank lines are dropped,
                ' and the rest are rejoined with CRLF whatever the input used; for example, "A",
                ' LF, LF, "  B  " becomes "A", CRLF, "B".
                Dim rigaPulita As String = NormalizzaTestoArticolo(riga, False)

                If GalsaNor.VerificaLunghezzaNulla.Len2(rigaPulita) = 0 Then
                    Continue For
                End If

                If sb.Length > 0 Then
                    sb.Append(vbCrLf)
                End If

                sb.Append(rigaPulita)
            Next

            Return sb.ToString()


        Catch ex As Exception
            MessageBox.Show(
            "Errore durante la normalizzazione della descrizione articolo." & vbCrLf & ex.Message,
            "Articoli",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error)
            Return ""
        End Try
    End Function
End Module
