''' <summary>
''' Dialog that stores a one-letter edition code ("s", "f" or "e") through PannelloPrincipale and
''' writes the edition's name into its owner's label, then closes.
''' </summary>
Public Class Valuta_Versioni

    Private Sub Valuta_Versioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Each click handler also handles the panel's labels, so a click anywhere on the edition's
    ''' panel picks it. The code is stored before the owner cast, so it stays set even if that cast
    ''' fails.
    ''' </summary>
    Private Sub btnVesSmart_Click(sender As Object, e As EventArgs) Handles btnVerSmart.Click, lblSmart3.Click, lblSmart2.Click, lblSmart1.Click
        PannelloPrincipale.VersioneDemoSceltaAvvio = "s"
        ' The Owner must be a PannelloPrincipale. If no owner is set, the cast yields Nothing and
        ' the label access throws; any other owner type throws InvalidCastException.
        DirectCast(Me.Owner, PannelloPrincipale).lblNomeVersioneSelezionata.Text = "** Versione Smart **"
        Me.Close()
    End Sub

    Private Sub btnVesFull_Click(sender As Object, e As EventArgs) Handles btnVerFull.Click, lblFull3.Click, lblFull2.Click, lblFull1.Click
        ' "f" selects Full, matching "s" for Smart and "e" for Enterprise.
        PannelloPrincipale.VersioneDemoSceltaAvvio = "f"
        DirectCast(Me.Owner, PannelloPrincipale).lblNomeVersioneSelezionata.Text = "** Versione Full **"
        Me.Close()
    End Sub

    'QUESTA PER LA VERSIONE COMPLETA TUTTE LE FUNZIONI
    Private Sub btnVerEnterprise_Click(sender As Object, e As EventArgs) Handles btnVerEnterprise.Click, lblEnterprise1.Click, lblEnterprise2.Click, lblEnterprise3.Click
        PannelloPrincipale.VersioneDemoSceltaAvvio = "e"
        DirectCast(Me.Owner, PannelloPrincipale).lblNomeVersioneSelezionata.Text = "** Versione Enterprise **"
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moving from the panel onto one of its labels raises the panel's MouseLeave (which whitens
    ''' everything) and then the label's MouseMove, which brings the highlight back at once.
    ''' </summary>
    Private Sub lblSmart3_MouseMove(sender As Object, e As MouseEventArgs) Handles lblSmart3.MouseMove, lblSmart2.MouseMove, lblSmart1.MouseMove, btnVerSmart.MouseMove
        lblSmart1.BackColor = Color.LightSkyBlue
        lblSmart2.BackColor = Color.LightSkyBlue
        lblSmart3.BackColor = Color.LightSkyBlue
        btnVerSmart.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub lblSmart3_MouseLeave(sender As Object, e As EventArgs) Handles lblSmart3.MouseLeave, lblSmart2.MouseLeave, lblSmart1.MouseLeave, btnVerSmart.MouseLeave
        ' Labels start Transparent in the designer but are reset to White here; on the panel's
        ' white background they look the same.
        lblSmart1.BackColor = Color.White
        lblSmart2.BackColor = Color.White
        lblSmart3.BackColor = Color.White
        btnVerSmart.BackColor = Color.White
    End Sub

    Private Sub lblFull3_MouseMove(sender As Object, e As MouseEventArgs) Handles lblFull3.MouseMove, lblFull2.MouseMove, lblFull1.MouseMove, btnVerFull.MouseMove
        lblFull1.BackColor = Color.LightSkyBlue
        lblFull2.BackColor = Color.LightSkyBlue
        lblFull3.BackColor = Color.LightSkyBlue
        btnVerFull.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub lblFull3_MouseLeave(sender As Object, e As EventArgs) Handles lblFull3.MouseLeave, lblFull2.MouseLeave, lblFull1.MouseLeave, btnVerFull.MouseLeave
        lblFull1.BackColor = Color.White
        lblFull2.BackColor = Color.White
        lblFull3.BackColor = Color.White
        btnVerFull.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The Enterprise pair repeats the Smart and Full hover logic for its own panel and labels.
    ''' </summary>
    Private Sub lblEnterprise3_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEnterprise3.MouseMove, lblEnterprise2.MouseMove, lblEnterprise1.MouseMove, btnVerEnterprise.MouseMove
        lblEnterprise1.BackColor = Color.LightSkyBlue
        lblEnterprise2.BackColor = Color.LightSkyBlue
        lblEnterprise3.BackColor = Color.LightSkyBlue
        btnVerEnterprise.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub lblEnterprise3_MouseLeave(sender As Object, e As EventArgs) Handles lblEnterprise3.MouseLeave, lblEnterprise2.MouseLeave, lblEnterprise1.MouseLeave, btnVerEnterprise.MouseLeave
        lblEnterprise1.BackColor = Color.White
        lblEnterprise2.BackColor = Color.White
        lblEnterprise3.BackColor = Color.White
        btnVerEnterprise.BackColor = Color.White
    End Sub
End Class
