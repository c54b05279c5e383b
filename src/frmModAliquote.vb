''' <summary>
''' Lets the user pick a VAT rate from a grid and hands it back to the form that opened it. The
''' caller must call Inizializza before showing the list, passing itself, a code id and the number
''' of the detail row being edited. Inizializza binds the grid to the VAT code table and fits the
''' window height to the rows. A double-click reads the current row, calls MOdificaAliquotaInDg on
''' the owner and closes the list; the owner's type is chosen by the name of the form given to
''' Inizializza.
''' </summary>
Public Class frmModAliquote

    Private intIDCodIva As Integer
    Private numRigaDettDoc As Integer
    Private strCodIva As String
    Private strDescrAliq As String
    Private NomeFormAttivo As System.Windows.Forms.Form

    Private Sub frmModAliquote_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub

    Public Sub Inizializza(ByVal frm As System.Windows.Forms.Form, ByVal _intIDCodIva As Integer, ByVal intnumRiga As Integer)
        Dim row As DataGridViewRow
        Dim totalh As Integer
        NomeFormAttivo = frm
        intIDCodIva = _intIDCodIva
        ' Passed back unchanged, so the caller knows which of its detail rows to update.
        numRigaDettDoc = intnumRiga
        ' With generation off, only the designer columns appear, each filled through its
        ' DataPropertyName.
        Me.dgAliquota.AutoGenerateColumns = False

        dgAliquota.DataSource = SQL_DSTabellaCodiciIva(Nothing)
        dgAliquota.DataMember = "TabellaCodiciIva"

        ' Window height is the sum of the row heights plus 80; for example, 10 rows of 22 pixels
        ' give 220 + 80 = 300. The width is kept.
        For Each row In dgAliquota.Rows
            totalh += row.Height
        Next row

        Dim width As Integer = Me.Width
        Dim height As Integer = Me.Height

        Me.Size = New Size(width, totalh + 80)
    End Sub

    Private Sub dgAliquota_DoubleClick(sender As Object, e As EventArgs) Handles dgAliquota.DoubleClick
        AggiornaInDatagrid()
    End Sub

    Public Sub AggiornaInDatagrid()
        ' With no rows nothing is sent back and the list stays open.
        If dgAliquota.Rows.Count = 0 Then

        Else
            Dim RigaSelezionata As Integer
            RigaSelezionata = dgAliquota.CurrentRow.Index
            ' Cells are read by position in the designer order: 0 hidden id, 1 code, 3
            ' description; reordering the columns changes what is sent.
            intIDCodIva = dgAliquota.Item(0, RigaSelezionata).Value
            strCodIva = dgAliquota.Item(1, RigaSelezionata).Value.ToString
            strDescrAliq = dgAliquota.Item(3, RigaSelezionata).Value.ToString

            ' Me.Owner must be a form of the type matching this name, or the cast fails. For a
            ' name not listed, nothing is sent, but the list still closes.
            Select Case NomeFormAttivo.Name
                Case "Form_Documenti"
                    CType(Me.Owner, Form_Documenti).MOdificaAliquotaInDg(intIDCodIva, strDescrAliq, numRigaDettDoc)
                Case "frmArtSottoscortaPerOrdine"
                    CType(Me.Owner, frmArtSottoscortaPerOrdine).MOdificaAliquotaInDg(intIDCodIva, strDescrAliq, numRigaDettDoc)
                Case "Form_DDTFornitori"
                    CType(Me.Owner, Form_DDTFornitori).MOdificaAliquotaInDg(intIDCodIva, strDescrAliq, numRigaDettDoc)
                Case "Form_FattCaricoMagazzino"
                    CType(Me.Owner, Form_FattCaricoMagazzino).MOdificaAliquotaInDg(intIDCodIva, strDescrAliq, numRigaDettDoc)
                Case "Form_Impostazioni"
                    CType(Me.Owner, Form_Impostazioni).MOdificaAliquotaInDg(intIDCodIva, strDescrAliq, numRigaDettDoc)
                Case "VBTouch_Screen"
                    CType(Me.Owner, VBTouch_Screen).MOdificaAliquotaInDg(intIDCodIva, strDescrAliq, numRigaDettDoc)
                Case "Form_RegFatture"
                    CType(Me.Owner, Form_RegFatture).MOdificaAliquotaInDg(intIDCodIva, strDescrAliq, numRigaDettDoc)
                Case "Form_RegNCreditoForn"
                    CType(Me.Owner, Form_RegNCreditoForn).MOdificaAliquotaInDg(intIDCodIva, strDescrAliq, numRigaDettDoc)
            End Select

            Me.Close()
        End If

    End Sub

End Class
