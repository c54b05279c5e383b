''' <summary>
''' Lets the user choose a reference supplier for one article and send it back to the calling form
''' for one document row. Inizializza must run first. It stores the caller, article ID and row
''' number, and loads the grid once with the filter handlers gated off. If the article has no
''' recorded suppliers, it switches to the full supplier list. filtraRecod fills the grid from the
''' article's movement records or from the supplier registry, narrowed by the typed name prefix. A
''' double-click returns the selected ID and name to the owner and closes the window.
''' </summary>
Public Class frmModFornRif

    Dim intIDArticolo As Integer
    Dim numRigaDettDoc As Integer

    Dim intIDFornitore As Integer
    Dim strFornitore As String

    ''' <summary>
    ''' Its Name selects which owner type receives the choice; the result is delivered through
    ''' Me.Owner, which is cast to that type.
    ''' </summary>
    Dim NomeFormAttivo As Form
    ''' <summary>
    ''' Kept False during the first load so the handlers below do not start extra queries while the
    ''' form is being set up.
    ''' </summary>
    Dim bitAvviaFIltro As Boolean

    Private Sub frmModFornRif_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub

    Public Sub Inizializza(frm As Form, _intIDArticolo As Integer, intnumRiga As Integer)

        visAllFornitori.Checked = False

        Me.Size = New System.Drawing.Size(400, 400)
        Me.dgFornitori.ScrollBars = System.Windows.Forms.ScrollBars.Vertical

        NomeFormAttivo = frm
        intIDArticolo = _intIDArticolo
        numRigaDettDoc = intnumRiga

        bitAvviaFIltro = False
        filtraRecod()
        bitAvviaFIltro = True

        ' The explicit reload is needed because the option handler listens to Click, which setting
        ' Checked in code does not raise.
        If dgFornitori.RowCount = 0 Then
            visAllFornitori.Checked = True
            filtraRecod()
        End If
    End Sub

    Sub filtraRecod()
        Dim sb As New System.Text.StringBuilder()

        ' Unbinding first empties the grid before the new DataSet is attached.
        dgFornitori.DataSource = Nothing
        dgFornitori.DataMember = Nothing
        If visAllFornitori.Checked = False Then

            ' Typing "ros" produces LIKE 'ros%', a prefix match on the name.
            If Trim(txtCercaXRagSociale.Text) <> String.Empty Then
                sb.Append(" AND (NomeFornitoreRiferimento LIKE '" & Trim(Apici(txtCercaXRagSociale.Text)) & "%') ")
            End If

            Dim ds2 As New DataSet
            Dim strCerca2 As String
            ' The name clause is repeated in each of the four OR branches because AND binds
            ' tighter than OR, so a single clause at the end would filter only the last document
            ' type. GROUP BY lists each supplier once, however many movements it has.
            strCerca2 = " SELECT IdFornitoreRiferimento , NomeFornitoreRiferimento  FROM  MovimentazioneArticoli " &
                    " WHERE  (IDArticolo = '" & intIDArticolo & "') AND (IdFornitoreRiferimento IS NOT NULL) AND (IDTipoDoc = 10) " & sb.ToString.Substring(0) & " OR  " &
                   " (IDArticolo = '" & intIDArticolo & "') AND (IdFornitoreRiferimento IS NOT NULL) AND (IDTipoDoc = 11) " & sb.ToString.Substring(0) &
                   " OR  " &
                   " (IDArticolo = '" & intIDArticolo & "') AND (IdFornitoreRiferimento IS NOT NULL) AND (IDTipoDoc = 15) " & sb.ToString.Substring(0) &
                   " OR  " &
                   " (IDArticolo = '" & intIDArticolo & "') AND (IdFornitoreRiferimento IS NOT NULL) AND (IDTipoDoc = 16) " & sb.ToString.Substring(0) &
                   " GROUP BY NomeFornitoreRiferimento, IdFornitoreRiferimento "

            ds2 = cl._DataSet(strCerca2, "MovimentazioneArticoli")

            dgFornitori.AutoGenerateColumns = False
            dgFornitori.DataSource = ds2
            dgFornitori.DataMember = "MovimentazioneArticoli"
        Else
            Dim ds As New DataSet
            Dim bitFornitore As Boolean = True
            Dim strQueryRicerca As String
            Dim bitElimina As Boolean = True

            ' A Boolean joined to a string becomes "True", so disabled records are excluded and
            ' only rows flagged as suppliers are kept.
            strQueryRicerca = " AND bitDisabilita <> '" & bitElimina & "' "

            If Trim(txtCercaXRagSociale.Text) <> String.Empty Then
                sb.Append(" AND (DescrizioneNominativo LIKE '" & Trim(Apici(txtCercaXRagSociale.Text)) & "%') ")
            End If

            ' Aliases match the column names of the movement query, so both result sets share one
            ' grid layout.
            Dim strCerca As String = "SELECT (IDAnagrafica) as IdFornitoreRiferimento, (DescrizioneNominativo) as NomeFornitoreRiferimento From ANAGRAFICA WHERE IDAnagrafica > '0' " & strQueryRicerca & " AND bitFornitore = '" & bitFornitore & "' " & sb.ToString.Substring(0) & "  ORDER BY DescrizioneNominativo"
            ds = cl._DataSet(strCerca, "ANAGRAFICA")

            dgFornitori.AutoGenerateColumns = False
            dgFornitori.DataSource = ds
            dgFornitori.DataMember = "ANAGRAFICA"

        End If

    End Sub

    Private Sub dgMagazzini_DoubleClick(sender As Object, e As EventArgs) Handles dgFornitori.DoubleClick
        AggiornaInDatagrid()
    End Sub

    Sub AggiornaInDatagrid()

        'Cerca l'ID del fornitore selziionato
        If dgFornitori.Rows.Count = 0 Then Exit Sub

        Dim rw As Integer
        ' Uses the current row, not the position of the double-click.
        rw = dgFornitori.CurrentRow.Index

        intIDFornitore = dgFornitori.Item("col_IdFornitoreRiferimento", rw).Value

        strFornitore = dgFornitori.Item("colNomeFornitoreRiferimento", rw).Value.ToString

        ' For a caller name not listed here, nothing is sent back, but the form still closes.
        Select Case NomeFormAttivo.Name
            Case "Form_Documenti"
                DirectCast(Me.Owner, Form_Documenti).ModificaFornitoreRifInDg(intIDFornitore, strFornitore, numRigaDettDoc)
            Case "frmArtSottoscortaPerOrdine"
                DirectCast(Me.Owner, frmArtSottoscortaPerOrdine).ModificaFornitoreRifInDg(intIDFornitore, strFornitore, numRigaDettDoc)
            Case "VBTouch_Screen"
                DirectCast(Me.Owner, VBTouch_Screen).ModificaFornitoreRifInDg(intIDFornitore, strFornitore, numRigaDettDoc)
        End Select

        'Chiude il form
        Me.Close()

    End Sub

    Private Sub txtCercaXRagSociale_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXRagSociale.TextChanged
        If bitAvviaFIltro = True Then
            filtraRecod()
        End If
    End Sub

    ''' <summary>
    ''' Bound to Click on both options, so only a user switch reloads the grid and returns focus to
    ''' the search box.
    ''' </summary>
    Private Sub visFornitoriArt_CheckedChanged(sender As Object, e As EventArgs) Handles visAllFornitori.Click, visFornitoriArt.Click
        If bitAvviaFIltro = True Then
            filtraRecod()
            txtCercaXRagSociale.Focus()
        End If
    End Sub

    Private Sub frmModFornRif_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        txtCercaXRagSociale.Focus()
    End Sub

End Class
