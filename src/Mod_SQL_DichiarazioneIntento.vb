Imports System.Text
Imports System.Data.SqlClient

Module Mod_SQL_DichiarazioneIntento

    ''' <summary>
    ''' Sets or clears the revocation date of one letter of intent. An empty string stores NULL; any
    ''' other value goes through FormattaDataISO and is passed as a parameter.
    ''' </summary>
    Public Sub SQL_UPDATE_DataRevoca(intID As Integer, strDataRevoca As String)
        Dim strSql As String
        strSql = "UPDATE TabDichiarazioneIntento " &
                                "SET[DataRevoca] = @DataRevoca " &
                                "WHERE IDDicIntento = '" & intID & "'"

        Dim paramsquery As New Dictionary(Of String, Object) From {
                                    {"@DataRevoca", If(Len2(strDataRevoca) = 0, DBNull.Value, FormattaDataISO(strDataRevoca))}
                                    }
        cl._ExecuteNonQueryParam(strSql, paramsquery, "")

    End Sub

    ''' <summary>
    ''' Adds a letter of intent with TotFatturato set to 0 and no revocation date. A ceiling of 0 is
    ''' stored as NULL rather than zero.
    ''' </summary>
    Public Sub SQL_INSERTInTabDichiarazioneIntento(intIDAnagrafica As Integer, strAnnoCompetenza As String, strNumProtocollo As String, strTipoValidita As String, strDataRicevuta As String, valPlafond As Decimal)
        Dim strSql As String
        strSql = "INSERT INTO TabDichiarazioneIntento ([IDAnagrafica], [AnnoCompetenza], [NumProtocollo], [DataRicevuta], [Tipo], [Plafond], [TotFatturato], [DataRevoca]) " &
        "VALUES (@IDAnagrafica, @AnnoCompetenza, @NumProtocollo, @DataRicevuta, @Tipo, @Plafond ,@TotFatturato, @DataRevoca) "

        Dim paramsquery As New Dictionary(Of String, Object) From {
                                    {"@IDAnagrafica", intIDAnagrafica},
                                    {"@AnnoCompetenza", strAnnoCompetenza},
                                    {"@NumProtocollo", strNumProtocollo},
                                    {"@DataRicevuta", FormattaDataISO(strDataRicevuta)},
                                    {"@Tipo", strTipoValidita},
                                    {"@Plafond", If(valPlafond = 0, DBNull.Value, valPlafond)},
                                    {"@TotFatturato", 0},
                                    {"@DataRevoca", DBNull.Value}
                                    }
        cl._ExecuteNonQueryParam(strSql, paramsquery, "")
    End Sub

    ''' <summary>
    ''' Lists letters of intent for every IDAnagrafica other than 0, newest AnnoCompetenza first.
    ''' strCondizAND is appended as it stands, so it must begin with AND and end with a space
    ''' because ORDER BY follows it directly, e.g. "AND IDAnagrafica = '5' ".
    ''' </summary>
    Public Function SQL_DS_DichiarazioneIntento(strCondizAND As String) As DataSet
        Dim strSql As String
        Dim strWhere As New StringBuilder

        If strCondizAND <> Nothing Then
            strWhere.Append(strCondizAND)
        End If
        strSql = "SELECT IDDicIntento, IDAnagrafica, AnnoCompetenza, NumProtocollo, DataRicevuta, Tipo, Plafond, TotFatturato, DataRevoca FROM  TabDichiarazioneIntento " &
                "WHERE (IDAnagrafica <> '0') " & strWhere.ToString.Substring(0) & "ORDER BY AnnoCompetenza DESC"
        Dim dsDI As New DataSet
        dsDI = cl._DataSet(strSql, "TabDichiarazioneIntento")
        Return dsDI

    End Function

End Module
