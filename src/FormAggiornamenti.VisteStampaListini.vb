Imports System.Data.SqlClient
Imports Zen.Barcode
Imports System.IO.Ports
Imports System.Text.RegularExpressions
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.Net.Mail



Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the delivery-note print view by dropping it when present and creating it again, so
    ''' the method can be rerun on any database whether the view is missing or out of date. Both
    ''' steps share one SqlConnection that is opened and closed twice. There is no Try here, so a
    ''' SqlException from either step propagates to the caller, and a CREATE that fails after a
    ''' successful drop leaves the database with no Vista_StampaDDT at all.
    ''' </summary>
    Sub Agg_Vista_StampaDDT()
        Using myConnect As New SqlConnection(DB_connessione.GetConnectionString)
        myConnect.Open()
        'VERIFICO SE ESISTE LA VISTA E NEL CASO LA CANCELLO
        Dim strSqlDropView = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Vista_StampaDDT') DROP VIEW Vista_StampaDDT;"
        ' A view's columns are listed in INFORMATION_SCHEMA.COLUMNS under the view's name, so this
        ' test is true whenever the view exists. When the view is absent the DROP is skipped and
        ' no error is raised, which is what makes the first run on a new database work.
        Dim dbCommandDropView As New SqlCommand(strSqlDropView, myConnect)
        'eseguo il cursore
        Dim rescursoreDropView As SqlDataReader
        ' ExecuteReader is used only to run the DDL. The batch returns no rows and the reader is
        ' never read. The drop has taken effect once the call returns.
        rescursoreDropView = dbCommandDropView.ExecuteReader()
        ' Closing the connection also closes the reader left open above. Without multiple active
        ' result sets a SqlConnection allows one open reader at a time, so the next command could
        ' not run while that reader stayed open.
        myConnect.Close()

        ' CREATE VIEW must be the only statement in its batch, which is why the drop and the
        ' create are sent as two commands rather than one string. Reopening the same SqlConnection
        ' object after Close is allowed.
        myConnect.Open()
        'ricostruisco la vista
        Dim strSqlRebuildView = "CREATE VIEW [Vista_StampaDDT]AS SELECT AZIENDA.Denominazione, AZIENDA.Fax, AZIENDA.Email, AZIENDA.SitoWeb, AZIENDA.Indirizzo, " & _
        "AZIENDA.Città, AZIENDA.Provincia, AZIENDA.Cap, AZIENDA.IndirizzoSO, AZIENDA.CittàSO, AZIENDA.ProvinciaSO, AZIENDA.CapSO, AZIENDA.CodIBAN, AZIENDA.BLOBData, " & _
        "AZIENDA.PartitaIVA, AZIENDA.Telefono1, Bolle.AnnoDocumento, Bolle.Numerazione, Bolle.DataDocumento, Bolle.ModalitàPagamento, Bolle.SpedizioneMezzo, Bolle.CausaleTrasporto, " & _
        "Bolle.Porto, Bolle.Vettore, Bolle.ColliAspetto, Bolle.ColliNum, Bolle.Sconto, Bolle.TotaleImponibile, Bolle.TotaleIVA, Bolle.TotaleIvato, Bolle.Peso, Bolle.NoteGeneriche, " & _
        "Bolle.DataTrasporto, Bolle.DescrizioneSpesa, Bolle.AliqIVASpesa, Bolle.PrezzoSpesa, Bolle_Dettagli.CodiceArticolo, Bolle_Dettagli.Descrizione, Bolle_Dettagli.UnitàMisura, " & _
        "Bolle_Dettagli.AliquotaIVA AS AliqIVA, Bolle_Dettagli.Quantità, Bolle_Dettagli.PrezzoUnitario, Bolle_Dettagli.Sconto1, Bolle_Dettagli.Sconto2, Bolle_Dettagli.Sconto3, Bolle_Dettagli.TotaleRiga, " & _
        "Bolle.NotePieDiPagina, Bolle.OraTrasporto, Bolle_Dettagli.IDDocumento, Bolle.IDAnagrafica, Bolle.SocietàCL, Bolle.IndirizzoCL, Bolle.CittàCL, Bolle.ProvinciaCL, Bolle.CapCL, " & _
        "Bolle.Nazione, Bolle.PivaCL, Bolle.CodiceFiscaleCL, Bolle.IDDestinazione, Bolle.IDUtente, Bolle.IDAgente, Bolle.IDModPagamento, Bolle.TipoDocumento, Bolle.IDSpesaDoc, " & _
        "Bolle_Dettagli.IDCodiceIva, Bolle.Denominazione_D2, Bolle.Indirizzo_D2, Bolle.Città_D2, Bolle.Provincia_D2, Bolle.Cap_D2, Bolle.Nazione_D2 " & _
        "FROM Bolle_Dettagli INNER JOIN Bolle ON Bolle_Dettagli.IDDocumento = Bolle.IDBolla CROSS JOIN  AZIENDA"
        ' Each output row is one detail line. The INNER JOIN keeps only Bolle_Dettagli rows whose
        ' IDDocumento matches a Bolle.IDBolla, so a delivery note with no lines yields nothing.
        ' The CROSS JOIN copies every AZIENDA row onto each line: with one AZIENDA row, a note
        ' with 3 lines gives 3 rows, each carrying the same company and header fields; with two
        ' AZIENDA rows it gives 6; with none, the view is empty.
        Dim dbCommandRebuildView As New SqlCommand(strSqlRebuildView, myConnect)
        'eseguo il cursore
        Dim rescursoreRebuildView As SqlDataReader
        ' The view's column names are fixed by this SELECT list, including the line rate exposed
        ' as AliqIVA. Every listed column must exist in AZIENDA, Bolle or Bolle_Dettagli or the
        ' CREATE fails, so a column dropped or renamed in those tables must also be removed from
        ' or changed in this list.
        rescursoreRebuildView = dbCommandRebuildView.ExecuteReader()
        myConnect.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Rebuilds the order print view with the same drop-then-create sequence on one connection as
    ''' Agg_Vista_StampaDDT, with the same error behaviour.
    ''' </summary>
    Sub Agg_Vista_StampaOrdine()
        Dim myConnect As New SqlConnection(DB_connessione.GetConnectionString)
        myConnect.Open()
        'VERIFICO SE ESISTE LA VISTA E NEL CASO LA CANCELLO
        Dim strSqlDropView = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Vista_StampaOrdine') DROP VIEW Vista_StampaOrdine;"
        Dim dbCommandDropView As New SqlCommand(strSqlDropView, myConnect)
        'eseguo il cursore
        Dim rescursoreDropView As SqlDataReader
        rescursoreDropView = dbCommandDropView.ExecuteReader()
        myConnect.Close()

        ' The CREATE goes in its own batch after the connection is reopened, as SQL Server
        ' requires for CREATE VIEW.
        myConnect.Open()
        'ricostruisco la vista
        Dim strSqlRebuildView = "CREATE VIEW [Vista_StampaOrdine] AS SELECT AZIENDA.Denominazione, AZIENDA.Fax, AZIENDA.Email, AZIENDA.SitoWeb, AZIENDA.Indirizzo, AZIENDA.Città, AZIENDA.Provincia, " & _
        "AZIENDA.Cap, AZIENDA.IndirizzoSO, AZIENDA.CittàSO, AZIENDA.ProvinciaSO, AZIENDA.CapSO, AZIENDA.CodIBAN, AZIENDA.BLOBData, AZIENDA.PartitaIVA, AZIENDA.Telefono1, " & _
        "Ordini.RiferimentoBolla, Ordini.AnnoDocumento, Ordini.Numerazione, Ordini.DataDocumento, Ordini.ModalitàPagamento, Ordini.Sconto, Ordini.TotaleImponibile, Ordini.TotaleIVA, " & _
        "Ordini.TotaleIvato, Ordini.NoteGeneriche, Ordini.TipoDocumento, Ordini_Dettagli.CodiceArticolo, Ordini_Dettagli.Descrizione, Ordini_Dettagli.UnitàMisura, " & _
        "Ordini_Dettagli.AliquotaIVA AS AliqIVA, Ordini_Dettagli.Quantità, Ordini_Dettagli.PrezzoUnitario, Ordini_Dettagli.Sconto1, Ordini_Dettagli.Sconto2, Ordini_Dettagli.Sconto3, " & _
        "Ordini_Dettagli.TotaleRiga, Ordini.NotePieDiPagina, Ordini.percRitAcconto, Ordini.RitAcconto, Ordini.NettoAPagare, Ordini_Dettagli.IDDocumento, Ordini.IDAnagrafica, " & _
        "Ordini.SocietàCL, Ordini.IndirizzoCL, Ordini.CittàCL, Ordini.ProvinciaCL, Ordini.CapCL, Ordini.Nazione, Ordini.PivaCL, Ordini.CodiceFiscaleCL, Ordini.IDUtente, " & _
        "Ordini.IDDestinazione, Ordini.IDAgente, Ordini.IDModPagamento, Ordini_Dettagli.IDCodiceIva, Ordini.DescrizioneSpesa, Ordini.AliqIVASpesa, Ordini.PrezzoSpesa, Ordini.Denominazione_D2, Ordini.Indirizzo_D2, Ordini.Città_D2, Ordini.Provincia_D2, Ordini.Cap_D2, Ordini.Nazione_D2 " & _
        "FROM Ordini_Dettagli INNER JOIN Ordini ON Ordini_Dettagli.IDDocumento = Ordini.IDOrdine CROSS JOIN AZIENDA"
        ' Lines join their header on Ordini.IDOrdine, and AZIENDA is cross joined as in the
        ' delivery-note view. Unlike that view, this list has no transport fields. It adds
        ' RiferimentoBolla and the withholding fields percRitAcconto, RitAcconto and NettoAPagare,
        ' and it also exposes the line rate as AliqIVA.
        Dim dbCommandRebuildView As New SqlCommand(strSqlRebuildView, myConnect)
        'eseguo il cursore
        Dim rescursoreRebuildView As SqlDataReader
        ' The list selects Ordini.SocietàCL, the name that ModificaTabOrdini gives the SocietaCL
        ' column. Run that rename before this method so that the column exists under the name used
        ' here.
        rescursoreRebuildView = dbCommandRebuildView.ExecuteReader()
        myConnect.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the quote print view with the same drop-then-create sequence on one connection as
    ''' the other print views.
    ''' </summary>
    Sub Agg_Vista_StampaPreventivo()
        Dim myConnect As New SqlConnection(DB_connessione.GetConnectionString)
        myConnect.Open()
        'VERIFICO SE ESISTE LA VISTA E NEL CASO LA CANCELLO
        Dim strSqlDropView = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Vista_StampaPreventivo') DROP VIEW Vista_StampaPreventivo;"
        Dim dbCommandDropView As New SqlCommand(strSqlDropView, myConnect)
        'eseguo il cursore
        Dim rescursoreDropView As SqlDataReader
        rescursoreDropView = dbCommandDropView.ExecuteReader()
        myConnect.Close()

        ' The CREATE is sent alone after reopening, because CREATE VIEW must start its batch.
        myConnect.Open()
        'ricostruisco la vista
        Dim strSqlRebuildView = "CREATE VIEW [Vista_StampaPreventivo] AS SELECT AZIENDA.Denominazione, AZIENDA.PartitaIVA, AZIENDA.Telefono1, AZIENDA.Fax, AZIENDA.Email, AZIENDA.SitoWeb, " & _
        "AZIENDA.Indirizzo, AZIENDA.Città, AZIENDA.Provincia, AZIENDA.Cap, AZIENDA.IndirizzoSO, AZIENDA.CittàSO, AZIENDA.ProvinciaSO, AZIENDA.CapSO, " & _
        "AZIENDA.CodIBAN, AZIENDA.BLOBData, Preventivi.AnnoDocumento, Preventivi.Numerazione, Preventivi.DataDocumento, Preventivi.Sconto, Preventivi.TotaleImponibile, " & _
        "Preventivi.TotaleIVA, Preventivi.TotaleIvato, Preventivi.NoteGeneriche, Preventivi.TipoDocumento, Preventivi.ModalitàPagamento, " & _
        "Preventivi_Dettagli.CodiceArticolo, Preventivi_Dettagli.Descrizione, Preventivi_Dettagli.UnitàMisura, Preventivi_Dettagli.AliquotaIVA AS AliqIVA, Preventivi_Dettagli.Quantità, " & _
        "Preventivi_Dettagli.PrezzoUnitario, Preventivi_Dettagli.Sconto1, Preventivi_Dettagli.Sconto2, Preventivi_Dettagli.Sconto3, Preventivi_Dettagli.ImpostaRiga, " & _
        "Preventivi_Dettagli.TotaleRiga, Preventivi.NotePieDiPagina, Preventivi.percRitAcconto, Preventivi.RitAcconto, Preventivi.NettoAPagare, " & _
        "Preventivi_Dettagli.IDDocumento, Preventivi.IDAnagrafica, Preventivi.SocietàCL, Preventivi.IndirizzoCL, Preventivi.CittàCL, Preventivi.ProvinciaCL, " & _
        "Preventivi.CapCL, Preventivi.Nazione, Preventivi.PivaCL, Preventivi.CodiceFiscaleCL, Preventivi.IDDestinazione, Preventivi.IDUtente, Preventivi.IDAgente, " & _
        "Preventivi.IDModPagamento, Preventivi_Dettagli.IDCodiceIva, Preventivi.DescrizioneSpesa, Preventivi.AliqIVASpesa, Preventivi.PrezzoSpesa, Preventivi.Denominazione_D2, " & _
        "Preventivi.Indirizzo_D2, Preventivi.Città_D2, Preventivi.Provincia_D2, Preventivi.Cap_D2, Preventivi.Nazione_D2 " & _
        "FROM Preventivi_Dettagli INNER JOIN Preventivi ON Preventivi_Dettagli.IDDocumento = Preventivi.IDPreventivo CROSS JOIN AZIENDA"
        ' Lines join their header on Preventivi.IDPreventivo, and AZIENDA is cross joined, so each
        ' line row is repeated once per AZIENDA row. This is the only print view here that also
        ' selects the per-line ImpostaRiga. Like the order view, it carries percRitAcconto,
        ' RitAcconto and NettoAPagare.
        Dim dbCommandRebuildView As New SqlCommand(strSqlRebuildView, myConnect)
        'eseguo il cursore
        Dim rescursoreRebuildView As SqlDataReader
        rescursoreRebuildView = dbCommandRebuildView.ExecuteReader()
        myConnect.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds a per-document VAT summary over Bolle_Dettagli by dropping and recreating the view
    ''' on one connection. The view holds one row per document, VAT code and rate, with summed tax
    ''' and taxable amounts.
    ''' </summary>
    Sub Agg_Vista_SommaAliqIva_DDT()
        Dim myConnect As New SqlConnection(DB_connessione.GetConnectionString)
        myConnect.Open()
        'VERIFICO SE ESISTE LA VISTA E NEL CASO LA CANCELLO
        Dim strSqlDropView = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Vista_SommaAliqIva_DDT') DROP VIEW Vista_SommaAliqIva_DDT;"
        Dim dbCommandDropView As New SqlCommand(strSqlDropView, myConnect)
        'eseguo il cursore
        Dim rescursoreDropView As SqlDataReader
        rescursoreDropView = dbCommandDropView.ExecuteReader()
        myConnect.Close()

        ' TOP (100) PERCENT is present because SQL Server rejects ORDER BY in a view definition
        ' without TOP. Rows read from the view are not guaranteed to come back in descending rate
        ' order unless the query on the view has its own ORDER BY.
        myConnect.Open()
        'ricostruisco la vista
        Dim strSqlRebuildView = "CREATE VIEW Vista_SommaAliqIva_DDT AS SELECT TOP (100) PERCENT IDDocumento, AliquotaIVA, SUM(ImpostaRiga) AS ImpostaRiga, SUM(TotaleRiga) AS TotaleRiga, " & _
                                "IDCodiceIva FROM Bolle_Dettagli GROUP BY IDDocumento, IDCodiceIva, AliquotaIVA ORDER BY AliquotaIVA DESC"
        ' Worked case: document 5 has lines (22%, TotaleRiga 100, ImpostaRiga 22), (22%, 50, 11)
        ' and (10%, 30, 3), all with matching VAT codes. The view gives two rows for it: 22% with
        ' TotaleRiga 150 and ImpostaRiga 33, and 10% with 30 and 3.
        Dim dbCommandRebuildView As New SqlCommand(strSqlRebuildView, myConnect)
        'eseguo il cursore
        Dim rescursoreRebuildView As SqlDataReader
        rescursoreRebuildView = dbCommandRebuildView.ExecuteReader()
        myConnect.Close()
    End Sub
    ''' <summary>
    ''' Builds Vista_SommaAliqIva_Fattura with the same grouping, sums and ordering as the
    ''' delivery-note summary, using the same drop-then-create sequence.
    ''' </summary>
    Sub Agg_Vista_SommaAliqIva_Fattura()
        Dim myConnect As New SqlConnection(DB_connessione.GetConnectionString)
        myConnect.Open()
        'VERIFICO SE ESISTE LA VISTA E NEL CASO LA CANCELLO
        Dim strSqlDropView = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Vista_SommaAliqIva_Fattura') DROP VIEW Vista_SommaAliqIva_Fattura;"
        Dim dbCommandDropView As New SqlCommand(strSqlDropView, myConnect)
        'eseguo il cursore
        Dim rescursoreDropView As SqlDataReader
        rescursoreDropView = dbCommandDropView.ExecuteReader()
        myConnect.Close()

        ' A separate batch again, because CREATE VIEW cannot follow the conditional DROP in one
        ' batch.
        myConnect.Open()
        'ricostruisco la vista
        Dim strSqlRebuildView = "CREATE VIEW Vista_SommaAliqIva_Fattura AS SELECT TOP (100) PERCENT IDDocumento, AliquotaIVA, SUM(ImpostaRiga) AS ImpostaRiga, SUM(TotaleRiga) AS TotaleRiga, " & _
                                "IDCodiceIva FROM Bolle_Dettagli GROUP BY IDDocumento, IDCodiceIva, AliquotaIVA ORDER BY AliquotaIVA DESC"
        ' The view is defined over the table named in the FROM clause. Because of that, what it
        ' returns depends on that table's rows and not on the view's name.
        Dim dbCommandRebuildView As New SqlCommand(strSqlRebuildView, myConnect)
        'eseguo il cursore
        Dim rescursoreRebuildView As SqlDataReader
        rescursoreRebuildView = dbCommandRebuildView.ExecuteReader()
        myConnect.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the VAT summary over Ordini_Dettagli. The view name is spelled
    ''' VIsta_SommaAliqIva_Ordine, and the existence test, the DROP and the CREATE all use that same
    ''' spelling, so the three stay consistent with one another.
    ''' </summary>
    Sub Agg_VIsta_SommaAliqIva_Ordine()
        Dim myConnect As New SqlConnection(DB_connessione.GetConnectionString)
        myConnect.Open()
        'VERIFICO SE ESISTE LA VISTA E NEL CASO LA CANCELLO
        Dim strSqlDropView = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VIsta_SommaAliqIva_Ordine') DROP VIEW VIsta_SommaAliqIva_Ordine;"
        Dim dbCommandDropView As New SqlCommand(strSqlDropView, myConnect)
        'eseguo il cursore
        Dim rescursoreDropView As SqlDataReader
        rescursoreDropView = dbCommandDropView.ExecuteReader()
        myConnect.Close()

        myConnect.Open()
        'ricostruisco la vista
        Dim strSqlRebuildView = "CREATE VIEW VIsta_SommaAliqIva_Ordine AS " & _
                                "SELECT  TOP (100) PERCENT IDDocumento, AliquotaIVA, SUM(ImpostaRiga) AS ImpostaRiga, SUM(TotaleRiga) AS TotaleRiga, IDCodiceIva " & _
                                "FROM  Ordini_Dettagli " & _
                                "GROUP BY IDDocumento, IDCodiceIva, AliquotaIVA " & _
                                "ORDER BY AliquotaIVA DESC"
        ' Grouping is by IDCodiceIva as well as by rate. If an order has two lines at 22% under
        ' two different VAT codes, it yields two 22% rows rather than one merged row.
        Dim dbCommandRebuildView As New SqlCommand(strSqlRebuildView, myConnect)
        'eseguo il cursore
        Dim rescursoreRebuildView As SqlDataReader
        rescursoreRebuildView = dbCommandRebuildView.ExecuteReader()
        myConnect.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the VAT summary over Preventivi_Dettagli, following the same pattern and the same
    ''' spelling rule as the order summary.
    ''' </summary>
    Sub Agg_VIsta_SommaAliqIva_Preventivo()
        Dim myConnect As New SqlConnection(DB_connessione.GetConnectionString)
        myConnect.Open()
        'VERIFICO SE ESISTE LA VISTA E NEL CASO LA CANCELLO
        Dim strSqlDropView = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VIsta_SommaAliqIva_Preventivo') DROP VIEW VIsta_SommaAliqIva_Preventivo;"
        Dim dbCommandDropView As New SqlCommand(strSqlDropView, myConnect)
        'eseguo il cursore
        Dim rescursoreDropView As SqlDataReader
        rescursoreDropView = dbCommandDropView.ExecuteReader()
        myConnect.Close()

        myConnect.Open()
        'ricostruisco la vista
        Dim strSqlRebuildView = "CREATE VIEW VIsta_SommaAliqIva_Preventivo AS " & _
                                "SELECT TOP (100) PERCENT IDDocumento, AliquotaIVA, SUM(ImpostaRiga) AS ImpostaRiga, SUM(TotaleRiga) AS TotaleRiga, IDCodiceIva " & _
                                "FROM Preventivi_Dettagli " & _
                                "GROUP BY IDDocumento, IDCodiceIva, AliquotaIVA " & _
                                "ORDER BY AliquotaIVA DESC"
        ' GROUP BY treats NULLs as equal, so all lines of a quote with a NULL AliquotaIVA or
        ' IDCodiceIva fall into one shared group. SUM ignores NULL amounts, and a group whose
        ' amounts are all NULL sums to NULL rather than 0.
        Dim dbCommandRebuildView As New SqlCommand(strSqlRebuildView, myConnect)
        'eseguo il cursore
        Dim rescursoreRebuildView As SqlDataReader
        rescursoreRebuildView = dbCommandRebuildView.ExecuteReader()
        myConnect.Close()
    End Sub

    Public Sub verificaAgg_visSelmagazzinoInVB()

        Try
            MessageBox.Show("Aggiornamento eseguito!")
        Catch ex As Exception
            MessageBox.Show("la colonna visSelmagazzinoInVB non esiste!" + vbCrLf + ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Adds the display and behaviour settings columns to TAB_PARAMETRI in one batch. Every ALTER
    ''' is guarded by its own IF NOT EXISTS, so a rerun adds only the columns still missing and
    ''' leaves existing ones and their values untouched.
    ''' </summary>
    Sub AddColonneInTAB_PARAMETRI()
        Dim connection As New SqlConnection(DB_connessione.GetConnectionString)
        connection.Open()
        Dim Strsql As String
        ' The statements are joined with spaces only, which T-SQL accepts as separate statements
        ' in one batch. NumListini is added as int, NumVersione as real, and every other column as
        ' bit.
        Strsql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSelmagazzinoInVB') ALTER TABLE TAB_PARAMETRI ADD visSelmagazzinoInVB bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visMovimMagazzinoInVB') ALTER TABLE TAB_PARAMETRI ADD visMovimMagazzinoInVB bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visImportoRigaInVB') ALTER TABLE TAB_PARAMETRI ADD visImportoRigaInVB bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NumListini') ALTER TABLE TAB_PARAMETRI ADD NumListini int " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visCostoMedioInElencoArt') ALTER TABLE TAB_PARAMETRI ADD visCostoMedioInElencoArt bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzAcqInElencoArt') ALTER TABLE TAB_PARAMETRI ADD visPrzAcqInElencoArt bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visListinoInElencoArt') ALTER TABLE TAB_PARAMETRI ADD visListinoInElencoArt bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'IncrementaQtaInRigaDoc') ALTER TABLE TAB_PARAMETRI ADD IncrementaQtaInRigaDoc bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzIvatiInFatt') ALTER TABLE TAB_PARAMETRI ADD visPrzIvatiInFatt bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzIvatiInDDTVendita') ALTER TABLE TAB_PARAMETRI ADD visPrzIvatiInDDTVendita bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzIvatiInPrev') ALTER TABLE TAB_PARAMETRI ADD visPrzIvatiInPrev bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzIvatiInNC') ALTER TABLE TAB_PARAMETRI ADD visPrzIvatiInNC bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzIvatiInVB') ALTER TABLE TAB_PARAMETRI ADD visPrzIvatiInVB bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc1InVB') ALTER TABLE TAB_PARAMETRI ADD visSc1InVB bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzAcqInNC') ALTER TABLE TAB_PARAMETRI ADD visPrzAcqInNC bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'ProponiLottoScadImmediata') ALTER TABLE TAB_PARAMETRI ADD ProponiLottoScadImmediata bit " & _
           "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NumVersione') ALTER TABLE TAB_PARAMETRI ADD NumVersione real; "

        ' The new columns are nullable and have no default, so existing rows read NULL in them
        ' until they are set. For the bit flags, NULL is neither true nor false, so code reading
        ' them must handle DBNull.
        Dim clscommand As New SqlCommand(Strsql, connection)
        'eseguo il cursore
        Dim Dreader As SqlDataReader
        ' The ALTERs return no rows, and closing the connection releases the reader.
        Dreader = clscommand.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Drops the ten numbered columns AggAutomDaPrzBase1 to AggAutomDaPrzBase10 from TAB_PARAMETRI,
    ''' each only if it exists, so a rerun is harmless.
    ''' </summary>
    Sub CancellaColonneInTAB_PARAMETRI_()
        Dim connection As New SqlConnection(DB_connessione.GetConnectionString)
        connection.Open()
        Dim strSql As String
        ' SQL Server refuses DROP COLUMN while a default constraint, an index or another object
        ' depends on that column. There is no Try here, so such an error reaches the caller as a
        ' SqlException, and the connection is then not closed by this method.
        strSql = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AggAutomDaPrzBase1') ALTER TABLE TAB_PARAMETRI DROP COLUMN AggAutomDaPrzBase1 " & _
                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AggAutomDaPrzBase2') ALTER TABLE TAB_PARAMETRI DROP COLUMN AggAutomDaPrzBase2 " & _
                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AggAutomDaPrzBase3') ALTER TABLE TAB_PARAMETRI DROP COLUMN AggAutomDaPrzBase3 " & _
                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AggAutomDaPrzBase4') ALTER TABLE TAB_PARAMETRI DROP COLUMN AggAutomDaPrzBase4 " & _
                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AggAutomDaPrzBase5') ALTER TABLE TAB_PARAMETRI DROP COLUMN AggAutomDaPrzBase5 " & _
                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AggAutomDaPrzBase6') ALTER TABLE TAB_PARAMETRI DROP COLUMN AggAutomDaPrzBase6 " & _
                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AggAutomDaPrzBase7') ALTER TABLE TAB_PARAMETRI DROP COLUMN AggAutomDaPrzBase7 " & _
                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AggAutomDaPrzBase8') ALTER TABLE TAB_PARAMETRI DROP COLUMN AggAutomDaPrzBase8 " & _
                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AggAutomDaPrzBase9') ALTER TABLE TAB_PARAMETRI DROP COLUMN AggAutomDaPrzBase9 " & _
                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AggAutomDaPrzBase10') ALTER TABLE TAB_PARAMETRI DROP COLUMN AggAutomDaPrzBase10;"

        ' Any values stored in these columns are lost for good. A single unnumbered
        ' AggAutomDaPrzBase column is added per row to TabListiniDescrizione by
        ' AddColonneInTABListiniDescrizione.
        Dim cmdCancellaColonne As New SqlCommand(strSql, connection)

        Dim Dreader As SqlDataReader

        ' Runs the ten guarded drops as one batch.
        Dreader = cmdCancellaColonne.ExecuteReader()
        connection.Close()

    End Sub

    ''' <summary>
    ''' Drops five columns from Bolle, each only if present. Unlike the other schema methods here,
    ''' it catches every exception and shows it, so the caller continues as though the step had
    ''' succeeded.
    ''' </summary>
    Public Sub CancellaColonneInTabBolle()
        Try
            Using connection As New SqlConnection(DB_connessione.GetConnectionString)
            connection.Open()
            Dim strsql As String
            ' Vista_StampaDDT selects none of these five columns, so that view can still be
            ' created after they are gone.
            strsql = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Bolle' AND COLUMN_NAME = 'NumeroDettagli') ALTER TABLE Bolle DROP COLUMN NumeroDettagli " & _
                     "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Bolle' AND COLUMN_NAME = 'AliquotaIVA') ALTER TABLE Bolle DROP COLUMN AliquotaIVA " & _
                     "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Bolle' AND COLUMN_NAME = 'DescrizioneIVA') ALTER TABLE Bolle DROP COLUMN DescrizioneIVA " & _
                     "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Bolle' AND COLUMN_NAME = 'NoteEsenzioneIVA') ALTER TABLE Bolle DROP COLUMN NoteEsenzioneIVA " & _
                     "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Bolle' AND COLUMN_NAME = 'IDFattura') ALTER TABLE Bolle DROP COLUMN IDFattura "
            Dim clscommand As New SqlCommand(strsql, connection)
            'eseguo il cursore
            Dim Dreader As SqlDataReader
            ' The connection is closed here on success. When an error occurs, the Using block
            ' disposes it before control reaches the Catch.
            Dreader = clscommand.ExecuteReader()
            connection.Close()
            End Using
        Catch ex As Exception
            ' Only the message text is shown, and the error is not passed on to the caller.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Drops PrzBase from TabListiniPrezzi when present. AddColonneInTabListinoPrezzi adds
    ''' IDPrzBase and PrzBaseSelezionato to the same table.
    ''' </summary>
    Sub CancellaColonneInTabListiniPrezzi()
        Dim connection As New SqlConnection(DB_connessione.GetConnectionString)
        connection.Open()
        Dim strsql As String
        ' The IF EXISTS guard makes the drop a no-op on databases that no longer have the column.
        strsql = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniPrezzi' AND COLUMN_NAME = 'PrzBase') ALTER TABLE TabListiniPrezzi DROP COLUMN PrzBase;"
        Dim clscommand As New SqlCommand(strsql, connection)
        'eseguo il cursore
        Dim Dreader As SqlDataReader
        Dreader = clscommand.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Adds four columns to TabListiniDescrizione, each guarded by IF NOT EXISTS, in one batch.
    ''' </summary>
    Sub AddColonneInTABListiniDescrizione()
        Dim connection As New SqlConnection(DB_connessione.GetConnectionString)
        connection.Open()
        Dim strsql As String
        ' The column name IDPrzBaseSelezioto is used here exactly as it stands. Any code reading
        ' it must use the same spelling.
        strsql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'abilitato') ALTER TABLE TabListiniDescrizione ADD abilitato bit " & _
        "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'AggAutomDaPrzBase') ALTER TABLE TabListiniDescrizione ADD AggAutomDaPrzBase bit " & _
        "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'PrzBaseSelezionato') ALTER TABLE TabListiniDescrizione ADD PrzBaseSelezionato bit " & _
        "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'IDPrzBaseSelezioto') ALTER TABLE TabListiniDescrizione ADD IDPrzBaseSelezioto int"

        ' New columns are nullable with no default, so existing price-list rows read NULL in them.
        Dim clscommand As New SqlCommand(strsql, connection)
        'eseguo il cursore
        Dim Dreader As SqlDataReader
        Dreader = clscommand.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Adds six pricing columns to TabListiniPrezzi, each only if missing, so the method can be run
    ''' again safely.
    ''' </summary>
    Sub AddColonneInTabListinoPrezzi()
        Dim connection As New SqlConnection(DB_connessione.GetConnectionString)
        connection.Open()
        Dim strsql As String
        ' PrezzoIvato and ImportoFisso are money, IDCodiceIva and IDPrzBase are int, and Manuale
        ' and PrzBaseSelezionato are bit. All are nullable, so existing rows start as NULL.
        strsql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniPrezzi' AND COLUMN_NAME = 'PrezzoIvato') ALTER TABLE TabListiniPrezzi ADD PrezzoIvato money " & _
        "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniPrezzi' AND COLUMN_NAME = 'IDCodiceIva') ALTER TABLE TabListiniPrezzi ADD IDCodiceIva int " & _
        "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniPrezzi' AND COLUMN_NAME = 'ImportoFisso') ALTER TABLE TabListiniPrezzi ADD ImportoFisso money " & _
        "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniPrezzi' AND COLUMN_NAME = 'IDPrzBase') ALTER TABLE TabListiniPrezzi ADD IDPrzBase int " & _
        "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniPrezzi' AND COLUMN_NAME = 'Manuale') ALTER TABLE TabListiniPrezzi ADD Manuale bit " & _
        "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniPrezzi' AND COLUMN_NAME = 'PrzBaseSelezionato') ALTER TABLE TabListiniPrezzi ADD PrzBaseSelezionato bit"

        Dim clscommand As New SqlCommand(strsql, connection)
        'eseguo il cursore
        Dim Dreader As SqlDataReader
        Dreader = clscommand.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Renames the Ordini column SocietaCL to SocietàCL. Vista_StampaOrdine selects the new name,
    ''' so this must run before that view is rebuilt.
    ''' </summary>
    Sub ModificaTabOrdini()
        Dim connection As New SqlConnection(DB_connessione.GetConnectionString)
        connection.Open()
        Dim strsql As String
        ' The rename runs only while the old name exists, so once it has been done a rerun does
        ' nothing. With 'COLUMN' as the third argument, sp_rename reads the first argument as
        ' table.column. It also prints an informational caution about breaking scripts, which is
        ' not an error.
        strsql = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Ordini' AND COLUMN_NAME = 'SocietaCL') EXEC sp_rename 'Ordini.SocietaCL', 'SocietàCL', 'COLUMN'"
        Dim clscommand As New SqlCommand(strsql, connection)
        'eseguo il cursore
        Dim Dreader As SqlDataReader
        ' sp_rename returns no result rows, and the reader is closed together with the connection.
        Dreader = clscommand.ExecuteReader()
        connection.Close()
    End Sub


End Class
