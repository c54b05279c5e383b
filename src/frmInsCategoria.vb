' Adds a category to a parent menu. The user picks a category from a combo box filled from the
' CATEGORIE table, and the chosen ID is copied into a text box. The add button writes a Categorie
' row through the cloud service, using the next index for that parent, and then has the owning
' OrdiniWeb form rebuild its category submenu. The bitFiltra flag is cleared whenever the combo is
' rebound, so the change handler ignores the selection events that rebinding raises.
Imports System.Data.SqlClient
Imports System.Math
Imports ClosedXML.Excel
Imports Microsoft.SqlServer
Imports Microsoft.Win32
Public Class frmInsCategoria
    Dim cloud As New cloud.teldadex.www.Service1
    ''' <summary>
    ''' Must be set by the caller before adding, because it scopes both the MAX(indice) lookup and
    ''' the inserted row.
    ''' </summary>
    Public idMenuPadre As String
    Private indice As Integer
    Private bitFiltra As Boolean
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click


        Dim id As Integer = 0

        If Len2(txtIDCategLocale.Text) = 0 Then
            MessageBox.Show("Categoria non selezionata dall'archivio!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            id = Convert.ToInt32(txtIDCategLocale.Text)
        End If

        If Len2(cmbCat.Text) = 0 Then
            MessageBox.Show("Nome categoria non valido!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim nome As String = Trim(cmbCat.Text)

        '--- Inserisci nella Tabella Categorie
        indice = cloud._scalar_int("SELECT MAX(indice) AS UltimoID FROM Categorie  WHERE (idMenuPadre = '" & idMenuPadre & "')")
        ' The new row goes after the last one, so if the highest indice under this parent is 4,
        ' the new category gets 5.
        indice += 1

        Dim sSql As String = "INSERT INTO Categorie(idMenuPadre, nomeCateg, indice, IDCategLocale) VALUES ('" & Trim(idMenuPadre) & "', '" & Apici(nome) & "', '" & indice & "', '" & id & "')"
        cloud._sqlCommand(sSql)

        ' The form must be shown with an OrdiniWeb owner, or this implicit conversion fails after
        ' the row has already been inserted.
        Dim menu As OrdiniWeb = Owner
        menu.PopolaSottomenuCategorie(idMenuPadre)

        ' Clearing both fields readies the form for the next insert.
        cmbCat.Text = Nothing
        txtIDCategLocale.Text = Nothing
        cmbCat.Focus()
    End Sub

    Private Sub btnViewCat_Click(sender As Object, e As EventArgs) Handles btnViewCat.Click
        Try

            intElementoSel = 0
            visCategoria()

            ' The typed text and ID are captured here because PopolaNomeCategoria rebinds the
            ' combo, which replaces its text.
            Dim nome As String = Trim(cmbCat.Text)
            Dim id As String = Trim(txtIDCategLocale.Text)

            bitFiltra = False
            PopolaNomeCategoria()
            bitFiltra = True

            ' If intElementoSel is still 0, nothing was picked, so the values captured before the
            ' reload are restored.
            If intElementoSel = 0 Or intElementoSel = 0 Then

                If Len2(nome) = 0 Then
                    cmbCat.Text = Nothing
                    txtIDCategLocale.Text = Nothing
                Else
                    cmbCat.Text = nome
                    txtIDCategLocale.Text = id
                End If
            Else
                cmbCat.Text = cl.sqlScalar_str("SELECT categoria FROM CATEGORIE WHERE IDcategorie='" & intElementoSel & "'")
                txtIDCategLocale.Text = intElementoSel.ToString()

            End If

        Catch ex As Exception
            ' The flag is restored on failure so the combo goes on copying its ID afterwards.
            bitFiltra = True
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmInsCategoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bitFiltra = False
        PopolaNomeCategoria()
        ' Binding selects the first row, so the text is cleared to start the form empty.
        cmbCat.Text = Nothing
        bitFiltra = True
        Me.ActiveControl = cmbCat
    End Sub

    Public Sub PopolaNomeCategoria()
        Dim sSql As String = "SELECT IDcategorie, categoria FROM CATEGORIE Order by categoria "

        Dim ds As DataSet = cl._DataSet(sSql, "CATEGORIE")

        ' SelectedValue in the change handler returns the IDcategorie column set here.
        cmbCat.DataSource = ds.Tables("CATEGORIE")
        cmbCat.DisplayMember = "categoria"
        cmbCat.ValueMember = "IDcategorie"
    End Sub

    Private Sub cmbCat_GotFocus(sender As Object, e As EventArgs) Handles cmbCat.GotFocus
        YellowColor(cmbCat)
    End Sub

    Private Sub cmbCat_LostFocus(sender As Object, e As EventArgs) Handles cmbCat.LostFocus
        WhiteColor(cmbCat)
    End Sub

    Private Sub cmbCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCat.SelectedIndexChanged
        If Not bitFiltra Then
            Exit Sub
        End If
        If Len2(cmbCat.Text) = 0 Then
            txtIDCategLocale.Text = Nothing
            Exit Sub
        End If
        ' The selected row's IDcategorie goes into the ID box, which btnAdd converts to Int32 and
        ' stores as IDCategLocale.
        txtIDCategLocale.Text = cmbCat.SelectedValue
    End Sub
End Class
