' Builds the settings form and, while doing so, updates the database schema and decides whether
' the English-invoice option is offered. The constructor reads the stored activation code and adds
' the PathFolderSaveImage and CodAzienda columns when they are missing. It then compares the code
' with a fixed list. Only a match creates and seeds the translation table when it is absent and
' shows FattAccEN. InitializeComponent must run first, because the loop sets properties of
' FattAccEN.
Imports System.IO.File
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.Sql
Imports System.Data.DataTable
Imports System.Windows.Forms
Imports System.Object
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices



Partial Public Class Form_Impostazioni
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Nothing happens on Load, because all setup runs in the constructor before the form is shown.
    ''' </summary>
    Private Sub Form_Impostazioni_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Sub New()

        ' Aggiunta chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a 
        ' InitializeComponent().
        Dim CodiceAttivazione$ = _LeggiCodAttivazLicenza()
        ' Accepted activation codes, compared one by one as Object against the stored code. A
        ' repeated entry changes nothing, since the loop stops at the first match.
        Dim Lista_codici = New ArrayList

        Lista_codici.Add("<ACTIVATION_CODE_01>")
        Lista_codici.Add("<ACTIVATION_CODE_02>")
        Lista_codici.Add("<ACTIVATION_CODE_03>")
        Lista_codici.Add("<ACTIVATION_CODE_04>")
        Lista_codici.Add("<ACTIVATION_CODE_05>")
        Lista_codici.Add("<ACTIVATION_CODE_06>")
        Lista_codici.Add("<ACTIVATION_CODE_07>")
        Lista_codici.Add("<ACTIVATION_CODE_08>")
        Lista_codici.Add("<ACTIVATION_CODE_07>")
        Lista_codici.Add("<ACTIVATION_CODE_09>")
        ' ELENCO PARTNER ELETTRICITA'


        Lista_codici.Add("<ACTIVATION_CODE_10>")
        Lista_codici.Add("<ACTIVATION_CODE_11>")
        Lista_codici.Add("<ACTIVATION_CODE_12>")
        Lista_codici.Add("<ACTIVATION_CODE_13>")
        Lista_codici.Add("<ACTIVATION_CODE_14>")
        Lista_codici.Add("<ACTIVATION_CODE_15>")
        Lista_codici.Add("<ACTIVATION_CODE_16>")
        Lista_codici.Add("<ACTIVATION_CODE_17>")

        Dim P1 = verificaEsistColonnaInDB("TAB_PARAMETRI", "PathFolderSaveImage")
        ' A result of 0 is treated as a missing column, so creating and filling it happens once
        ' per database.
        If P1 = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "PathFolderSaveImage", "nvarchar (MAX)")
            Try

                ' Single quotes in the path are doubled so the value fits inside the SQL literal.
                ' With no WHERE clause, every TAB_PARAMETRI row gets the same path.
                cl._sql_comando(String.Format("UPDATE TAB_PARAMETRI SET [PathFolderSaveImage] = '{0}'", Strings.Replace(TextPathImage(), "'", "''")), "")
            Catch ex As Exception
                ' If building or running the update throws, every row falls back to an empty path.
                cl._sql_comando("UPDATE TAB_PARAMETRI SET [PathFolderSaveImage] = ''", "")

            End Try

        End If

        Dim A2 = verificaEsistColonnaInDB("AZIENDA", "CodAzienda")
        If A2 = 0 Then
            CreaColonnaInDB("AZIENDA", "CodAzienda", "nvarchar (50)")
            cl._sql_comando("UPDATE AZIENDA SET [CodAzienda] = ''", "")

        End If

        ' Each non-matching entry hides and unchecks FattAccEN, so the final state comes only from
        ' a match, which ends the loop. With no match, the check box ends up hidden and unchecked.
        For Each risultato As Object In Lista_codici
            If risultato = CodiceAttivazione Then
                Dim S = verificaEsistTabellaInDB("TabTraduzioni")
                ' The table is created and seeded only when it is reported missing, so the seed
                ' rows are not inserted again on later starts.
                If S = 0 Then
                    Dim strCrTabTraduzioni = "CREATE TABLE TabTraduzioni ( [ID] [int] IDENTITY(1,1) NOT NULL, [Tabella] [nvarchar](100) NULL, [IDTabellaOrigine] [nvarchar](30) NULL, [DescrTradotta] [nvarchar](300) NULL, [Lingua] [nvarchar] (50) NULL) "

                    Dim ds As New Data.DataSet

                    cl._DataSet(strCrTabTraduzioni, "Information_SCHEMA.tables")

                    'Per ora creiamo una sola tabella di traduzioni 
                    'Non avremmo saputo distinguere le descrizioni costanti da quelle immesse via 
                    'programma

                    Dim IniziaTraduzioni = "INSERT INTO [TabTraduzioni] ([Tabella],[IDTabellaOrigine], [DescrTradotta],[Lingua]) VALUES (N'TabModalitaPagamento',N'11', N'Cash', N'ENG') " &
                    "INSERT INTO [TabTraduzioni] ([Tabella],[IDTabellaOrigine], [DescrTradotta],[Lingua]) VALUES (N'TabModalitaPagamento',N'12', N'Direct remittance', N'ENG') " &
                    "INSERT INTO [TabTraduzioni] ([Tabella],[IDTabellaOrigine], [DescrTradotta],[Lingua]) VALUES (N'TabModalitaPagamento',N'68', N'Early bank transfer', N'ENG') " &
                    "INSERT INTO [TabTraduzioni] ([Tabella],[IDTabellaOrigine], [DescrTradotta],[Lingua]) VALUES (N'TabModalitaPagamento',N'70', N'Transfer', N'ENG') " &
                    "INSERT INTO [TabTraduzioni] ([Tabella],[IDTabellaOrigine], [DescrTradotta],[Lingua]) VALUES (N'TabModalitaPagamento',N'69', N'Bank check', N'ENG') " &
                    "INSERT INTO [TabTraduzioni] ([Tabella],[IDTabellaOrigine], [DescrTradotta],[Lingua]) VALUES (N'TabellaCodiciIva',N'i22', N'Rate 22%', N'ENG') " &
                    "INSERT INTO [TabTraduzioni] ([Tabella],[IDTabellaOrigine], [DescrTradotta],[Lingua]) VALUES (N'TabeAmezzo',N'1', N'Courier service', N'ENG') "

                    ' All seven INSERTs go as one batch, adding English texts keyed by source
                    ' table and record ID.
                    cl._sql_comando(IniziaTraduzioni, "")
                End If


                FattAccEN.Visible = True
                ' The saved check state is restored only when the option is shown.
                FattAccEN.Checked = _VisStatoCheckBox("FattAccEN", "")


                Exit For
            Else

                FattAccEN.Visible = False

                FattAccEN.Checked = False

            End If
        Next



    End Sub

End Class
