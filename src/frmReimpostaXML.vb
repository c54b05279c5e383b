''' <summary>
''' Each flag has its own SI/NO pair in a separate panel, so only one choice per pair can be
''' checked, and neither starts checked. A confirm button does not close the dialog, so several
''' flags can be reset one after another.
''' </summary>
Public Class frmReimpostaXML

    Private Sub Button1_Click(sender As Object, e As EventArgs)

        'Annullo tutte le modifiche
        Me.Close()
    End Sub

    Private Sub frmReimpostaXML_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Sends the created flag; if neither radio button is checked, it warns and sends nothing.
    ''' </summary>
    Private Sub btnConfermaCreato_Click(sender As Object, e As EventArgs) Handles btnConfermaCreato.Click
        Dim status As Boolean
        If opzCreatoNO.Checked = False And opzCreatoSI.Checked = False Then
            MessageBox.Show("Selezionare una delle due opzioni", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' One of the pair is known to be checked here, so anything other than SI means NO and
        ' gives False.
        If opzCreatoSI.Checked = True Then
            status = True
        Else
            status = False
        End If

        ' The owner must be an ArchivioDocumenti window set when the dialog was opened; that
        ' window applies the reset.
        CType(Me.Owner, ArchivioDocumenti).ReimpostaXMLCreato(status)
    End Sub

    ''' <summary>
    ''' Same check and mapping as the created flag, for the sent pair.
    ''' </summary>
    Private Sub btnConfermaInviato_Click(sender As Object, e As EventArgs) Handles btnConfermaInviato.Click
        Dim status As Boolean
        If opzInviatoNO.Checked = False And opzInviatoSI.Checked = False Then
            MessageBox.Show("Selezionare una delle due opzioni", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If opzInviatoSI.Checked = True Then
            status = True
        Else
            status = False
        End If

        CType(Me.Owner, ArchivioDocumenti).ReimpostaXMLInviato(status)
    End Sub

    ''' <summary>
    ''' Same pattern, for the delivered pair.
    ''' </summary>
    Private Sub btnConfermaConsegnato_Click(sender As Object, e As EventArgs) Handles btnConfermaConsegnato.Click
        Dim status As Boolean
        If opzConsegnatoNo.Checked = False And opzConsegnatoSI.Checked = False Then
            MessageBox.Show("Selezionare una delle due opzioni", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If opzConsegnatoSI.Checked = True Then
            status = True
        Else
            status = False
        End If

        CType(Me.Owner, ArchivioDocumenti).ReimpostaXMLConsegnato(status)

    End Sub

    ''' <summary>
    ''' Same pattern, for the printed-document pair.
    ''' </summary>
    Private Sub btnConfermaStampato_Click(sender As Object, e As EventArgs) Handles btnConfermaStampato.Click
        Dim status As Boolean
        If opzStampatoNo.Checked = False And opzStampatoSI.Checked = False Then
            MessageBox.Show("Selezionare una delle due opzioni", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If opzStampatoSI.Checked = True Then
            status = True
        Else
            status = False
        End If

        CType(Me.Owner, ArchivioDocumenti).ReimpostaXMLStampato(status)
    End Sub
End Class
