' Reads payment-method settings from TabModalitaPagamento: a filtered data set, the AccreditoIn
' text and PagamentoImmediato flag of one method, and the ID of the method marked Predefinito.
' Each query is built as text and run in a Try that shows a message box on error and then returns
' a default.
Imports System.Text
Imports System.Data.SqlClient

Module ModSQL_TabModalitaPagamento

    Public Function SQL_DSTabModalitaPagamento(ByVal strCondizione As String) As DataSet
        Dim sbSQL As New StringBuilder

        ' In VB, comparing a String with Nothing treats Nothing as an empty string, so both a null
        ' and an empty condition are skipped and the query reads the whole table.
        If strCondizione <> Nothing Then
            sbSQL.Append(strCondizione)
        End If

        Dim strSQL As String = "SELECT * FROM TabModalitaPagamento " & sbSQL.ToString.Substring(0)
        Dim ds_Data As DataSet

        ' If the call throws, the function name is never assigned and the function returns
        ' Nothing.
        Try
            ds_Data = New DataSet
            ds_Data = cl._DataSet(strSQL, "TabModalitaPagamento")
            SQL_DSTabModalitaPagamento = ds_Data
        Catch ex As Exception
            MessageBox.Show("Errore in SQL_DSTabModalitaPagamento " & vbNewLine & ex.Message)
        End Try
    End Function

    Public Function SQL_AccreditoIn_InTabModalitaPagamento(ByVal intIDModPagamento As Integer) As String
        Dim strAccreditoIn As String = ""
        Dim strSQL As String
        strSQL = "SELECT AccreditoIn " _
            & "FROM TabModalitaPagamento " _
            & "WHERE IDModPagamento ='" & intIDModPagamento & "'"

        Try
            strAccreditoIn = cl.sqlScalar_str(strSQL)
            Return strAccreditoIn
        Catch ex As Exception
            MessageBox.Show("Errore in SQL_AccreditoIn_InTabModalitaPagamento " & vbNewLine & ex.Message)
            Return strAccreditoIn
        End Try
    End Function


    Public Function SQL_Predefinto_InTabModalitaPagamento() As Integer
        Dim intIDModPagamento As Integer = 0
        Dim strSQL As String
        ' The Boolean is concatenated as text, giving WHERE Predefinito = 'True', which SQL Server
        ' converts to bit 1.
        Dim bitPredefinito As Boolean = True

        strSQL = "SELECT IDModPagamento " _
          & "FROM TabModalitaPagamento " _
          & "WHERE Predefinito = '" & bitPredefinito & "'"

        Try
            intIDModPagamento = cl._sqlScalar_int(strSQL, Nothing)
            Return intIDModPagamento
        Catch ex As Exception
            MessageBox.Show("Errore in SQL_Predefinto_InTabModalitaPagamento " & vbNewLine & ex.Message)
            Return intIDModPagamento
        End Try
    End Function


    Public Function SQL_PagamentoImmediato_InTabModalitaPagamento(ByVal intIDModPagamento As Integer) As Boolean
        Dim bitPagamentoImmediato As Boolean

        Dim strSQL As String
        strSQL = "SELECT PagamentoImmediato " _
            & "FROM TabModalitaPagamento " _
            & "WHERE IDModPagamento = '" & intIDModPagamento & "'"

        Try
            ' The Boolean starts as False, so that is the value returned when the query throws.
            bitPagamentoImmediato = cl.sqlScalar_bit(strSQL)
            Return bitPagamentoImmediato
        Catch ex As Exception
            MessageBox.Show("Errore in SQL_PagamentoImmediato_InTabModalitaPagamento " & vbNewLine & ex.Message)
            Return bitPagamentoImmediato
        End Try
    End Function

End Module
