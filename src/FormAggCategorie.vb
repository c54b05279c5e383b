Imports System.Data.SqlClient

''' <summary>
''' Dialog that moves every ARTICOLI row from one category to another: Load fills both combos, btnOK
''' checks both have text and asks for confirmation, then aggiornaCategorie runs a single UPDATE.
''' </summary>
Public Class FormAggCategorie


    ''' <summary>
    ''' Both combos are filled first, then their Text is cleared so nothing shows as selected; btnOK
    ''' rejects the blank text, which forces the user to pick both.
    ''' </summary>
    Private Sub FormAggCategorie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        Call PopolaCategoriePreced()
        Call PopolaNUovaCategoria()
        Me.cmbNuovaCategoria.Text = Nothing
        Me.cmbCategoriePrecedente.Text = Nothing
    End Sub
    ''' <summary>
    ''' Binds the combo to the CATEGORIE table, overriding the designer's DisplayMember and
    ''' ValueMember, so SelectedValue yields IDcategorie for aggiornaCategorie.
    ''' </summary>
    Sub PopolaNUovaCategoria()
        Dim argomento As String = "select * from CATEGORIE ORDER BY categoria"
        Dim nometabella As String = "CATEGORIE"

        Dim DsCategorie As DataSet = cl._DataSet(argomento, nometabella)
        With Me.cmbNuovaCategoria
            .DataSource = DsCategorie.Tables(nometabella)
            .DisplayMember = "categoria"
            .ValueMember = "IDcategorie"
        End With

    End Sub

    ''' <summary>
    ''' Items are added as plain name strings rather than bound rows, so only the name is available
    ''' later and aggiornaCategorie must look the id up again; the sentinel entry always sits at
    ''' index 0.
    ''' </summary>
    Sub PopolaCategoriePreced()

        Me.cmbCategoriePrecedente.Items.Clear()
        Me.cmbCategoriePrecedente.Items.Add("** Nessun Valore **")

        Dim argomento As String = "select * from CATEGORIE ORDER BY categoria"
        Dim nometabella As String = "CATEGORIE"
        Dim valore As String
        Dim Ds As DataSet = cl._DataSet(argomento, nometabella)
        For intcount = 0 To Ds.Tables(0).Rows.Count - 1
            valore = Ds.Tables(0).Rows(intcount).Item("categoria")
            Me.cmbCategoriePrecedente.Items.Add(valore)
        Next
    End Sub


    Public Sub aggiornaCategorie()
        Dim strArgomento As String
        Dim strcategoriaPREC As String
        Dim IDCATEGORIA As Integer
        ' SelectedValue is the IDcategorie of the row bound in PopolaNUovaCategoria.
        Dim intValoreSel As Integer = Me.cmbNuovaCategoria.SelectedValue

        strcategoriaPREC = Trim(Me.cmbCategoriePrecedente.Text)

        ' The text must match the sentinel added in PopolaCategoriePreced exactly; in that case
        ' articles whose id is 0 or NULL count as having no category.
        If Trim(Me.cmbCategoriePrecedente.Text) = "** Nessun Valore **" Then
            strArgomento = "UPDATE ARTICOLI " &
            "SET IDcategorie = '" & intValoreSel & "' " &
            "WHERE (IDcategorie = 0) OR (IDcategorie IS NULL)"
        Else
            ' Turns the chosen name back into its id; single quotes are doubled inside the
            ' literal, so O'Brien becomes O''Brien.
            IDCATEGORIA = cl.sqlScalar_str("SELECT IDcategorie from categorie where categoria = '" & strcategoriaPREC.Replace("'", "''") & "'")
            strArgomento = "UPDATE ARTICOLI " &
                       "SET IDcategorie = '" & intValoreSel & "' " &
                       "WHERE IDcategorie = '" & IDCATEGORIA & "'"
        End If
        ' The confirmation message follows this call without checking how many rows changed.
        cl.UpdateQuery(strArgomento, Nothing)

        MessageBox.Show("aggiornamento eseguito!")
    End Sub

    ''' <summary>
    ''' Moves every ARTICOLI_CLIENTE row from VAT code intIDCodIva1 to intIDCodIva2, with no company
    ''' filter and no price recalculation.
    ''' </summary>
    Public Sub SQL_AggiornaAliquoteARTICOLI_CLIENTE(intIDCodIva1 As Integer, intIDCodIva2 As Integer)
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim strAliqIva As String = Convert.ToString(SQL_RicavaAliqIva(intIDCodIva2))
        ' A decimal comma becomes a dot so the rate can sit in the SQL text as a numeric literal,
        ' e.g. 22,5 becomes 22.5.
        strAliqIva = strAliqIva.ToString.Replace(",", ".")

        Dim argomento As String = "UPDATE ARTICOLI_CLIENTE " &
                "SET [IDCodiceIva] = '" & intIDCodIva2 & "' " &
                "WHERE  IDCodiceIva ='" & intIDCodIva1 & "'"

        Dim oCmd As New SqlCommand(argomento, cn)

        ' Lancio la query di aggiornamento
        Try
            oCmd.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub
    Public Sub SQL_AggiornaAliquote(intIDCodIva1 As Integer, intIDCodIva2 As Integer)
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim strAliqIva As String = Convert.ToString(SQL_RicavaAliqIva(intIDCodIva2))
        strAliqIva = strAliqIva.ToString.Replace(",", ".")
        ' Only rows of the current company that have the old code are changed; for example
        ' PrezzoFornitore 100 at rate 22 gives 100 + (100*22)/100 = 122 as PrezzoFornitoreIvato.
        Dim argomento As String = "UPDATE ARTICOLI " &
            "SET [IDCodiceIva] = '" & intIDCodIva2 & "', PrezzoFornitoreIvato = [PrezzoFornitore] + (([PrezzoFornitore]* " & strAliqIva & ") /100), AliquotaIva = '" & strAliqIva & "' " &
            "WHERE IDAzienda = '" & VariabiliGlobali.intIDAziendaCorrente & "' AND IDCodiceIva ='" & intIDCodIva1 & "'"
        Dim oCmd As New SqlCommand(argomento, cn)

        ' Lancio la query di aggiornamento
        Try
            oCmd.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub
    Public Sub SQL_AggiornaAliquoteInListini(intIDCodIva1 As Integer, intIDCodIva2 As Integer)
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim strAliqIva As String = Convert.ToString(SQL_RicavaAliqIva(intIDCodIva2))
        strAliqIva = strAliqIva.ToString.Replace(",", ".")
        ' Same formula for price lists across all companies: Prezzo 50 at rate 10 gives
        ' PrezzoIvato 55.
        Dim argomento As String = "UPDATE TabListiniPrezzi " &
            "SET [IDCodiceIva] = '" & intIDCodIva2 & "', PrezzoIvato = [Prezzo] + (([Prezzo]* " & strAliqIva & ") /100) " &
            "WHERE IDCodiceIva ='" & intIDCodIva1 & "'"
        Dim oCmd As New SqlCommand(argomento, cn)

        ' Lancio la query di aggiornamento
        Try
            oCmd.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' intElementoSel is reset before the category list opens, and the combo is rebound afterwards
    ''' so categories added there appear in it.
    ''' </summary>
    Private Sub btnElencoCategorie_Click(sender As Object, e As EventArgs) Handles btnElencoCategorie.Click
        intElementoSel = 0
        Dim strPrecedente As String = Me.cmbNuovaCategoria.Text
        Call AperturaForm.visCategoria()
        Call PopolaNUovaCategoria()
        ' If intElementoSel is still 0 after the list closes, the combo keeps its current text, or
        ' is cleared when that text is empty.
        If intElementoSel = Nothing Or intElementoSel = 0 Then
            If VerificaLunghezzaNulla.Len2(strPrecedente) = 0 Then
                Me.cmbNuovaCategoria.Text = Nothing
                Exit Sub
            Else
                Me.cmbNuovaCategoria.Text = strPrecedente
                Exit Sub
            End If

        End If
        ' Otherwise intElementoSel is treated as an IDcategorie and selects the matching bound
        ' row.
        Me.cmbNuovaCategoria.SelectedValue = intElementoSel

    End Sub


    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' This also catches the blank state that Load leaves, so no update runs until both combos
        ' show a value.
        If VerificaLunghezzaNulla.Len2(Me.cmbCategoriePrecedente.Text) = 0 Or VerificaLunghezzaNulla.Len2(Me.cmbNuovaCategoria.Text) = 0 Then
            MessageBox.Show("Valori selezionati non corretti", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Only Yes runs the update; No returns without closing the dialog.
        Dim Risposta As String = MessageBox.Show("Procedere con l'operazione?", "conferma", MessageBoxButtons.YesNo)
        Select Case Risposta
            Case vbYes
                Call aggiornaCategorie()
            Case vbNo

                Exit Select
        End Select

    End Sub
End Class
