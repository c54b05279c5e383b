''' <summary>
''' Load, unload or adjustment of an article's size and colour variants from Form_Articoli. It is
''' the colour by size grid of frmMovimArtConVarianti opened without a document; the cell chosen
''' with its quantity goes to frmMovRapidoArtConVarianti, which writes the movement with the
''' article's accounts, VAT code and purchase price passed to InizializzaForm. The grid is rebuilt
''' after each movement.
''' </summary>
Public Class FrmCaricoEScaricoConVarianti
    Inherits frmMovimArtConVarianti

    Private _strArticolo As String
    Private _intIDTaglia As Integer
    Private _intIDArt As Integer
    Private _strTipoDiMovimento As String
    Private _intIDContoVend As Integer
    Private _intIDContoAcq As Integer
    Private _intIDAliqIva As Integer
    Private _valPrzAcq4dec As Decimal

    Public Overloads Sub InizializzaForm(ByVal frm As Form, ByVal strArticolo As String, ByVal int_IDtaglia As Integer, ByVal int_IDArt As Integer,
                                         ByVal Val_Giacenza As Single, ByVal TipoDiMovimento As String, ByVal int_IDContoVend As Integer,
                                         ByVal int_IDContoAcq As Integer, ByVal int_IDAliqIva As Integer, ByVal val_przAcq4dec As Decimal)
        _strArticolo = strArticolo
        _intIDTaglia = int_IDtaglia
        _intIDArt = int_IDArt
        _strTipoDiMovimento = TipoDiMovimento
        _intIDContoVend = int_IDContoVend
        _intIDContoAcq = int_IDContoAcq
        _intIDAliqIva = int_IDAliqIva
        _valPrzAcq4dec = val_przAcq4dec
        ' No document: type 0, and the default warehouse of TAB_PARAMETRI.
        MyBase.InizializzaForm(frm, strArticolo, int_IDtaglia, int_IDArt, cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI"),
                               Val_Giacenza, TipoDiMovimento, 0)
    End Sub

    Public Overrides Sub EseguiMOvimento(ByVal valQta As Single, ByVal intIDcolore As Integer, ByVal strcolore As String, ByVal strtaglia As String)
        If Len2(strtaglia) = 0 Then Exit Sub
        Dim valGiacenza As Single = 0
        Dim cella As Object = dgTaglieEColori.CurrentCell?.Value
        If _strTipoDiMovimento = "Scarico" AndAlso cella IsNot Nothing AndAlso IsNumeric(cella) Then valGiacenza = CSng(cella)
        Dim f As New frmMovRapidoArtConVarianti With {.Owner = Me}
        f.Inizializza(Me, _strArticolo, _intIDTaglia, _intIDArt, intIDcolore, strcolore, strtaglia, valGiacenza, _intIDContoVend, _intIDContoAcq, _intIDAliqIva, _valPrzAcq4dec)
        Select Case _strTipoDiMovimento
            Case "Carico"
                f.opzCarico.PerformClick()
            Case "Scarico"
                f.opzScarico.PerformClick()
        End Select
        f.txtNuovaQta.Text = valQta
        f.ShowDialog()
        PopolaDgTaglieEColori(_intIDArt, _intIDTaglia)
    End Sub

End Class
