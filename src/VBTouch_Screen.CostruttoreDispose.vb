Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports GalsaNor.FidelityManager
Imports GalsaNor.MyDialogs


Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    Dim fidelityManager As FidelityManager = New FidelityManager()
    ''' <summary>
    ''' A late-bound VB Collection: its items are stored as Object and indexed from 1, not 0.
    ''' </summary>
    Private ScadenzePagamenti As Collection = New Microsoft.VisualBasic.Collection

    Private chiudi As Boolean = True
    Private _campiConversioneScaricoMagazzinoVerificati As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is still disposed if disposing the components throws.
        Try
            ' Managed components are released only on an explicit Dispose call, never from the
            ' finalizer path, where disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
