''' <summary>
''' Lets the user assign a category name to the category button numbered intIDPulsante, which the
''' caller must set before the form loads, and the form needs an Owner of type VBTouch_Screen. Load
''' reads the button's current category from ARTICOLI_POS_VB, and the search button may replace the
''' text with a name from CATEGORIE. The text box warns while the name is over 26 characters.
''' Confirming updates or inserts the button's row, reloads the owner's category buttons and closes.
''' </summary>
Public Class frmInsCateg

    ''' <summary>
    ''' Button position, used as the IDPulsante filter in every query here; Load reads it, so it
    ''' must be set before the form is shown.
    ''' </summary>
    Public intIDPulsante As Integer

    Private Sub frmInsCateg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtIDBtnCat.Text = intIDPulsante
        ' Only the row flagged bitCategPos = 'True' for this button is treated as its category
        ' row.
        Dim strDescrBtnCateg As String = cl.sqlScalar_str("SELECT categoria FROM ARTICOLI_POS_VB WHERE IDPulsante = '" & intIDPulsante & "' AND bitCategPos = 'True'").ToString
        'mostro la descrizione presa da categorie!
        txtAggiornaPulsCateg.Text = Trim(strDescrBtnCateg)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSelCategorie_Click(sender As Object, e As EventArgs) Handles btnSelCategorie.Click
        Try
            ' Reset first, so a value still 0 after visCategoria returns means no category was
            ' picked and the typed text is kept.
            intElementoSel = 0
            visCategoria()
            Dim strCategoria As String = Trim(txtAggiornaPulsCateg.Text) 'aggiungo questo per vedere se funziona in lista prodotti
            If intElementoSel = 0 Or intElementoSel = 0 Then
                'con lista prodotti passo per la descrizione
                If Len2(strCategoria) = 0 Then
                    txtAggiornaPulsCateg.Text = Nothing
                Else
                    txtAggiornaPulsCateg.Text = strCategoria
                End If
            Else
                Dim strDescrBtnCateg As String = cl.sqlScalar_str("SELECT categoria FROM CATEGORIE WHERE IDcategorie = '" & intElementoSel & "'").ToString
                'mostro la descrizione presa da categorie!
                txtAggiornaPulsCateg.Text = Trim(strDescrBtnCateg)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub

    Private Sub txtAggiornaPulsCateg_TextChanged(sender As Object, e As EventArgs) Handles txtAggiornaPulsCateg.TextChanged
        Dim len_npcateg As Integer
        If Len2(txtAggiornaPulsCateg.Text) = 0 Then
            len_npcateg = 0
        Else
            len_npcateg = Convert.ToInt32(txtAggiornaPulsCateg.Text.Length)
        End If
        Dim len_npcateg_ins As Integer = 26
        ' With 27 characters the warning shows, and with 26 it hides; the warning does not block
        ' saving.
        If len_npcateg > len_npcateg_ins Then
            lblMsgErrDescrCateg.Visible = True
            txtAggiornaPulsCateg.Focus() 'metto a fuoco la maschera!
        Else
            lblMsgErrDescrCateg.Visible = False
        End If

    End Sub


    Private Sub btnAssegnaTastoCategoria_Click(sender As Object, e As EventArgs) Handles btnAssegnaTastoCategoria.Click
        Dim strCategoria As String = Trim(txtAggiornaPulsCateg.Text)

        If Len2(strCategoria) = 0 Then
            MessageBox.Show("Categoria non inserita", "Errore inserimento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Exactly one existing row is updated; zero or several rows lead to a new row through
        ' SQL_RegistraInARTICOLI_POS_VB.
        Dim Vragg_cat As Integer
        Vragg_cat = cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI_POS_VB " &
                                      " WHERE(IDPulsante = '" & intIDPulsante & "' AND bitCategPos = 'True')", Nothing)

        'NOTA BENE L'article = STRING CATEGORIA

        If Vragg_cat = 1 Then

            'MODIFICO

            Dim strCategoriaSql As String = strCategoria.Replace("'", "''")
            ' Quotes are doubled so a name with an apostrophe stays inside the SQL literal;
            ' categoria and DescrBtn get the same text.
            cl._sql_comando("UPDATE ARTICOLI_POS_VB " &
                            "SET [categoria] = '" & strCategoriaSql & "' , [DescrBtn] = '" & strCategoriaSql & "' " &
                            "WHERE IDPulsante = '" & intIDPulsante & "' AND bitCategPos = 'True' ", "")
        Else

            SQL_RegistraInARTICOLI_POS_VB(intIDPulsante, Nothing, Nothing, Nothing, strCategoria, True, False, strCategoria, intIDPulsante, False, 0D, 0D)

        End If

        'RICARICO I TASTI
        CType(Owner, VBTouch_Screen).InizializzaTastiCategorie(True)

        ' Runs only after the owner's buttons are reloaded.
        Me.Close()

    End Sub

End Class
