Imports GalsaNor.Mod_creaFilePagPredefVbanco

''' <summary>
''' Dialog with four rows, one per quick-payment button. Each row has a read-only description and a
''' hidden ID text box, and the hidden box carries the chosen ID from the pick handlers to the
''' Upd_Pulsante methods that store it.
''' </summary>
Public Class dlgPulsantiPagamVB


    ''' <summary>
    ''' Closing commits nothing, because each change is stored as soon as it is picked or cleared.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Replaces the designer icon with the program-wide one, then fills each row from the stored
    ''' settings through the imported _Mostra helpers, descriptions first and IDs second.
    ''' </summary>
    Private Sub dlgPulsantiPagamVB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
        txtDescrBtn1ModPagVB.Text = _MostraDescrTipoPag1()
        txtDescrBtn2ModPagVB.Text = _MostraDescrTipoPag2()
        txtDescrBtn3ModPagVB.Text = _MostraDescrTipoPag3()
        txtDescrBtn4ModPagVB.Text = _MostraDescrTipoPag4()
        txtIDModPag1.Text = _MostraIDTipoPag1()
        txtIDModPag2.Text = _MostraIDTipoPag2()
        txtIDModPag3.Text = _MostraIDTipoPag3()
        txtIDModPag4.Text = _MostraIDTipoPag4()
    End Sub
    ''' <summary>
    ''' Picks a payment method for button 1; the handlers for buttons 2 to 4 repeat these steps on
    ''' their own row.
    ''' </summary>
    Private Sub btnModPagPredef1_Click(sender As Object, e As EventArgs) Handles btnModPagPredef1.Click
        Dim TipoPagSelezionata As String = ""

        Try
            ' The chooser returns its result through the shared intElementoSel, so it is zeroed
            ' first; otherwise a value left by an earlier pick would count as a new choice when
            ' the user closes the chooser without selecting.
            intElementoSel = 0
            TipoPagSelezionata = Trim(txtDescrBtn1ModPagVB.Text)
            visModPagamento(Me)
            ' A zero result means nothing was chosen, so the previous description is put back,
            ' trimmed, and nothing is saved.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtDescrBtn1ModPagVB.Text = TipoPagSelezionata
                Exit Sub
            End If

            ' Loads the record with the chosen ID. The loop copies every returned row, so with
            ' several rows the last one wins; with no rows both boxes keep their old values, and
            ' those are saved again below.
            Dim ds As DataSet = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento("WHERE IDModPagamento = '" & intElementoSel & "'")
            For i = 0 To ds.Tables(0).Rows.Count - 1
                txtIDModPag1.Text = CStr(ds.Tables(0).Rows(i)!IDModPagamento)
                Dim stringa As String = Trim(ds.Tables(0).Rows(i)!descrizione)
                ' Descriptions longer than 17 characters keep only the first 17, so a 20-character
                ' name loses its last 3; shorter ones pass unchanged.
                If Len2(stringa) > 17 Then
                    txtDescrBtn1ModPagVB.Text = stringa.Substring(0, 17)
                Else
                    txtDescrBtn1ModPagVB.Text = stringa
                End If
            Next
            ds = Nothing

            ' Saves at once and refreshes the owner screen. Any exception in this handler is
            ' caught and dropped, so the row keeps whatever was written before the failure.
            Upd_Pulsante1()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as button 1, for row 2.
    ''' </summary>
    Private Sub btnModPagPredef2_Click(sender As Object, e As EventArgs) Handles btnModPagPredef2.Click
        Dim TipoPagSelezionata As String = ""

        Try
            intElementoSel = 0
            TipoPagSelezionata = Trim(txtDescrBtn2ModPagVB.Text)
            visModPagamento(Me)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtDescrBtn2ModPagVB.Text = TipoPagSelezionata
                Exit Sub
            End If

            Dim ds As DataSet = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento("WHERE IDModPagamento = '" & intElementoSel & "'")
            For i = 0 To ds.Tables(0).Rows.Count - 1
                txtIDModPag2.Text = CStr(ds.Tables(0).Rows(i)!IDModPagamento)
                Dim stringa As String = Trim(ds.Tables(0).Rows(i)!descrizione)
                If Len2(stringa) > 17 Then
                    txtDescrBtn2ModPagVB.Text = stringa.Substring(0, 17)
                Else
                    txtDescrBtn2ModPagVB.Text = stringa
                End If
            Next
            ds = Nothing

            Upd_Pulsante2()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as button 1, for row 3.
    ''' </summary>
    Private Sub btnModPagPredef3_Click(sender As Object, e As EventArgs) Handles btnModPagPredef3.Click
        Dim TipoPagSelezionata As String = ""

        Try
            intElementoSel = 0
            TipoPagSelezionata = Trim(txtDescrBtn3ModPagVB.Text)
            visModPagamento(Me)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtDescrBtn3ModPagVB.Text = TipoPagSelezionata
                Exit Sub
            End If

            Dim ds As DataSet = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento("WHERE IDModPagamento = '" & intElementoSel & "'")
            For i = 0 To ds.Tables(0).Rows.Count - 1
                txtIDModPag3.Text = CStr(ds.Tables(0).Rows(i)!IDModPagamento)
                Dim stringa As String = Trim(ds.Tables(0).Rows(i)!descrizione)
                If Len2(stringa) > 17 Then
                    txtDescrBtn3ModPagVB.Text = stringa.Substring(0, 17)
                Else
                    txtDescrBtn3ModPagVB.Text = stringa
                End If
            Next
            ds = Nothing

            Upd_Pulsante3()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as button 1, for row 4.
    ''' </summary>
    Private Sub btnModPagPredef4_Click(sender As Object, e As EventArgs) Handles btnModPagPredef4.Click
        Dim TipoPagSelezionata As String = ""

        Try
            intElementoSel = 0
            TipoPagSelezionata = Trim(txtDescrBtn4ModPagVB.Text)
            visModPagamento(Me)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtDescrBtn4ModPagVB.Text = TipoPagSelezionata
                Exit Sub
            End If

            Dim ds As DataSet = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento("WHERE IDModPagamento = '" & intElementoSel & "'")
            For i = 0 To ds.Tables(0).Rows.Count - 1
                txtIDModPag4.Text = CStr(ds.Tables(0).Rows(i)!IDModPagamento)
                Dim stringa As String = Trim(ds.Tables(0).Rows(i)!descrizione)
                If Len2(stringa) > 17 Then
                    txtDescrBtn4ModPagVB.Text = stringa.Substring(0, 17)
                Else
                    txtDescrBtn4ModPagVB.Text = stringa
                End If
            Next
            ds = Nothing

            Upd_Pulsante4()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stores row 1 and reloads the owner's buttons; rows 2 to 4 have matching methods. The
    ''' description decides the branch: an empty one stores ID 0 with empty text, whatever the
    ''' hidden ID box holds.
    ''' </summary>
    Public Sub Upd_Pulsante1()
        If Len2(txtDescrBtn1ModPagVB.Text) = 0 Then
            _AggiornaIDModPag1(0)
            _AggiornaDescr1("")
        Else
            ' The hidden box's text is passed as the ID, which relies on a pick or the clear
            ' handler having filled it.
            _AggiornaIDModPag1(txtIDModPag1.Text)
            _AggiornaDescr1(Trim(txtDescrBtn1ModPagVB.Text))
        End If
        ' The owner is identified by its form Name and cast to match. It must be set when the
        ' dialog is shown, and an owner with any other name gets no refresh.
        If Me.Owner.Name = "frmSubtotaleVB" Then
            CType(Me.Owner, frmSubtotaleVB).LetturaPagamPredefiniti()
        ElseIf Me.Owner.Name = "VBTouch_Screen" Then
            CType(Me.Owner, VBTouch_Screen).LetturaPagamPredefiniti()
        End If
    End Sub
    Public Sub Upd_Pulsante2()
        If Len2(txtDescrBtn2ModPagVB.Text) = 0 Then
            _AggiornaIDModPag2(0)
            _AggiornaDescr2("")
        Else
            _AggiornaIDModPag2(txtIDModPag2.Text)
            _AggiornaDescr2(Trim(txtDescrBtn2ModPagVB.Text))
        End If
        If Me.Owner.Name = "frmSubtotaleVB" Then
            CType(Me.Owner, frmSubtotaleVB).LetturaPagamPredefiniti()
        ElseIf Me.Owner.Name = "VBTouch_Screen" Then
            CType(Me.Owner, VBTouch_Screen).LetturaPagamPredefiniti()
        End If
    End Sub
    Public Sub Upd_Pulsante3()
        If Len2(txtDescrBtn3ModPagVB.Text) = 0 Then
            _AggiornaIDModPag3(0)
            _AggiornaDescr3("")
        Else
            _AggiornaIDModPag3(txtIDModPag3.Text)
            _AggiornaDescr3(Trim(txtDescrBtn3ModPagVB.Text))
        End If
        If Me.Owner.Name = "frmSubtotaleVB" Then
            CType(Me.Owner, frmSubtotaleVB).LetturaPagamPredefiniti()
        ElseIf Me.Owner.Name = "VBTouch_Screen" Then
            CType(Me.Owner, VBTouch_Screen).LetturaPagamPredefiniti()
        End If
    End Sub
    ''' <summary>
    ''' Same rules as Upd_Pulsante1, for row 4.
    ''' </summary>
    Public Sub Upd_Pulsante4()
        If Len2(txtDescrBtn4ModPagVB.Text) = 0 Then
            _AggiornaIDModPag4(0)
            _AggiornaDescr4("")
        Else
            _AggiornaIDModPag4(txtIDModPag4.Text)
            _AggiornaDescr4(Trim(txtDescrBtn4ModPagVB.Text))
        End If
        If Me.Owner.Name = "frmSubtotaleVB" Then
            CType(Me.Owner, frmSubtotaleVB).LetturaPagamPredefiniti()
        ElseIf Me.Owner.Name = "VBTouch_Screen" Then
            CType(Me.Owner, VBTouch_Screen).LetturaPagamPredefiniti()
        End If
    End Sub


    ''' <summary>
    ''' Clears button 1 by blanking the row; Upd_Pulsante1 then sees the empty description and
    ''' stores ID 0 with empty text.
    ''' </summary>
    Private Sub lnkCancModPagPredef1_Click(sender As Object, e As EventArgs) Handles Del1.Click
        ' The integer 0 becomes the text "0" in the hidden box.
        txtIDModPag1.Text = 0
        txtDescrBtn1ModPagVB.Text = vbNullString
        Upd_Pulsante1()
    End Sub
    Private Sub lnkCancModPagPredef2_Click(sender As Object, e As EventArgs) Handles Del2.Click
        txtIDModPag2.Text = 0
        txtDescrBtn2ModPagVB.Text = vbNullString
        Upd_Pulsante2()
    End Sub
    Private Sub lnkCancModPagPredef3_Click(sender As Object, e As EventArgs) Handles Del3.Click
        txtIDModPag3.Text = 0
        txtDescrBtn3ModPagVB.Text = vbNullString
        Upd_Pulsante3()
    End Sub
    ''' <summary>
    ''' Clearing button 4 follows the same steps as button 1.
    ''' </summary>
    Private Sub lnkCancModPagPredef4_Click(sender As Object, e As EventArgs) Handles Del4.Click
        txtIDModPag4.Text = 0
        txtDescrBtn4ModPagVB.Text = vbNullString
        Upd_Pulsante4()
    End Sub

End Class
