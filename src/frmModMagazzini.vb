Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Security.Cryptography

Public Class frmModMagazzini
    ''' <summary>
    ''' Starts as the value given by the caller and is replaced by the chosen row's hidden
    ''' IDMagazzino before being sent back.
    ''' </summary>
    Private intIDMagazzino As Integer
    Private numRigaDettDoc As Integer
    Private strMagazzino As String
    Private NomeFormAttivo As Form

    Private Sub frmModAliquote_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub

    ''' <summary>
    ''' Must run before the double-click: it stores the caller and the document row index that
    ''' AggiornaInDatagrid passes back. The caller must also be this form's Owner.
    ''' </summary>
    Public Sub Inizializza(frm As Form, _intIDMagazzino As Integer, intnumRiga As Integer)
        NomeFormAttivo = frm
        ' questo è nessario per passare a questo form le variabili nella classe del form che abbia maggiore visibilità degli altri
        ' per evitare di andare in "collisione" con altre classi.
        intIDMagazzino = _intIDMagazzino
        numRigaDettDoc = intnumRiga
        ' Only the two designer columns are shown, bound by DataPropertyName to IDMagazzino and
        ' Magazzino in the TabMagazzini table named by DataMember.
        dgMagazzini.AutoGenerateColumns = False
        dgMagazzini.DataSource = SQL_DSTabMagazzini(Nothing)
        dgMagazzini.DataMember = "TabMagazzini"
        '
        ' ************************** Calcola e setta l'altezza del form ******
        '
        Dim altezzaTot As Integer
        ' Same sizing as the price-list picker: 3 warehouses at 30 pixels give 90 + 80 = 170
        ' pixels of height, so the unscrollable grid fits all its rows.
        For Each riga As DataGridViewRow In dgMagazzini.Rows
            altezzaTot += riga.Height
        Next
        Dim larghezza As Integer = Me.Width
        Dim altezza As Integer = Me.Height
        Me.Size = New Size(larghezza, altezzaTot + 80)
        ' *****************************************************************
    End Sub

    Private Sub dgMagazzini_DoubleClick(sender As Object, e As EventArgs) Handles dgMagazzini.DoubleClick
        AggiornaInDatagrid()
    End Sub

    Sub AggiornaInDatagrid()
        ' An empty grid has no CurrentRow, so nothing is read and the form stays open.
        If dgMagazzini.Rows.Count <> 0 Then
            Dim intRow As Integer
            intRow = dgMagazzini.CurrentRow.Index

            ' Index 0 is the hidden colIDMagazzino and index 1 is colMagazzino, so moving columns
            ' in the designer changes what is read here.
            intIDMagazzino = dgMagazzini.Item(0, intRow).Value
            strMagazzino = dgMagazzini.Item(1, intRow).Value.ToString()
            ' Five caller types are handled, two more than in the price-list picker. Each receives
            ' the id, the name and the document row index through ModificaMagazzinoInDg, and an
            ' unmatched name only closes the form.
            Select Case NomeFormAttivo.Name
                Case "Form_Documenti" : Dim FOwner As Form_Documenti = Me.Owner : FOwner.ModificaMagazzinoInDg(intIDMagazzino, strMagazzino, numRigaDettDoc)
                Case "frmArtSottoscortaPerOrdine" : Dim FOwner As frmArtSottoscortaPerOrdine = Me.Owner : FOwner.ModificaMagazzinoInDg(intIDMagazzino, strMagazzino, numRigaDettDoc)
                Case "VBTouch_Screen" : Dim FOwner As VBTouch_Screen = Me.Owner : FOwner.ModificaMagazzinoInDg(intIDMagazzino, strMagazzino, numRigaDettDoc)
                Case "Form_DDTFornitori" : Dim FOwner As Form_DDTFornitori = Me.Owner : FOwner.ModificaMagazzinoInDg(intIDMagazzino, strMagazzino, numRigaDettDoc)
                Case "Form_FattCaricoMagazzino" : Dim FOwner As Form_FattCaricoMagazzino = Me.Owner : FOwner.ModificaMagazzinoInDg(intIDMagazzino, strMagazzino, numRigaDettDoc)
            End Select
            ' Runs only after a row existed and any matching owner has been called, so the owner's
            ' grid is already updated when this form goes away.
            Me.Close()
        End If
    End Sub

End Class
