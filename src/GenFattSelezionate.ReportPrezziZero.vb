Imports System.Text

''' <summary>
''' Report dei documenti con righe a prezzo zero, raccolti durante la generazione delle fatture
''' elettroniche (RegistraDocumentoConPrezziZero) e mostrati a fine operazione.
''' </summary>
Partial Public Class GenFattSelezionate
    Inherits System.Windows.Forms.Form

    'Gestione dei 5 sconti attivi (1 = attivi); 0: solo Sconto1..3 come prima
    Private _5scontiAttiviFattElettr As Integer

    ''' <summary>
    ''' Riporta lo stato della verifica preventiva a quello iniziale: nessun report creato e
    ''' nessun documento con prezzi zero registrato.
    ''' </summary>
    Private Sub AzzeraStatoVerificaPreventivaPrezziZero()
        _reportPrezziZeroCreatoPreventivamente = False
        _percorsoReportPrezziZeroPreventivo = ""
        _firmaReportPrezziZeroPreventivo = ""
        _documentiConPrezzoZero.Clear()
    End Sub

    ''' <summary>
    ''' Registra il documento corrente con le sue righe a prezzo zero; senza righe non fa nulla.
    ''' </summary>
    Private Sub RegistraDocumentoConPrezziZero(ByVal righe As List(Of RigaPrezzoZero))
        If righe Is Nothing OrElse righe.Count = 0 Then Exit Sub
        Dim doc As New DocumentoPrezzoZero With {
            .IDDocumento = intIDDocumento,
            .RiferimentoDocumento = CreaRiferimentoDocumentoPrezzoZero(),
            .DataDocumento = clFatt.strDataDOc,
            .Cliente = SafeText(clFatt.strDenominazione).Trim}
        doc.Righe.AddRange(righe)
        _documentiConPrezzoZero.Add(doc)
    End Sub

    ''' <summary>
    ''' Firma del contenuto del report: documenti e righe nell'ordine registrato, così due elenchi
    ''' diversi danno firme diverse.
    ''' </summary>
    Private Function CreaFirmaReportPrezziZero() As String
        Dim sb As New StringBuilder
        For Each doc As DocumentoPrezzoZero In _documentiConPrezzoZero
            sb.Append(doc.IDDocumento).Append(":")
            For Each riga As RigaPrezzoZero In doc.Righe
                sb.Append(riga.NumeroRiga).Append(",")
            Next
            sb.Append(";")
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Scrive il report degli articoli senza prezzo in un file di testo nella cartella temporanea
    ''' e lo mostra all'utente.
    ''' </summary>
    Private Sub MostraReportPrezziZero()
        Dim sb As New StringBuilder
        sb.AppendLine("Documenti con articoli senza prezzo")
        sb.AppendLine()
        For Each doc As DocumentoPrezzoZero In _documentiConPrezzoZero
            sb.AppendLine(doc.RiferimentoDocumento & " del " & doc.DataDocumento.ToShortDateString & " - " & doc.Cliente)
            For Each riga As RigaPrezzoZero In doc.Righe
                sb.AppendLine("   Riga " & riga.NumeroRiga & ": " & riga.CodiceArticolo & " " & riga.Descrizione)
            Next
        Next
        Dim percorso As String = IO.Path.Combine(IO.Path.GetTempPath(), "ReportPrezziZero_" & Format(Now, "yyyyMMdd_HHmmss") & ".txt")
        IO.File.WriteAllText(percorso, sb.ToString)
        MessageBox.Show(sb.ToString & vbCrLf & "Report salvato in: " & percorso, "Articoli senza prezzo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

End Class
