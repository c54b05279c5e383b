' Maintains ElencoProvvigioni, a table of agent commissions per document, and provides a helper
' that computes a commission amount from a taxable total and a percentage. The list, count and
' delete routines append caller-supplied SQL fragments to fixed statement prefixes. Insert and
' update bind every column as a named parameter held in a Dictionary. Text arguments are passed
' through SafeText and date arguments through DbDateValue before binding. The update addresses
' rows by IDDoc alone, so it rewrites every commission row for that document.
Imports System
Imports System.Text
Imports System.Data
Imports System.Collections.Generic
Imports System.Data.SqlClient

Module ModSQL_ElencoProvvigioni

    ''' <summary>
    ''' strCondizione is placed straight after the table name and must include its own WHERE, while
    ''' strOrdinaPer is a column list that gets ORDER BY prefixed. For example, "WHERE IDAgente = 3"
    ''' with "DataDoc" yields SELECT * FROM ElencoProvvigioni WHERE IDAgente = 3 ORDER BY DataDoc.
    ''' </summary>
    Public Function SQL_DSElencoProvvigioni(strCondizione As String, strOrdinaPer As String) As DataSet
        Dim StrSqlCond As New StringBuilder


        ' In VB, comparing a String with Nothing through <> treats Nothing as an empty string, so
        ' both a null and "" skip the append.
        If strCondizione <> Nothing Then
            StrSqlCond.Append(strCondizione)
        End If

        If strOrdinaPer <> Nothing Then
            StrSqlCond.Append(" ORDER BY " & strOrdinaPer)
        End If

        ' Substring(0) returns the whole text, so the statement is the prefix followed by the
        ' collected fragments.
        Dim strSQL As String = "SELECT * FROM ElencoProvvigioni " & StrSqlCond.ToString.Substring(0)

        Dim ds As New DataSet
        Try
            ds = cl._DataSet(strSQL, "ElencoProvvigioni")
            Return ds
        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_DSElencoProvvigioni(" & vbCrLf & ex.Message)
            ' After a failure callers receive Nothing and must check for it before reading any
            ' table.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' strCondizWhere must include the WHERE keyword. An empty string leaves the statement as
    ''' DELETE FROM ElencoProvvigioni with no filter, which removes every row.
    ''' </summary>
    Public Sub SQL_EliminaIn_ElencoProvvigioni(strCondizWhere As String)
        ' This Open sits outside the Try, so an unreachable database throws to the caller here
        ' instead of reaching the message box below.
        Using cn As New SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()
        End Using

        Dim strSQL As String = "DELETE FROM ElencoProvvigioni " & strCondizWhere
        Try
            cl._sql_comando(strSQL, "")
        Catch ex As Exception
            MessageBox.Show("Errore nella sub : SQL_EliminaIn_ElencoProvvigioni(" & vbCrLf & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Returns the number of rows matched by strCondizWhere, which must start with WHERE or be
    ''' empty. It yields 0 both when nothing matches and when the query fails.
    ''' </summary>
    Public Function SQL_ContaNumRecord_ElencoProvvigioni(strCondizWhere As String) As Integer

        Dim Valore = 0

        Dim StrSqlCond As New StringBuilder
        Dim strSQL As String

        strSQL = " SELECT COUNT(*) FROM ElencoProvvigioni " & strCondizWhere

        Try
            Valore = cl._sqlScalar_int(strSQL, Nothing)
            Return Valore
        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_ContaNumRecord_ElencoProvvigioni(" & vbCrLf & ex.Message)
            Return Valore
        End Try
    End Function


    REM ******************************************************INSERT IN **********************************************************************************************************

    Public Sub SQL_Ins_Provvigioni(intIDDoc As Integer, intID_Agente As Integer, intID_Cliente As Integer,
                                   strAgente As String, strRagSocialeCl As String, intIDTipoDOc As Integer,
                                   strDocumento As String, DataDoc As Object, valTotDocIvato As Decimal,
                                   valTotIva As Decimal, valTotImpDoc As Decimal, valTotImportoProvvigione As Decimal, bitLIquidata As Boolean,
                                   DataLiquidazione As Object, strTipoCalcoloProvv As String, valTotProvvigioneSuDOc As Decimal, strCodCategoria As String,
                                   Optional intIDPrimaNotaC As Integer = 0)


        ' Inserts one commission row for a document. The two date arguments are typed Object and
        ' go through DbDateValue, and IDPrimaNotaContabile is 0 when the optional argument is
        ' omitted. The PercProvvSuInteroDoc column receives valTotProvvigioneSuDOc.
        Dim strSQL As String = "INSERT INTO ElencoProvvigioni ([IDAgente], [IDAnagrafica], [IDDoc], [Agente], [Cliente], [TipoDoc], [Documento], [DataDoc], " &
                               "[TotDocIvato], [TotIvaDoc], [TotImpDoc], [TotProvvigione], [ProvvLiquidata], [DataLiquidazione], [TipoCalcolo], [PercProvvSuInteroDoc], [CodCategProvv], [IDPrimaNotaContabile]) " &
                               "VALUES (@IDAgente, @IDAnagrafica, @IDDoc, @Agente, @Cliente, @TipoDoc, @Documento, @DataDoc, " &
                               "@TotDocIvato, @TotIvaDoc, @TotImpDoc, @TotProvvigione, @ProvvLiquidata, @DataLiquidazione, @TipoCalcolo, @PercProvvSuInteroDoc, @CodCategProvv, @IDPrimaNotaContabile)"


        ' dove chiave = NomeCampo
        Dim parameters As Dictionary(Of String, Object) = New Dictionary(Of String, Object) From {
                                                                                                {"@IDAgente", intID_Agente},
                                                                                                {"@IDAnagrafica", intID_Cliente},
                                                                                                {"@IDDoc", intIDDoc},
                                                                                                {"@Agente", SafeText(strAgente)},
                                                                                                {"@Cliente", SafeText(strRagSocialeCl)},
                                                                                                {"@TipoDoc", intIDTipoDOc},
                                                                                                {"@Documento", SafeText(strDocumento)},
                                                                                                {"@DataDoc", DbDateValue(DataDoc)},
                                                                                                {"@TotDocIvato", valTotDocIvato},
                                                                                                {"@TotIvaDoc", valTotIva},
                                                                                                {"@TotImpDoc", valTotImpDoc},
                                                                                                {"@TotProvvigione", valTotImportoProvvigione},
                                                                                                {"@ProvvLiquidata", bitLIquidata},
                                                                                                {"@DataLiquidazione", DbDateValue(DataLiquidazione)},
                                                                                                {"@TipoCalcolo", SafeText(strTipoCalcoloProvv)},
                                                                                                {"@PercProvvSuInteroDoc", valTotProvvigioneSuDOc},
                                                                                                {"@CodCategProvv", SafeText(strCodCategoria)},
                                                                                                {"@IDPrimaNotaContabile", intIDPrimaNotaC}
                                                                                                 }

        Try
            ' Failures are shown and swallowed, so a caller that carries on cannot tell whether
            ' the row was written.
            cl._ExecuteNonQueryParam(strSQL, parameters, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_Ins_Provvigioni" & vbCrLf & ex.Message)
        End Try
    End Sub


    REM ******************************************************UPDATE IN **********************************************************************************************************

    Public Sub SQL_Agg_Provvigioni(intIDDoc As Integer, intID_Agente As Integer, intID_Cliente As Integer,
                                   strAgente As String, strRagSocialeCl As String, intIDTipoDOc As Integer,
                                   strDocumento As String, DataDoc As Object, valTotDocIvato As Decimal,
                                   valTotIva As Decimal, valTotImpDoc As Decimal, valTotImportoProvvigione As Decimal, bitLIquidata As Boolean,
                                   DataLiquidazione As Object,
                                   strTipoCalcoloProvv As String, valTotProvvigioneSuDOc As Decimal, strCodCategoria As String)


        ' Rewrites every column except IDPrimaNotaContabile for all rows whose IDDoc matches.
        ' @IDDoc appears only in the WHERE clause, so the document key itself never changes, and
        ' any link to a prima nota is kept.
        Dim strSQL As String = "UPDATE ElencoProvvigioni SET [IDAgente] = @IDAgente, [IDAnagrafica] = @IDAnagrafica, " &
                               "[Agente] = @Agente, [Cliente] = @Cliente, [TipoDoc] = @TipoDoc, " &
                               "[Documento] = @Documento, [DataDoc] = @DataDoc, [TotDocIvato] = @TotDocIvato, " &
                               "[TotIvaDoc] = @TotIvaDoc, [TotImpDoc] = @TotImpDoc, [TotProvvigione] = @TotProvvigione, " &
                               "[ProvvLiquidata] = @ProvvLiquidata, [DataLiquidazione] = @DataLiquidazione, " &
                               "[TipoCalcolo] = @TipoCalcolo, [PercProvvSuInteroDoc] = @PercProvvSuInteroDoc, [CodCategProvv] = @CodCategProvv " &
                               "WHERE IDDoc = @IDDoc"

        ' dove chiave = NomeCampo
        Dim parameters As Dictionary(Of String, Object) = New Dictionary(Of String, Object) From {
                    {"@IDAgente", intID_Agente},
                    {"@IDAnagrafica", intID_Cliente},
                    {"@IDDoc", intIDDoc},
                    {"@Agente", SafeText(strAgente)},
                    {"@Cliente", SafeText(strRagSocialeCl)},
                    {"@TipoDoc", intIDTipoDOc},
                    {"@Documento", SafeText(strDocumento)},
                    {"@DataDoc", DbDateValue(DataDoc)},
                    {"@TotDocIvato", valTotDocIvato},
                    {"@TotIvaDoc", valTotIva},
                    {"@TotImpDoc", valTotImpDoc},
                    {"@TotProvvigione", valTotImportoProvvigione},
                    {"@ProvvLiquidata", bitLIquidata},
                    {"@DataLiquidazione", DbDateValue(DataLiquidazione)},
                    {"@TipoCalcolo", SafeText(strTipoCalcoloProvv)},
                    {"@PercProvvSuInteroDoc", valTotProvvigioneSuDOc},
                    {"@CodCategProvv", SafeText(strCodCategoria)}
                            }

        Try
            ' If no row has that IDDoc, nothing changes and no error is raised.
            cl._ExecuteNonQueryParam(strSQL, parameters, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_Agg_Provvigioni" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Computes the commission as a percentage of the taxable total; for example, 1250.00 at 8
    ''' gives 1250.00 * 8 / 100 = 100.00. Decimal arithmetic keeps the cents exact, and no rounding
    ''' is applied, so 333.33 at 5 gives 16.6665.
    ''' </summary>
    Function CalcTotProvvigione(TotImponibile As Decimal, percProvvigione As Decimal) As Decimal
        Return (TotImponibile * percProvvigione) / 100
    End Function


End Module
