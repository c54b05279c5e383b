Imports System
Imports System.ComponentModel
Imports System.IO.Path
Imports System.Windows.Forms
Imports System.Xml
Imports System.Xml.Serialization
Imports Saraff.Twain


''' <summary>
''' Contiene il codice per la funzionalita di generazione xml e invio delle fatture selezionate
''' </summary>
''' <remarks></remarks>
Partial Public Class GenFattSelezionate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a readable label for the current document, for messages about missing prices. The
    ''' number comes from strNumerazione first, then strNumeroDocumento with strNumSec, then
    ''' intIDDocumento. It is prefixed by strDescrizioneDoc, or by "Documento" when that is empty.
    ''' </summary>
    Private Function CreaRiferimentoDocumentoPrezzoZero() As String
        Try
            ' strNumerazione takes priority. When it is non-empty, strNumeroDocumento and
            ' strNumSec are never read.
            Dim numeroDocumento As String = SafeText(clFatt.strNumerazione).Trim
            If Len2(numeroDocumento) = 0 Then
                'Il numero documento non è valorizzato, valorizzo una stringa parziale da utilizzare per il messaggio di errore 
                numeroDocumento = SafeText(clFatt.strNumeroDocumento).Trim
                ' The secondary numbering is appended after a slash only when it is non-empty. For
                ' example, "12" and "A" give "12/A", while "12" and an empty value stay "12".
                Dim ulterioreNumerazione As String = SafeText(clFatt.strNumSec).Trim
                If Len2(ulterioreNumerazione) <> 0 Then
                    numeroDocumento = numeroDocumento & "/" & ulterioreNumerazione
                End If
            End If
            ' This is checked again after the fallback, because both number fields may be empty.
            ' With intIDDocumento = 57 the label becomes "ID documento 57", so the result is never
            ' left without some identifier.
            If Len2(numeroDocumento) = 0 Then numeroDocumento = "ID documento " & intIDDocumento.ToString()

            Dim descrizione As String = SafeText(clFatt.strDescrizioneDoc).Trim
            If Len2(descrizione) <> 0 Then
                ' For example, a description "Fattura" and number "12/A" give "Fattura: 12/A".
                Return descrizione & ": " & numeroDocumento
            End If

            ' With no description, the same ID example reads "Documento: ID documento 57".
            Return "Documento: " & numeroDocumento

        Catch ex As Exception
            ' The error is logged before it is wrapped, so the original exception is recorded even
            ' if the caller handles the new one silently.
            LogErrore(ex)
            ' Callers always receive an InvalidOperationException with the original error kept as
            ' InnerException, whatever failed inside the Try.
            Throw New InvalidOperationException("Errore durante la composizione del riferimento del documento con prezzi mancanti.", ex)
        End Try
    End Function
End Class
