Imports System.Windows.Forms

' Stands in for the person at the screen during a test: while it lives, each tick closes the modal
' windows the program opens (message boxes, dialogs) and keeps their text, so no test waits.
Public Class RispostaModali
    Implements IDisposable

    Private WithEvents Orologio As New Timer With {.Interval = 150}
    Public ReadOnly Testi As New List(Of String)
    ' A window of this type is left to the test, which answers it itself.
    Public Salta As Type
    ' A window the test answers itself, once each, while its tick runs: True when it has.
    Public Risposta As Func(Of Form, Boolean)
    Private ReadOnly Risposte As New HashSet(Of Form)

    Public Sub New()
        Orologio.Start()
    End Sub

    Private Sub Orologio_Tick(sender As Object, e As EventArgs) Handles Orologio.Tick
        For Each finestra In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not f.GetType().Equals(Salta) AndAlso Not Risposte.Contains(f)).ToList()
            ' Marked while the test answers it, as a box its answer opens runs further ticks.
            Risposte.Add(finestra)
            If Risposta IsNot Nothing AndAlso Risposta(finestra) Then Continue For
            Risposte.Remove(finestra)
            Testi.Add(finestra.Text & ": " & String.Join(" ", finestra.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
            finestra.Close()
        Next
    End Sub

    ' An answer for Risposta: presses a box's Yes button ("Confermi ...?"); a window without one is left to the tick.
    Public Shared Function PremiSi(f As Form) As Boolean
        Dim si = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse {"YES", "SÌ", "SI"}.Contains(b.Text.Replace("&", "").ToUpperInvariant()))
        If si Is Nothing Then Return False
        si.PerformClick()
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Orologio.Dispose()
    End Sub
End Class
