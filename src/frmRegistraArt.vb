Imports System.Data.OleDb
Imports System.Xml
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmRegistraArt
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanRitenuta As Panel
    ''' <summary>
    ''' TextBox.Text is always a String. Any arithmetic on these values needs a parse, which can
    ''' fail on non-numeric input, and a format that is culture dependent for decimals.
    ''' </summary>
    Friend WithEvents txtAliquotaRitenuta As TextBox
    Friend WithEvents txtImportoRitenuta As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtTipoRItenuta As TextBox
    Friend WithEvents txtCodiceRit As TextBox

    ''' <summary>
    ''' A private Boolean field starts as False. It stays False until code in this class assigns it.
    ''' </summary>
    Private bitFileOK As Boolean
    ''' <summary>
    ''' Dim at class level declares a Private field. It stays Nothing until an XmlDocument is
    ''' assigned, so members must not be called on it before that.
    ''' </summary>
    Dim myXmlConfig As XmlDocument
    ''' <summary>
    ''' A private String field, Nothing until assigned.
    ''' </summary>
    Private ConfigXmlFile As String
    ''' <summary>
    ''' These are Public fields, not properties, so any caller holding the form instance can write
    ''' them at any time. Nothing checks the values on assignment, and they start as Nothing until
    ''' set.
    ''' </summary>
    Public _PathCartellaFile_VForm As String
    Public _sNOmeFIle As String
    ''' <summary>
    ''' A Public Integer field that starts at 0. A caller that never sets it leaves that value in
    ''' place.
    ''' </summary>
    Public _intTipoDoc As Integer
    ''' <summary>
    ''' A private Integer that starts at 0. It can be changed only by code inside this class.
    ''' </summary>
    Private _ultimoIDFattura As Integer

End Class
