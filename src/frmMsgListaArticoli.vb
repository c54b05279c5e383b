''' <summary>
''' The caller sets _collectionElementi and _nomeFormPadre before showing the dialog, and must give
''' it an Owner, since Load reads Owner.Name.
''' </summary>
Public Class frmMsgListaArticoli
    Public _collectionElementi As New Collection
    Public _nomeFormPadre As String

    Dim strElenco As String
    Dim strElencoNominativi As String

    Private Sub frmMsgListaArticoli_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = IconaProgramma()


        Dim i As Integer = 1

        ' Layout depends on the caller: for documents and touch sales, one item per line ("1) A");
        ' for frmBarcode, all on one line ("1)A 2)B ").
        If _nomeFormPadre = "Form_Documenti" Or _nomeFormPadre = "VBTouch_Screen" Then
            For Each element In _collectionElementi

                strElenco = strElenco & i & ") " & element & vbNewLine

                i = i + 1
            Next
        ElseIf _nomeFormPadre = "frmBarcode" Then
            For Each element In _collectionElementi

                strElenco = strElenco & i & ")" & element & " "

                i = i + 1
            Next
        End If

        ' This check is separate from _nomeFormPadre, and i keeps counting from any list built
        ' above; each item is followed by a blank line.
        If Owner.Name = "FrmEsportaRIBA" Then
            For Each element In _collectionElementi

                strElenco = strElenco & i & ") " & element & " " & vbNewLine & vbNewLine

                i = i + 1
            Next
        End If


        txtLista.Text = strElenco


    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        ' InserisciOk 0 tells the owning screen not to insert; other callers get no flag.
        If _nomeFormPadre = "Form_Documenti" Then
            CType(Owner, Form_Documenti).InserisciOk = 0
        ElseIf _nomeFormPadre = "VBTouch_Screen" Then
            CType(Owner, VBTouch_Screen).InserisciOk = 0
        End If
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' InserisciOk 1 tells the owner to insert the listed items.
        If _nomeFormPadre = "Form_Documenti" Then
            CType(Owner, Form_Documenti).InserisciOk = 1
        ElseIf _nomeFormPadre = "VBTouch_Screen" Then
            CType(Owner, VBTouch_Screen).InserisciOk = 1
        End If

        Me.Close()

    End Sub

End Class
