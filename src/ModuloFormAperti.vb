''' <summary>
''' VerificaFormAperto, called as ModuloFormAperti.VerificaFormAperto or unqualified: whether a form is open.
''' </summary>
Module ModuloFormAperti

    ''' <summary>True when a form with this Name is open.</summary>
    Public Function VerificaFormAperto(ByVal strNomeForm As String) As Boolean
        For Each frm As Form In Application.OpenForms
            If frm.Name = strNomeForm Then Return True
        Next
        Return False
    End Function

End Module
