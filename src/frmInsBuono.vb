Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports Zen.Barcode

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmInsBuono
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label16 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel3 As Panel
    ''' <summary>
    ''' These controls enter the voucher: the net credit, the credit with VAT, the VAT code with its
    ''' description button, the barcode with its error label and generate link, and the insert
    ''' button.
    ''' </summary>
    Friend WithEvents txtCreditoIvato As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtCredito As TextBox
    Friend WithEvents cmbCodiceIVA As ComboBox
    Friend WithEvents txtPrzAcq4Dec As TextBox
    Friend WithEvents btnDescIVA As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents lblErrBarcode As Label
    Friend WithEvents txtInsBarcode As TextBox
    Friend WithEvents Label87 As Label
    Friend WithEvents lblInsDichiarazione As Label
    Friend WithEvents lnkGeneraBarcode As LinkLabel
    Friend WithEvents btnInsBuono As Button
    ''' <summary>
    ''' dgElencoBuoniCliente lists the customer's existing vouchers. Its col fields hold the voucher
    ''' and customer IDs, the registration and expiry dates, the barcode, the VAT code, the credit
    ''' and remaining balance, each both net and with VAT, and an image column for deletion.
    ''' </summary>
    Friend WithEvents dgElencoBuoniCliente As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The expiry date has two inputs, a date picker and a masked text box.
    ''' </summary>
    Friend WithEvents dteDataScad As DateTimePicker
    Friend WithEvents Label42 As Label
    Friend WithEvents txtDataScadenza As MaskedTextBox
    Friend WithEvents colIDBuono As DataGridViewTextBoxColumn
    Friend WithEvents colIDAnagrafica As DataGridViewTextBoxColumn
    Friend WithEvents colDataRegistrazione As DataGridViewTextBoxColumn
    Friend WithEvents colDataScadenzaBuono As DataGridViewTextBoxColumn
    Friend WithEvents colBarcode As DataGridViewTextBoxColumn
    Friend WithEvents colTotaleCredito As DataGridViewTextBoxColumn
    Friend WithEvents colIDCodiceIva As DataGridViewTextBoxColumn
    Friend WithEvents colTotaleCreditoIvato As DataGridViewTextBoxColumn
    Friend WithEvents colTotaleResiduo As DataGridViewTextBoxColumn
    Friend WithEvents colTotaleResiduoIvato As DataGridViewTextBoxColumn
    Friend WithEvents colElimina As DataGridViewImageColumn

    ''' <summary>
    ''' A class-level Dim is Private in Visual Basic, and each Integer starts at zero until the form
    ''' assigns it.
    ''' </summary>
    Dim _intIDAnagrafica As Integer
    Dim _intLastCountBarcode As Integer

    ''' <summary>
    ''' InitializeComponent creates every control, so each WithEvents field above is Nothing until
    ''' this call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base Form disposal runs even if disposing the component
        ' container throws.
        Try
            ' components is disposed only on an explicit Dispose (disposing True), and only when
            ' the container exists. On the finalizer path, managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal runs last, after the form's own container has been released.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
