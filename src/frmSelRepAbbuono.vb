''' <summary>
''' On load, reads each of the four department VAT rates from ARTICOLI_REPARTI and writes it into
''' the matching button's caption. Any of the four buttons then passes its Tag number to the owning
''' sales screen as a discount line and closes the dialog.
''' </summary>
Public Class frmSelRepAbbuono

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        Dim aliq1 As Integer
        Dim aliq2 As Integer
        Dim aliq3 As Integer
        Dim aliq4 As Integer

        ' The decimal rate becomes an Integer, so fractional rates are rounded half to even, e.g.
        ' 4.5 shows as 4.
        aliq1 = CType(cl._sqlScalar_dec("SELECT Aliquota FROM ARTICOLI_REPARTI WHERE NumReparto = '1'"), Integer)

        aliq2 = CType(cl._sqlScalar_dec("SELECT Aliquota FROM ARTICOLI_REPARTI WHERE NumReparto = '2'"), Integer)

        aliq3 = CType(cl._sqlScalar_dec("SELECT Aliquota FROM ARTICOLI_REPARTI WHERE NumReparto = '3'"), Integer)

        aliq4 = CType(cl._sqlScalar_dec("SELECT Aliquota FROM ARTICOLI_REPARTI WHERE NumReparto = '4'"), Integer)

        ' For an Integer, comparing with Nothing means comparing with zero, so a 0% rate leaves
        ' the designer caption unchanged.
        If aliq1 <> Nothing Then
            btnRep1.Text = "Reparto 1 " & vbCrLf & Convert.ToString(aliq1) & "%"
        End If

        If aliq2 <> Nothing Then
            btnRep2.Text = "Reparto 2 " & vbCrLf & Convert.ToString(aliq2) & "%"
        End If

        If aliq3 <> Nothing Then
            btnRep3.Text = "Reparto 3 " & vbCrLf & Convert.ToString(aliq3) & "%"
        End If

        If aliq4 <> Nothing Then
            btnRep4.Text = "Reparto 4 " & vbCrLf & Convert.ToString(aliq4) & "%"
        End If

    End Sub
    Private Sub btnRep_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRep1.Click, btnRep2.Click, btnRep3.Click, btnRep4.Click
        Dim btn As Button = TryCast(sender, Button)
        If btn IsNot Nothing Then
            ' The designer sets Tag to the strings "1" to "4", matching each button's department
            ' number.
            Dim reparto As Integer = CInt(btn.Tag)
            If Me.Owner.Name = "VBTouch_Screen" Then
                CType(Me.Owner, VBTouch_Screen).InsArticoloreparto(reparto, "- ABBUONO ")
            End If
        End If
        ' The dialog closes whether or not a line was added.
        Me.Close()
    End Sub

End Class
