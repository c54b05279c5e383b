Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    Private Function IDContoPerModalitàPag(ByVal intModPag As Integer) As Integer

        Try
            Dim accreditoIn As String

            ' The AccreditoIn text chosen here picks the branch below and must equal "Banca" or
            ' "Cassa" exactly.
            accreditoIn = cl.sqlScalar_str("SELECT AccreditoIn FROM TabModalitaPagamento WHERE IDModPagamento='" & intModPag & "'")

            Select Case accreditoIn

                Case "Banca"

                    Dim intBanca As Integer

                    If Len2(Me.txtIDBancaNs.Text) Then
                        ' Non-numeric text such as "abc" makes Convert.ToInt32 throw, which the
                        ' Catch turns into a warning and a result of 0.
                        intBanca = Convert.ToInt32(Me.txtIDBancaNs.Text)
                    Else : intBanca = 0
                    End If

                    ' A nonzero Integer counts as True, so 0 (empty box) takes the default bank
                    ' account, while "7" queries TabBanche for bank 7.
                    If intBanca Then
                        Return cl._sqlScalar_int("SELECT IDConto FROM TabBanche WHERE IDBanca='" & intBanca & "'", Nothing)
                    Else : Return cl.idContoBancaPredefinito()

                    End If

                Case "Cassa"

                    Return cl.idContoCassaPredefinito()

                Case Else

                    Return 0

            End Select

        Catch ex As Exception

            ' Any failure shows its message and returns 0, the same result as an unknown method.
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return 0

        End Try

    End Function

End Class
