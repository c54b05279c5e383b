Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds a nullable int column IDCentroDicosto to TabRegFatturaPagamenti_Dettaglio only when
    ''' INFORMATION_SCHEMA reports it absent, so running the upgrade again on an upgraded database
    ''' changes nothing. Any exception is caught and its message is shown to the user.
    ''' </summary>
    Public Sub AddCodCentroDiCostoInTabRegFatturaPagamenti_Dettaglio()
        Try
            Using cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
            cn.Open()
            ' The existence test and the ALTER go to the server as one batch, so the check and the
            ' change happen in a single round trip.
            Dim str_quer As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabRegFatturaPagamenti_Dettaglio' AND COLUMN_NAME = 'IDCentroDicosto') ALTER TABLE TabRegFatturaPagamenti_Dettaglio" &
                                     " ADD IDCentroDicosto int "

            Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            cn.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Adds ANAGRAFICA.CodCentroDiCosto as nvarchar(30) with the same guard, then fills its null
    ''' values. The fill runs only if the add batch did not throw, and an exception from either step
    ''' is caught here and its message shown to the user.
    ''' </summary>
    Public Sub AddCodCentroDiCostoInAnagrafica()
        Try
            Using cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
            cn.Open()
            Dim str_quer As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ANAGRAFICA' AND COLUMN_NAME = 'CodCentroDiCosto') ALTER TABLE ANAGRAFICA" &
                                     " ADD CodCentroDiCosto nvarchar(30) "

            Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            cn.Close()
            End Using
            ' This runs after the column exists. On a fresh add every existing row holds NULL, so
            ' each one gets '' and code that reads the column sees text instead of DBNull.
            AggiornaValoriNulli_CodCentroDiCosto()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets CodCentroDiCosto to an empty string on rows where it is NULL. Rows that already carry a
    ''' code are untouched, so repeating the call is harmless. It has no Try of its own, so a
    ''' failure propagates to the caller.
    ''' </summary>
    Public Sub AggiornaValoriNulli_CodCentroDiCosto()
        Using cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
            cn.Open()
            Dim str_quer As String = "UPDATE [ANAGRAFICA]  SET [CodCentroDiCosto] = ''  WHERE [CodCentroDiCosto] IS NULL "
            Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            cn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Drops TabPrimaNota when INFORMATION_SCHEMA.COLUMNS lists any column under that table name.
    ''' When the table is absent the batch does nothing.
    ''' </summary>
    Public Sub Elimina_TabPrimaNota()
        Dim cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        cn.Open()
        Dim str_quer As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNota') DROP TABLE TabPrimaNota;"

        Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cn.Close()
    End Sub

    ''' <summary>
    ''' Adds two TAB_PARAMETRI settings, a bit flag and an nvarchar(1000) path. Each is guarded
    ''' separately, so one may already exist while the other is added. Errors are shown to the user
    ''' in a message box rather than discarded.
    ''' </summary>
    Public Sub CreaColCopiaFileInCartellaPredefinitaIn_TAB_PARAMETRI()
        Try
            Using cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
            cn.Open()
            ' The two IF NOT EXISTS ... ALTER statements sit back to back in one batch, and each
            ' IF governs only the single statement right after it.
            Dim str_quer As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'CopiaFileInCartellaPredefinita') ALTER TABLE TAB_PARAMETRI" &
                                     " ADD CopiaFileInCartellaPredefinita bit " &
                                     "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'PathCartellaAllegatiDoc') ALTER TABLE TAB_PARAMETRI" &
                                     " ADD PathCartellaAllegatiDoc nvarchar(1000) "

            Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            cn.Close()
            End Using
            ' Defaults are written only after the add batch succeeds, because the UPDATE names
            ' both columns and would fail if either were missing.
            AggiornaValoriNulliIn_CopiaFileInCartellaPredefinita()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub AggiornaValoriNulliIn_CopiaFileInCartellaPredefinita()
        Try
            Dim cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
            cn.Open()
            ' Only the flag is tested for NULL. A row with a NULL flag gets false and an empty
            ' path even if a path was already stored, while a row whose flag is set keeps whatever
            ' path it had, NULL included.
            Dim str_quer As String = "UPDATE [TAB_PARAMETRI]  SET [CopiaFileInCartellaPredefinita] = 'false' , [PathCartellaAllegatiDoc] = '' WHERE [CopiaFileInCartellaPredefinita] IS NULL "

            Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            cn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Creates TabFileAllegati once, keyed by an identity IDallegato that starts at 1 and steps by
    ''' 1. NomeTabella and IDTabella are a plain name and int with no foreign key, so nothing in the
    ''' schema ties them to a real row.
    ''' </summary>
    Public Sub Cre_TabFileAllegati()
        Dim cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        cn.Open()
        Dim str_quer As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabFileAllegati')" &
                                 "CREATE TABLE [TabFileAllegati](" &
                                 " [IDallegato] [int] IDENTITY(1,1) NOT NULL," &
                                 " [Percorso] [nvarchar](1000) NULL," &
                                 " [NomeFile] [nvarchar](1000) NULL," &
                                 " [NomeTabella] [nvarchar](100) NULL," &
                                 " [IDTabella] [int] NULL," &
                                 " [EsportaInFattPA] bit," &
        " CONSTRAINT [PK_TabFileAllegati] PRIMARY KEY CLUSTERED " &
        "( " &
        "[IDallegato] ASC " &
        ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " &
        ") ON [PRIMARY]"
        Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cn.Close()
    End Sub


    ''' <summary>
    ''' Rows with CodContropartita 'CORR' and Tipologia 'Attività' become 'Ricavo'. Rows with any
    ''' other Tipologia are left alone, so a second run changes nothing.
    ''' </summary>
    Public Sub AggiornaValoreTipologiaInTab_TipoConto()
        Dim cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        cn.Open()
        Dim str_quer As String = "UPDATE [dbo].[Tab_TipoConto]  SET [Tipologia] = 'Ricavo'  WHERE [CodContropartita] = 'CORR'  AND [Tipologia] = 'Attività' "
        Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cn.Close()
    End Sub

    ''' <summary>
    ''' Renames TabPrimaNota.NumeroRegistro to IDPrimaNotaContabile through sp_rename with the
    ''' 'COLUMN' type. The guard skips the rename once it is done or when the table is gone, so
    ''' after Elimina_TabPrimaNota this call does nothing.
    ''' </summary>
    Public Sub RinominaColonnaNumeroRegistroInTabPrimaNota()
        Dim cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        cn.Open()
        Dim str_quer As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNota' AND COLUMN_NAME = 'NumeroRegistro') EXEC sp_rename 'TabPrimaNota.NumeroRegistro', 'IDPrimaNotaContabile', 'COLUMN'; "
        Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cn.Close()
    End Sub


    ''' <summary>
    ''' Reads every AZIENDA row, ordered by IDAzienda, from the database reached through
    ''' _connectStringBelbeRel rather than DB_connessione. The rows go into a DataSet under the
    ''' table name AZIENDA, so callers read them as Tables("AZIENDA").
    ''' </summary>
    Public Function _DsArchiviRegistrati() As DataSet
        Dim query As String
        query = "SELECT * FROM AZIENDA ORDER BY IDAzienda "
        Dim str_connessione As String = _connectStringBelbeRel()
        Using sqlcnn As SqlConnection = New SqlConnection(str_connessione)
            Dim dataAdapter As New SqlDataAdapter(query, sqlcnn)
            Dim datasetVirtual As DataSet = New DataSet
            sqlcnn.Open()
            dataAdapter.Fill(datasetVirtual, "AZIENDA")
            sqlcnn.Close()
            Return datasetVirtual
        End Using
    End Function

    ''' <summary>
    ''' Adds TAB_PARAMETRI.NumVersione as nvarchar(20) when it is absent. No default is written, so
    ''' existing rows hold NULL until a version is stored. Failures are ignored silently.
    ''' </summary>
    Public Sub CreaColNumVersione()
        Try
            Dim cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
            cn.Open()
            Dim str_quer As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NumVersione') ALTER TABLE TAB_PARAMETRI" &
                                     " ADD NumVersione nvarchar(20) "

            Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            cn.Close()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Drops AttivaMultiAzienda from TAB_PARAMETRI when it is present. SQL Server refuses the drop
    ''' while a constraint or index depends on the column, and that error is not caught here.
    ''' </summary>
    Public Sub EliminaColonna_AttivaMultiAzienda_InTabParametri()
        Using cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        cn.Open()
        Dim str_quer As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AttivaMultiAzienda') ALTER TABLE TAB_PARAMETRI DROP COLUMN AttivaMultiAzienda "
        Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Drops Tab_TipoConto when it exists, and its rows go with it.
    ''' </summary>
    Public Sub EliminaTab_TipoConto()
        Dim cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        cn.Open()
        Dim str_quer As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Tab_TipoConto') DROP TABLE Tab_TipoConto;"

        Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cn.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds Tab_TipoConto empty: the drop comes first so the CREATE never meets an existing
    ''' table. No rows are carried over, so AggiornaValoreTipologiaInTab_TipoConto finds nothing to
    ''' change afterwards until rows are inserted.
    ''' </summary>
    Public Sub EliminaECrea_Tab_TipoConto()
        EliminaTab_TipoConto()
        Using cn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        cn.Open()
        ' IDTipoConto has no IDENTITY, so every insert must supply its own id. The separate ALTER
        ' in the same batch makes it the primary key, so a duplicate id is rejected.
        Dim str_quer As String = "CREATE TABLE [Tab_TipoConto](" &
                                    " [IDTipoConto] [int] NOT NULL," &
                                    " [Descrizione] [nvarchar](200) NULL," &
                                    " [Tipologia] [nvarchar](20) NULL," &
                                    " [CodContropartita] [nvarchar](20) NULL" &
                                    ") " &
                                    "ALTER TABLE [Tab_TipoConto] ADD CONSTRAINT [PK_Tab_TipoConto] PRIMARY KEY ([IDTipoConto]);"

        Dim cmd As SqlCommand = New SqlCommand(str_quer, cn)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cn.Close()
        End Using
    End Sub
End Class
