Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class ClScrittureContabili


    ''' <summary>
    ''' Zero is the single "no account" result, so a caller cannot tell an unmatched method from a
    ''' failure.
    ''' </summary>
    Public Function IDContoPerModalitàPag(intModPag As Integer, IDBancaNs As String) As Integer

        Try
            Dim strAccreditoIn As String
            Dim intIDBanca As Integer
            Dim intIDContoB As Integer
            Dim intIDContoC As Integer


            ' The AccreditoIn text stored for this payment method picks the branch below.
            strAccreditoIn = cl.sqlScalar_str("SELECT AccreditoIn FROM TabModalitaPagamento WHERE IDModPagamento='" & intModPag & "'")

            Select Case strAccreditoIn
                Case "Banca"
                    ' Numeric text such as "7" becomes bank 7, whose IDConto is read from
                    ' TabBanche; non-numeric text throws inside Convert.ToInt32 and ends in the
                    ' Catch.
                    If Len2(IDBancaNs) <> 0 Then
                        intIDBanca = Convert.ToInt32(IDBancaNs)
                    Else
                        intIDBanca = 0
                    End If
                    ' An ID of 0, whether passed in or set above, falls back to the default bank
                    ' account.
                    If intIDBanca <> 0 Then
                        intIDContoB = cl._sqlScalar_int("SELECT IDConto FROM TabBanche WHERE IDBanca='" & intIDBanca & "'", Nothing)
                    Else
                        intIDContoB = cl.idContoBancaPredefinito()
                    End If
                    Return intIDContoB
                Case "Cassa"
                    intIDContoC = cl.idContoCassaPredefinito()
                    Return intIDContoC
                Case Else
                    Return 0
            End Select

        Catch ex As Exception
            ' The message box blocks until dismissed, and only then is 0 returned.
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 0
        End Try

    End Function

End Class
