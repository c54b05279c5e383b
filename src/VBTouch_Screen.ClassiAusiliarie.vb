Imports System.Management
Imports System.Data.OleDb
Imports Microsoft.Win32

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds helpers for the touch sales screen: av.mr turns YYMMDD text into a date, and aw holds
    ''' a pending barcode text plus the screen whose barcode field it clears and refocuses.
    ''' DatiPagamentoECR groups the settings of one payment mode.
    ''' </summary>
    Private Delegate Sub LoadComboBoxDelegate()

    Partial Friend NotInheritable Class av

        ''' <summary>
        ''' Returns Nothing rather than throwing for blank, short, non-numeric or impossible input,
        ''' so callers only need a HasValue check; characters after the sixth are ignored.
        ''' </summary>
        Friend Function mr(ByVal testoYYMMDD As String) As Date?
            If String.IsNullOrWhiteSpace(testoYYMMDD) Then
                Return Nothing
            End If

            testoYYMMDD = testoYYMMDD.Trim()
            If testoYYMMDD.Length < 6 Then
                Return Nothing
            End If

            testoYYMMDD = testoYYMMDD.Substring(0, 6)

            Dim anno As Integer = 0
            Dim mese As Integer = 0
            Dim giorno As Integer = 0

            If Not Integer.TryParse(testoYYMMDD.Substring(0, 2), anno) Then
                Return Nothing
            End If
            If Not Integer.TryParse(testoYYMMDD.Substring(2, 2), mese) Then
                Return Nothing
            End If
            If Not Integer.TryParse(testoYYMMDD.Substring(4, 2), giorno) Then
                Return Nothing
            End If

            Try
                ' Two-digit years always map into 2000–2099, so 24 becomes 2024.
                Dim annoCompleto As Integer = 2000 + anno
                ' A day of 00 means the last day of the month, so 240200 gives 29 February 2024;
                ' the month is checked first because DaysInMonth rejects months outside 1–12.
                If giorno = 0 Then
                    If mese < 1 OrElse mese > 12 Then
                        Return Nothing
                    End If
                    giorno = Date.DaysInMonth(annoCompleto, mese)
                End If
                ' Impossible dates such as 230230 make the Date constructor throw, and the Catch
                ' turns that into Nothing.
                Dim data As New Date(annoCompleto, mese, giorno)
                If data.Year < 1753 Then
                    Return Nothing
                End If
                Return data.Date
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
    End Class

    Friend NotInheritable Class aw
        Public no As String
        Public np As VBTouch_Screen

        ''' <summary>
        ''' Copies only the barcode text; np stays unset and must be assigned before nq is called.
        ''' </summary>
        Public Sub New(ByVal origine As aw)
            If origine IsNot Nothing Then
                no = origine.no
            End If
        End Sub

        Friend Sub nq()
            np.txtBarcode.Text = Nothing
            no = Nothing
            np.txtBarcode.Focus()
        End Sub
    End Class

    Private Structure DatiPagamentoECR
        Public IDModPagamento As Integer
        Public DescrizioneModalita As String
        Public TipoPagamento As String
        Public CodificaMP As String
        Public Comando As String
        Public UsaImportoVersato As Boolean
    End Structure

    Public Delegate Sub _VerSottoScorta()

End Class
