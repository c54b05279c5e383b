<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ElencoDocDaIncludere
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataFattura As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These columns use the short type name DataGridViewTextBoxColumn. Because this file has no
    ''' Imports statement, that name resolves through a project-level import of
    ''' System.Windows.Forms.
    ''' </summary>
    Friend WithEvents col_RagSociale_Nominativo As DataGridViewTextBoxColumn
    Friend WithEvents col_Denominazione_D2 As DataGridViewTextBoxColumn
    Friend WithEvents AnnoDocumento As DataGridViewTextBoxColumn
    Friend WithEvents TotaleImponibile As DataGridViewTextBoxColumn
    Friend WithEvents TotaleIVA As DataGridViewTextBoxColumn
    Friend WithEvents TotaleIvato As DataGridViewTextBoxColumn
    Friend WithEvents col_Indirizzo_D2 As DataGridViewTextBoxColumn
    Friend WithEvents col_Città_D2 As DataGridViewTextBoxColumn
    Friend WithEvents col_Provincia_D2 As DataGridViewTextBoxColumn
    Friend WithEvents col_Cap_D2 As DataGridViewTextBoxColumn
    Friend WithEvents col_Nazione_D2 As DataGridViewTextBoxColumn
    Friend WithEvents ColCodNominativo As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Each of these Integer fields holds 0 until something assigns it, so 0 is the value any code
    ''' sees before they are set; this includes the two document-type fields whose meaning is given
    ''' by their own comments.
    ''' </summary>
    Dim intIDAnagraficaAssociata As Integer
    Dim intModPag As Integer
    ''' <summary>
    ''' A Visual Basic Collection is indexed from 1, not 0, and its string keys must be unique:
    ''' adding an item under a key already present throws an ArgumentException. Because the field
    ''' initializer runs before the constructor body, the collection already exists when
    ''' InitializeComponent runs.
    ''' </summary>
    Dim CollectionDocSelezionati As New Collection
    Dim intIDTipoDocumentoContenitore As Integer 'INDICA il TIPO DI DOCUMENTO DEL DOC EMESSO CONTENITORE
    Dim intIDTipoDocElencoDaIncludere As Integer 'Indica il tipo che contiene gli elementi da incorporare

    ''' <summary>
    ''' The explicit False matches the Boolean default, so every new instance of the form starts
    ''' with this flag cleared.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean = False

    ''' <summary>
    ''' InitializeComponent must stay the first statement. Until it returns, every control field is
    ''' Nothing, so any code placed before it that touches a control would throw a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components is touched only when disposing is True and the
        ' container was actually created. When disposing is False the call comes from the
        ' finalizer, where other managed objects must not be used.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path, whichever way the test above went. It releases the
        ' form's child controls and its window handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
