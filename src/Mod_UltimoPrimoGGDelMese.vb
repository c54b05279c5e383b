''' <summary>
''' Works out the first or last date of a given date's month, returns it through the ByRef argument,
''' and returns that day's Italian weekday name. The date is rebuilt as a day/month/year string and
''' parsed with the current culture, so parsing works only when that culture reads the day first.
''' </summary>
Module Mod_UltimoPrimoGGDelMese

    Public Function UltimoGiornoDelMese(ByVal data As Date, ByRef dataUltimoGiorno As Date) As String
        Dim intGiorno As Integer
        ' The names are ordered to match DayOfWeek, where Sunday is 0, so the enum value indexes
        ' the array directly.
        Dim arrGiorni() As String = {"Domenica", "Lunedì", "Martedì", "Mercoledì", "Giovedì", "Venerdì", "Sabato"}

        ' For a date in month 4, DaysInMonth gives 30 and the string becomes "30/4/" followed by
        ' the year.
        dataUltimoGiorno = Date.Parse(Date.DaysInMonth(data.Year, data.Month) & "/" & data.Month & "/" & data.Year)
        intGiorno = dataUltimoGiorno.DayOfWeek
        Return arrGiorni(intGiorno)
    End Function

    Public Function PrimoGiornoDelMese(ByVal data As Date, ByRef dataPrimoGiorno As Date) As String
        Dim arrGiorni() As String = {"Domenica", "Lunedì", "Martedì", "Mercoledì", "Giovedì", "Venerdì", "Sabato"}

        dataPrimoGiorno = Date.Parse("01/" & data.Month & "/" & data.Year)
        Dim strGiorno As String
        Dim intGiorno As Integer = dataPrimoGiorno.DayOfWeek
        strGiorno = arrGiorni(intGiorno)
        Return strGiorno
    End Function

End Module
