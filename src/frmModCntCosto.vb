''' <summary>
''' Lets the user pick a cost centre from a grid and hands it back to the form that opened it.
''' Inizializza must be called first with the calling form, an id and the number of the detail row
''' being edited. It then loads the cost-centre codes and fits the window to the rows. A
''' double-click sends the current row to ModificaCentriCostoInDg on the owner and closes the list;
''' the owner's type is chosen by the caller's form name.
''' </summary>
Public Class frmModCntCosto

    Private intID As Integer
    Private numRigaDettDoc As Integer
    Private strCod As String
    Private strDescr As String
    Private NomeFormAttivo As System.Windows.Forms.Form

    Private Sub frmModCntCosto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub

    Public Sub Inizializza(ByVal frm As System.Windows.Forms.Form, ByVal _intID As Integer, ByVal intnumRiga As Integer)
        Dim row As DataGridViewRow
        Dim totalh As Integer
        NomeFormAttivo = frm
        intID = _intID
        numRigaDettDoc = intnumRiga

        Me.dgCentriCosto.AutoGenerateColumns = False
        ' Only the reference codes whose Oggetto is 'CentriCosto' are loaded; the table name must
        ' match the DataMember set below.
        Dim _Sql As String = "SELECT ID, Codice, Descrizione FROM TabRifCodici WHERE Oggetto ='CentriCosto'"
        dgCentriCosto.DataSource = cl._DataSet(_Sql, "TabRifCodici")
        dgCentriCosto.DataMember = "TabRifCodici"

        ' Height is the row total plus 80. With the 18-pixel row template, 5 rows give 90 + 80 =
        ' 170.
        For Each row In dgCentriCosto.Rows
            totalh += row.Height
        Next row

        Dim width As Integer = Me.Width
        Dim height As Integer = Me.Height

        Me.Size = New Size(width, totalh + 80)
    End Sub

    Private Sub dgCentriCosto_DoubleClick(sender As Object, e As EventArgs) Handles dgCentriCosto.DoubleClick
        AggiornaInDatagrid()
    End Sub

    Public Sub AggiornaInDatagrid()
        If dgCentriCosto.Rows.Count = 0 Then

        Else
            Dim RigaSelezionata As Integer
            RigaSelezionata = dgCentriCosto.CurrentRow.Index
            ' Column positions follow the designer order: 0 hidden ID, 1 Codice, 2 Descrizione.
            intID = dgCentriCosto.Item(0, RigaSelezionata).Value
            strCod = dgCentriCosto.Item(1, RigaSelezionata).Value.ToString
            strDescr = dgCentriCosto.Item(2, RigaSelezionata).Value.ToString

            ' Me.Owner must be of the type named here. A name with no call still closes the list
            ' without sending anything.
            Select Case NomeFormAttivo.Name
                Case "Form_Documenti"
                    CType(Me.Owner, Form_Documenti).ModificaCentriCostoInDg(intID, strDescr, numRigaDettDoc)
                Case "frmArtSottoscortaPerOrdine"
                    CType(Me.Owner, frmArtSottoscortaPerOrdine).ModificaCentriCostoInDg(intID, strDescr, numRigaDettDoc)
                Case "Form_DDTFornitori"
                    CType(Me.Owner, Form_DDTFornitori).ModificaCentriCostoInDg(intID, strDescr, numRigaDettDoc)
                Case "Form_FattCaricoMagazzino"
                    CType(Me.Owner, Form_FattCaricoMagazzino).ModificaCentriCostoInDg(intID, strDescr, numRigaDettDoc)
                Case "Form_RegFatture"
                    CType(Me.Owner, Form_RegFatture).ModificaCentriCostoInDg(intID, strDescr, numRigaDettDoc)
                Case "VBTouch_Screen"
            End Select

            Me.Close()
        End If

    End Sub

End Class
