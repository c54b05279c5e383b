Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Security.Cryptography
Public Class frmModListini
    ''' <summary>
    ''' Set from the chosen row's hidden IDListino cell just before it is passed back to the calling
    ''' form.
    ''' </summary>
    Private intListinoSelect As Integer
    Private intIDArticolo As Integer
    Private intIDCodIva As Integer
    Private numRigaDettDoc As Integer
    ''' <summary>
    ''' This is the calling form. Only its Name is read, to decide which owner type to cast to and
    ''' call back.
    ''' </summary>
    Private NomeFormAttivo As Form

    Private Sub frmModListini_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub

    ''' <summary>
    ''' Must run before the user can double-click, because AggiornaListino reads NomeFormAttivo and
    ''' raises NullReferenceException if it was never set. The calling form must also be this form's
    ''' Owner, since the callback goes to Me.Owner.
    ''' </summary>
    Public Sub Inizializza(ByVal frm As Form, ByVal int_IDArt As Integer, ByVal int_IDCodIva As Integer, ByVal intnumRiga As Integer)
        NomeFormAttivo = frm
        ' questo è nessario per passare a questo form le variabili nella classe del form che abbia maggiore visibilità degli altri
        ' per evitare di andare in "collisione" con altre classi.
        intIDArticolo = int_IDArt
        intIDCodIva = int_IDCodIva
        numRigaDettDoc = intnumRiga
        ' Turned off so only the designer columns appear. Each column binds by DataPropertyName to
        ' the same-named column of the TabListiniPrezzi table, and DataMember must match that
        ' table name.
        dgListini.AutoGenerateColumns = False
        dgListini.DataSource = ModSQL_TabListiniPrezzi.SQL_DsListiniAbilitati(intIDArticolo)
        dgListini.DataMember = "TabListiniPrezzi"
        '
        ' ************************** Calcola e setta l'altezza del form ******
        '
        Dim altezzaTot As Integer
        ' The bound rows' heights are added up so the grid, which has no scroll bars, shows every
        ' row: 4 rows of the 30-pixel template give 120 + 80 = 200 pixels of height, with the
        ' width unchanged.
        For Each riga As DataGridViewRow In dgListini.Rows
            altezzaTot += riga.Height
        Next
        Dim larghezza As Integer = Me.Width
        Dim altezza As Integer = Me.Height
        Me.Size = New Size(larghezza, altezzaTot + 80)
        ' *****************************************************************
    End Sub

    Private Sub dgListini_DoubleClick(sender As Object, e As EventArgs) Handles dgListini.DoubleClick
        AggiornaListino()
    End Sub

    Sub AggiornaListino()
        ' With an empty grid there is no CurrentRow, so a double-click reads nothing and the form
        ' stays open.
        If dgListini.Rows.Count <> 0 Then
            Dim intRow As Integer
            intRow = dgListini.CurrentRow.Index

            ' Cells are read by column index, so 0 and 1 rely on the designer order IDListino,
            ' IDArticolo. The values convert implicitly to Integer.
            intListinoSelect = dgListini.Item(0, intRow).Value
            intIDArticolo = dgListini.Item(1, intRow).Value
            ' The name picks the owner type, but the call goes to Me.Owner. A name matching no
            ' case sends nothing, yet the form still closes.
            Select Case NomeFormAttivo.Name
                Case "Form_Documenti" : Dim FOwner As Form_Documenti = Me.Owner : FOwner.ModificaListiniInDg(intIDArticolo, intListinoSelect, numRigaDettDoc)
                Case "frmArtSottoscortaPerOrdine" : Dim FOwner As frmArtSottoscortaPerOrdine = Me.Owner : FOwner.ModificaListiniInDg(intIDArticolo, intListinoSelect, numRigaDettDoc)
                Case "VBTouch_Screen" : Dim FOwner As VBTouch_Screen = Me.Owner : FOwner.ModificaListiniInDg(intIDArticolo, intListinoSelect, numRigaDettDoc)
            End Select
            Me.Close()
        End If
    End Sub


End Class
