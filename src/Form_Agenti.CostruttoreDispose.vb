Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Partial Public Class Form_Agenti
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Dim CollectionDocSelect As New Collection

    'DATE
    Dim giornoCorr As Integer = Convert.ToInt32(VariabiliGlobali.DataNow.Day)
    ''' <summary>
    ''' Read once when the form instance is built, so day, month and year stay fixed for the form's
    ''' lifetime even if the date changes.
    ''' </summary>
    Dim intMeseCorr As Integer = VariabiliGlobali.DataNow.Month
    Dim intAnnoCorr As Integer = VariabiliGlobali.DataNow.Year

    'RIEPILOGO
    Dim valGarsavia As Decimal = 0
    Dim valCreditoIniziale As Decimal = 0

    ''' <summary>
    ''' Summary totals start at zero, and Decimal keeps currency amounts exact in base ten.
    ''' </summary>
    Dim valTotaleFatturato As Decimal = 0
    Dim valTotalePagato As Decimal = 0
    Dim valTotaleDaPagare As Decimal = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, and only if the designer created
            ' the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally ensures the base disposal still runs if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
