Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Windows.Forms
Imports Zen.Barcode
Imports System.Drawing.Drawing2D

Partial Public Class frmBarcode
    Inherits System.Windows.Forms.Form
#Region " Codice generato da Progettazione Windows Form "

#End Region

End Class
