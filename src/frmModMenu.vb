' Renames either a main menu entry or a category submenu. The caller sets _idMenu for a main menu,
' or _idCategWeb together with _idMenuPadre for a category, and passes the current name in
' _nomeMenu. A nonzero _idMenu takes precedence in both the label and the update. On confirm, Err
' checks that the name is not empty, the matching table row is updated through the cloud service,
' and the owning OrdiniWeb form refreshes the affected list before this form closes.
Imports System.Data.SqlClient
Imports System.Math
Imports ClosedXML.Excel
Imports Microsoft.SqlServer
Imports Microsoft.Win32
Public Class frmModMenu
    Dim cloud As New cloud.teldadex.www.Service1
    Public _idMenu As Integer
    Public _idCategWeb As Integer
    Public _idMenuPadre As String
    Public _nomeMenu As String
    Private Sub frmModMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If _idMenu <> 0 Then
            lblEticNome.Text = "Nome Menu Principale"
        Else
            lblEticNome.Text = "Nome Sottomenu Categoria"
        End If
        txtNomeMenu.Text = _nomeMenu
    End Sub

    Private Sub frmModMenu_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        txtNomeMenu.Focus()
    End Sub

    Private Sub txtNomeMenu_GotFocus(sender As Object, e As EventArgs) Handles txtNomeMenu.GotFocus
        YellowColor(txtNomeMenu)
    End Sub

    Private Sub txtNomeMenu_LostFocus(sender As Object, e As EventArgs) Handles txtNomeMenu.LostFocus
        WhiteColor(txtNomeMenu)
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        ' Err returns True when the name is valid; on False the form stays open with the error
        ' shown.
        If Err() Then
            If _idMenu <> 0 Then
                Dim sSql As String = "UPDATE MenuPrincipale SET name = '" & Apici(Trim(txtNomeMenu.Text)) & "' WHERE idMenu ='" & _idMenu & "'"
                cloud._sqlCommand(sSql)
                Dim menu As OrdiniWeb = Owner
                menu.PopolaMenuPrincipale()
            ElseIf _idCategWeb <> 0 Then
                Dim sSql As String = "UPDATE Categorie SET nomeCateg = '" & Apici(Trim(txtNomeMenu.Text)) & "' WHERE idCategWeb ='" & _idCategWeb & "'"
                cloud._sqlCommand(sSql)
                Dim menu As OrdiniWeb = Owner
                ' _idMenuPadre tells the owner which parent's submenu to rebuild.
                menu.PopolaSottomenuCategorie(_idMenuPadre)
            End If
            Close()
        End If


    End Sub
    ''' <summary>
    ''' It sets or clears the ErrorProvider icon and lblErr together so they always agree, and moves
    ''' focus back to the box on failure.
    ''' </summary>
    Private Function Err() As Boolean
        If Len2(txtNomeMenu.Text) = 0 Then
            Dim messaggio As String = "Il campo non può essere vuoto!"
            ErrorProvider1.SetError(txtNomeMenu, messaggio)
            lblErr.Text = messaggio
            lblErr.Visible = True
            txtNomeMenu.Focus()
            Return False
        Else
            ErrorProvider1.SetError(txtNomeMenu, "")
            lblErr.Text = ""
            lblErr.Visible = False
        End If
        Return True
    End Function

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub
End Class
