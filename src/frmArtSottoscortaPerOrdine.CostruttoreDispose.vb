Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

    Dim ripetimessaggioStessoFornitore As Boolean = True
    ''' <summary>
    ''' Holds column names as plain strings rather than references to the column fields below, so
    ''' renaming a column field leaves its entry here unchanged; the array is built once per form
    ''' instance.
    ''' </summary>
    Dim ArrayColonneDaNascondere() As String = {"Col_SelezionaInDg", "Col_nPos", "colIDBuono", "IDDocumento", "NumDoc", "Col_InVisione", "colIDDicIntento", _
        "Listino", "PrzUnit4dec", "IDCentroDiCosto", "IDarticolo", "IDCodIva", "Anno", "IDCategorie", "IDTipoConto", "IDTaglia", "IDColore", "IDDocIncluso", "IDTipoDocIncluso", _
                                                "IDTipologiaArt", "IdFornRiferimento", "colIDMagazzino", "SerialeLotto", "DataScadLotto", "DataProdLotto", "ModArticolo", "col_quantitàMinima", "col_quantitàOrdinata",
                                                "Quantità", "Giacenza", "NomeFornitoreRif", "col_ModArticolo", "StoricoPrezzi"}
    ''' <summary>
    ''' A Microsoft.VisualBasic.Collection created with the form, so it is never Nothing at first;
    ''' its indexes start at 1 and its string keys compare case-insensitively.
    ''' </summary>
    Public collectionArtInSottoscorta As New Collection

    ''' <summary>
    ''' The field initializers above run before this body, and the column fields stay Nothing until
    ''' InitializeComponent assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Managed components are released only on an explicit Dispose call, not from the
            ' finalizer path, and only when the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form

End Class
