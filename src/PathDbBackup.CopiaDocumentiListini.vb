Imports System.Data.SqlClient
Partial Public Class PathDbBackup
    Inherits System.Windows.Forms.Form

    '****************************************
    'ARTICOLI PROD
    '*****************************************
    Public Sub AggiornaArticoliProd()

        Dim ConDox As SqlConnection
        Dim TabGen As DataSet

        ' Runs before the source is read and before the backup connection opens. If any later step
        ' throws, the backup ARTICOLI_PROD is left with only the rows inserted up to that point,
        ' or with none.
        EliminaRecordIntabelle("ARTICOLI_PROD")

        ' Only Tables(0) of the returned DataSet is used. Every column named in the loop below
        ' must exist there, because DataRow.Item with an unknown column name throws
        ' ArgumentException.
        TabGen = SQL_DSARTICOLI_PROD(Nothing)

        Dim CurrDBLocaleBackup As String
        ' The backup connection string is fetched again on every call. Each of the four methods
        ' opens its own connection instead of sharing one.
        CurrDBLocaleBackup = _PercorsoFileDbBackup()
        ConDox = New SqlConnection(CurrDBLocaleBackup)  'imposto la stringa connessione

        Dim SQLCom As SqlCommand
        ' The adapter never fills or updates anything. It only holds each row's command as
        ' InsertCommand, which is then executed directly.
        Dim SQLAdap As New SqlDataAdapter
        ConDox.Open()
        Try

        Dim SQLstr As String
        ' An empty source gives a loop from 0 to -1 that runs zero times. The backup table is then
        ' left empty and the progress bar stays where it was.
        For i = 0 To TabGen.Tables(0).Rows.Count - 1

            SQLstr = "INSERT INTO ARTICOLI_PROD (ID, IDArticolo, IDArtProd, CodArticoloProd, DescrizioneProd, Quantità, PrezzoFornitore, IDCodiceIva, Provvigione, IDMovArticoli, IDTipoConto) " &
                               "VALUES (@ID, @IDArticolo, @IDArtProd, @CodArticoloProd, @DescrizioneProd, @Quantità, @PrezzoFornitore, @IDCodiceIva, @Provvigione, @IDMovArticoli, @IDTipoConto)"

            ' A fresh command is built for every row on the one open connection, always with the
            ' same SQL text. No transaction is opened, so each ExecuteNonQuery commits on its own,
            ' and three rows mean three separate round trips.
            SQLCom = New SqlCommand(SQLstr, ConDox)
            ' AddWithValue takes each parameter's SQL type from the .NET type of the cell, and a
            ' DBNull cell is sent as NULL. The backup columns therefore have to accept whatever
            ' types the source DataSet carries.
            SQLCom.Parameters.AddWithValue("@ID", TabGen.Tables(0).Rows(i).Item("ID"))
            SQLCom.Parameters.AddWithValue("@IDArticolo", TabGen.Tables(0).Rows(i).Item("IDArticolo"))
            SQLCom.Parameters.AddWithValue("@IDArtProd", TabGen.Tables(0).Rows(i).Item("IDArtProd"))
            SQLCom.Parameters.AddWithValue("@CodArticoloProd", TabGen.Tables(0).Rows(i).Item("CodArticoloProd"))
            SQLCom.Parameters.AddWithValue("@DescrizioneProd", TabGen.Tables(0).Rows(i).Item("DescrizioneProd"))
            SQLCom.Parameters.AddWithValue("@Quantità", TabGen.Tables(0).Rows(i).Item("Quantità"))
            SQLCom.Parameters.AddWithValue("@PrezzoFornitore", TabGen.Tables(0).Rows(i).Item("PrezzoFornitore"))
            SQLCom.Parameters.AddWithValue("@IDCodiceIva", TabGen.Tables(0).Rows(i).Item("IDCodiceIva"))
            SQLCom.Parameters.AddWithValue("@Provvigione", TabGen.Tables(0).Rows(i).Item("Provvigione"))
            SQLCom.Parameters.AddWithValue("@IDMovArticoli", TabGen.Tables(0).Rows(i).Item("IDMovArticoli"))
            SQLCom.Parameters.AddWithValue("@IDTipoConto", TabGen.Tables(0).Rows(i).Item("IDTipoConto"))
            SQLAdap.InsertCommand = SQLCom
            ' No handler here, so a failed insert, for example a constraint violation in the
            ' backup, propagates to the caller and stops the copy at this row. Earlier rows stay
            ' inserted.
            SQLAdap.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ' ProgressBar.Value throws ArgumentOutOfRangeException once the shared counter passes
            ' Maximum. Maximum therefore has to cover the rows of every table copied in the run,
            ' not just this one.
            ProgressBarBackup.Value = IncrNumProgBar

        Next

        Finally
            ConDox.Close()
        End Try
        TabGen = Nothing

    End Sub


    Public Sub AggiornaTabListiniDescrizione()

        Dim ConDox As SqlConnection
        Dim TabGen As DataSet

        ' Same order as the product copy: clear TabListiniDescrizione in the backup, then read the
        ' source. A failure after this point leaves the backup table partly filled or empty.
        EliminaRecordIntabelle("TabListiniDescrizione")

        TabGen = SQL_DSTabListiniDescrizione(Nothing)

        Dim CurrDBLocaleBackup As String
        CurrDBLocaleBackup = _PercorsoFileDbBackup()
        ConDox = New SqlConnection(CurrDBLocaleBackup)  'imposto la stringa connessione

        Dim SQLCom As SqlCommand
        Dim SQLAdap As New SqlDataAdapter
        ConDox.Open()
        Try

        Dim SQLstr As String
        For i = 0 To TabGen.Tables(0).Rows.Count - 1

            ' IDPrzBaseSelezioto is spelled this way in the column list, in the parameter name and
            ' in the source column read below. All three must stay in step if the column is ever
            ' renamed.
            SQLstr = "INSERT INTO TabListiniDescrizione (IDListino, Descrizione, abilitato, AggAutomDaPrzBase, PrzBaseSelezionato, IDPrzBaseSelezioto) " &
                               "VALUES (@IDListino, @Descrizione, @abilitato, @AggAutomDaPrzBase, @PrzBaseSelezionato, @IDPrzBaseSelezioto)"

            SQLCom = New SqlCommand(SQLstr, ConDox)
            SQLCom.Parameters.AddWithValue("@IDListino", TabGen.Tables(0).Rows(i).Item("IDListino"))
            SQLCom.Parameters.AddWithValue("@Descrizione", TabGen.Tables(0).Rows(i).Item("Descrizione"))
            SQLCom.Parameters.AddWithValue("@abilitato", TabGen.Tables(0).Rows(i).Item("abilitato"))
            SQLCom.Parameters.AddWithValue("@AggAutomDaPrzBase", TabGen.Tables(0).Rows(i).Item("AggAutomDaPrzBase"))
            SQLCom.Parameters.AddWithValue("@PrzBaseSelezionato", TabGen.Tables(0).Rows(i).Item("PrzBaseSelezionato"))
            SQLCom.Parameters.AddWithValue("@IDPrzBaseSelezioto", TabGen.Tables(0).Rows(i).Item("IDPrzBaseSelezioto"))
            SQLAdap.InsertCommand = SQLCom
            ' A failed insert propagates out of the method, and the price-list rows already
            ' inserted stay in the backup.
            SQLAdap.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ' Continues from whatever the earlier copies left on the shared counter. If 45 rows
            ' came before, this table's first row makes it 46.
            ProgressBarBackup.Value = IncrNumProgBar

        Next

        Finally
            ConDox.Close()
        End Try
        TabGen = Nothing

    End Sub

    Public Sub AggiornaTabellaCodiciIva()

        Dim ConDox As SqlConnection
        Dim TabRigo As DataSet

        ' Clears TabellaCodiciIva in the backup first. The rows are then inserted with their
        ' original IDCodiceIva values, so the backup keeps the same IDs as the source instead of
        ' new ones.
        EliminaRecordIntabelle("TabellaCodiciIva")

        TabRigo = SQL_DSTabellaCodiciIva(Nothing)

        Dim CurrDBLocaleBackup As String
        CurrDBLocaleBackup = _PercorsoFileDbBackup()
        ConDox = New SqlConnection(CurrDBLocaleBackup)  'imposto la stringa connessione

        Dim SQLCom As SqlCommand
        Dim SQLAdap As New SqlDataAdapter
        ConDox.Open()
        Try

        Dim SQLstr As String
        For i = 0 To TabRigo.Tables(0).Rows.Count - 1

            SQLstr = "INSERT INTO TabellaCodiciIva (IDCodiceIva, CodiceIva, AliquotaIva, Descrizione, predefinita) " &
                               "VALUES (@IDCodiceIva, @CodiceIva, @AliquotaIva, @Descrizione, @predefinita)"

            SQLCom = New SqlCommand(SQLstr, ConDox)

            SQLCom.Parameters.AddWithValue("@IDCodiceIva", TabRigo.Tables(0).Rows(i).Item("IDCodiceIva"))
            SQLCom.Parameters.AddWithValue("@CodiceIva", TabRigo.Tables(0).Rows(i).Item("CodiceIva"))
            ' The rate is passed with whatever .NET type the source column yields, and
            ' AddWithValue derives the SQL type, precision and scale from that value, not from the
            ' backup column.
            SQLCom.Parameters.AddWithValue("@AliquotaIva", TabRigo.Tables(0).Rows(i).Item("AliquotaIva"))
            SQLCom.Parameters.AddWithValue("@Descrizione", TabRigo.Tables(0).Rows(i).Item("Descrizione"))
            SQLCom.Parameters.AddWithValue("@predefinita", TabRigo.Tables(0).Rows(i).Item("predefinita"))

            SQLAdap.InsertCommand = SQLCom
            SQLAdap.InsertCommand.ExecuteNonQuery()
            IncrNumProgBar += 1
            ' Same shared counter as the other copies, so the VAT rows push the bar on from where
            ' the price lists left it.
            ProgressBarBackup.Value = IncrNumProgBar

        Next

        Finally
            ConDox.Close()
        End Try
        TabRigo = Nothing

    End Sub

    ''' <summary>
    ''' Unlike the other three copies, wraps the row loop in Try so that a failing document is
    ''' reported by its ID before the error propagates. The delete, the source read and opening the
    ''' connection sit outside the Try and still propagate.
    ''' </summary>
    Public Sub AggiornaTabDocumenti()

        Dim ConDox As SqlConnection
        Dim TabRigo As DataSet

        EliminaRecordIntabelle("TabDocumenti")

        TabRigo = SQL_DSTabDocumenti(Nothing)

        Dim CurrDBLocaleBackup As String
        CurrDBLocaleBackup = _PercorsoFileDbBackup()
        ConDox = New SqlConnection(CurrDBLocaleBackup)  'imposto la stringa connessione

        Dim SQLCom As SqlCommand
        Dim SQLAdap As New SqlDataAdapter
        ConDox.Open()

        ' Declared outside both the loop and the Try so the Catch can still read the index of the
        ' row that failed.
        Dim i As Integer
        Try
            Dim SQLstr As String
            For i = 0 To TabRigo.Tables(0).Rows.Count - 1

                ' The column list and the VALUES list are matched by position. Adding or removing
                ' a field means changing both lists, in the same order, plus the matching
                ' AddWithValue call below.
                SQLstr = "INSERT INTO TabDocumenti ([IDDocumento], [IDAzienda], [TipoDocumento], [CodDocumento], [IDAnagrafica], [TipoContatto], " &
                             "[IDTipologiaNominativo], [RagSociale_Nominativo], [Indirizzo], [Città], [Provincia], [Cap], [Nazione], [Piva], [CodiceFiscale], " &
                             "[Denominazione_D2], [Indirizzo_D2], [Città_D2], [Provincia_D2], [Cap_D2], [Nazione_D2], [IDDestinazione], [NumeroDocumento], " &
                             "[NumSec], [Numerazione], [AnnoDocumento], [DataDocumento], [ModalitàPagamento], [SpedizioneMezzo], " &
                             "[CausaleTrasporto], [Porto], [Vettore], [ColliAspetto], [ColliNum], [Sconto], [TotaleImponibile], [TotaleIVA], [TotaleIvato], " &
                             "[NettoAPagare], [Peso], [NoteGeneriche], [DataTrasporto], [OraTrasporto], [IDModPagamento], [IDUtente], [IDAgente], " &
                             "[IDSpesaDoc], [DescrizioneSpesa], [AliqIVASpesa], [PrezzoSpesa], [NotePieDiPagina], [TotaleCosto], [TotaleRicavo], " &
                             "[percRitAcconto], [percSuImponRitAcc], [RitAcconto], [Contante], [Resto], [TotaleSaldato], [TotaleSaldoResiduo], [Esportato], " &
                             "[Acconto], [Pagato], [DescrizioneDoc], [StatoDocumento], [IDDocGenerato], [IDTipoDocGenerato], [NumFattFornitore], [DataFattFornitore], " &
                             "[NumDDT], [DataDDT], [IDCassa], [Ora], [ScontrinoEmesso], [IDcategoriaCliente]) " &
                             "VALUES (@IDDocumento, @IDAzienda, @TipoDocumento, @CodDocumento, @IDAnagrafica, @TipoContatto, " &
                             "@IDTipologiaNominativo, @RagSociale_Nominativo, @Indirizzo, @Città, @Provincia, @Cap, @Nazione, @Piva, @CodiceFiscale, " &
                             "@Denominazione_D2, @Indirizzo_D2, @Città_D2, @Provincia_D2, @Cap_D2, @Nazione_D2, @IDDestinazione, @NumeroDocumento, " &
                             "@NumSec, @Numerazione, @AnnoDocumento, @DataDocumento, @ModalitàPagamento, @SpedizioneMezzo, " &
                             "@CausaleTrasporto, @Porto, @Vettore, @ColliAspetto, @ColliNum, @Sconto, @TotaleImponibile, @TotaleIVA, @TotaleIvato, " &
                             "@NettoAPagare, @Peso, @NoteGeneriche, @DataTrasporto, @OraTrasporto, @IDModPagamento, @IDUtente, @IDAgente, " &
                             "@IDSpesaDoc, @DescrizioneSpesa, @AliqIVASpesa, @PrezzoSpesa, @NotePieDiPagina, @TotaleCosto, @TotaleRicavo, " &
                             "@percRitAcconto, @percSuImponRitAcc, @RitAcconto, @Contante, @Resto, @TotaleSaldato, @TotaleSaldoResiduo, @Esportato, " &
                             "@Acconto, @Pagato, @DescrizioneDoc, @StatoDocumento, @IDDocGenerato, @IDTipoDocGenerato, @NumFattFornitore, @DataFattFornitore, " &
                             "@NumDDT, @DataDDT, @IDCassa, @Ora, @ScontrinoEmesso, @IDcategoriaCliente)"


                SQLCom = New SqlCommand(SQLstr, ConDox)

                SQLCom.Parameters.AddWithValue("@IDDocumento", TabRigo.Tables(0).Rows(i).Item("IDDocumento"))
                SQLCom.Parameters.AddWithValue("@IDAzienda", TabRigo.Tables(0).Rows(i).Item("IDAzienda"))
                SQLCom.Parameters.AddWithValue("@TipoDocumento", TabRigo.Tables(0).Rows(i).Item("TipoDocumento"))

                ' A NULL CodDocumento is written to the backup as an empty string, so copied rows
                ' never hold NULL in this column.
                If TabRigo.Tables(0).Rows(i).Item("CodDocumento") Is DBNull.Value Then
                    SQLCom.Parameters.AddWithValue("@CodDocumento", "")
                Else

                    SQLCom.Parameters.AddWithValue("@CodDocumento", TabRigo.Tables(0).Rows(i).Item("CodDocumento"))
                End If

                SQLCom.Parameters.AddWithValue("@IDAnagrafica", TabRigo.Tables(0).Rows(i).Item("IDAnagrafica"))
                SQLCom.Parameters.AddWithValue("@TipoContatto", TabRigo.Tables(0).Rows(i).Item("TipoContatto"))
                SQLCom.Parameters.AddWithValue("@IDTipologiaNominativo", TabRigo.Tables(0).Rows(i).Item("IDTipologiaNominativo"))
                SQLCom.Parameters.AddWithValue("@RagSociale_Nominativo", TabRigo.Tables(0).Rows(i).Item("RagSociale_Nominativo"))
                ' Addresses longer than 50 by Len2 are cut to their first 50 characters; a
                ' 62-character street keeps characters 0 through 49. The test uses Len2, while the
                ' cut uses String.Substring. A DBNull address is measured as an empty string and
                ' passed on as NULL.
                If (Len2(TabRigo.Tables(0).Rows(i).Item("Indirizzo").ToString)) > 50 Then
                    SQLCom.Parameters.AddWithValue("@Indirizzo", TabRigo.Tables(0).Rows(i).Item("Indirizzo").ToString.Substring(0, 50))

                Else
                    SQLCom.Parameters.AddWithValue("@Indirizzo", TabRigo.Tables(0).Rows(i).Item("Indirizzo"))

                End If
                SQLCom.Parameters.AddWithValue("@Città", TabRigo.Tables(0).Rows(i).Item("Città"))
                SQLCom.Parameters.AddWithValue("@Provincia", TabRigo.Tables(0).Rows(i).Item("Provincia"))
                SQLCom.Parameters.AddWithValue("@Cap", TabRigo.Tables(0).Rows(i).Item("Cap"))
                SQLCom.Parameters.AddWithValue("@Nazione", TabRigo.Tables(0).Rows(i).Item("Nazione"))
                SQLCom.Parameters.AddWithValue("@Piva", TabRigo.Tables(0).Rows(i).Item("Piva"))
                SQLCom.Parameters.AddWithValue("@CodiceFiscale", TabRigo.Tables(0).Rows(i).Item("CodiceFiscale"))
                SQLCom.Parameters.AddWithValue("@Denominazione_D2", TabRigo.Tables(0).Rows(i).Item("Denominazione_D2"))
                ' Same 50-character cut for the second-destination address, and the same behaviour
                ' when that address is DBNull.
                If (Len2(TabRigo.Tables(0).Rows(i).Item("Indirizzo_D2").ToString)) > 50 Then
                    SQLCom.Parameters.AddWithValue("@Indirizzo_D2", TabRigo.Tables(0).Rows(i).Item("Indirizzo_D2").ToString.Substring(0, 50))

                Else
                    SQLCom.Parameters.AddWithValue("@Indirizzo_D2", TabRigo.Tables(0).Rows(i).Item("Indirizzo_D2"))

                End If
                SQLCom.Parameters.AddWithValue("@Città_D2", TabRigo.Tables(0).Rows(i).Item("Città_D2"))
                SQLCom.Parameters.AddWithValue("@Provincia_D2", TabRigo.Tables(0).Rows(i).Item("Provincia_D2"))
                SQLCom.Parameters.AddWithValue("@Cap_D2", TabRigo.Tables(0).Rows(i).Item("Cap_D2"))
                SQLCom.Parameters.AddWithValue("@Nazione_D2", TabRigo.Tables(0).Rows(i).Item("Nazione_D2"))
                SQLCom.Parameters.AddWithValue("@IDDestinazione", TabRigo.Tables(0).Rows(i).Item("IDDestinazione"))
                SQLCom.Parameters.AddWithValue("@NumeroDocumento", TabRigo.Tables(0).Rows(i).Item("NumeroDocumento"))
                ' A NULL NumSec stays NULL in the backup, unlike CodDocumento above, which becomes
                ' an empty string.
                If TabRigo.Tables(0).Rows(i).Item("NumSec") Is DBNull.Value Then
                    SQLCom.Parameters.AddWithValue("@NumSec", DBNull.Value)
                Else

                    SQLCom.Parameters.AddWithValue("@NumSec", TabRigo.Tables(0).Rows(i).Item("NumSec"))
                End If

                SQLCom.Parameters.AddWithValue("@Numerazione", TabRigo.Tables(0).Rows(i).Item("Numerazione"))
                SQLCom.Parameters.AddWithValue("@AnnoDocumento", TabRigo.Tables(0).Rows(i).Item("AnnoDocumento"))
                ' DataDocumento has no DBNull check, so a NULL date is passed through as NULL by
                ' AddWithValue.
                SQLCom.Parameters.AddWithValue("@DataDocumento", TabRigo.Tables(0).Rows(i).Item("DataDocumento"))
                SQLCom.Parameters.AddWithValue("@ModalitàPagamento", TabRigo.Tables(0).Rows(i).Item("ModalitàPagamento"))
                SQLCom.Parameters.AddWithValue("@SpedizioneMezzo", TabRigo.Tables(0).Rows(i).Item("SpedizioneMezzo"))
                SQLCom.Parameters.AddWithValue("@CausaleTrasporto", TabRigo.Tables(0).Rows(i).Item("CausaleTrasporto"))
                SQLCom.Parameters.AddWithValue("@Porto", TabRigo.Tables(0).Rows(i).Item("Porto"))
                SQLCom.Parameters.AddWithValue("@Vettore", TabRigo.Tables(0).Rows(i).Item("Vettore"))
                SQLCom.Parameters.AddWithValue("@ColliAspetto", TabRigo.Tables(0).Rows(i).Item("ColliAspetto"))
                SQLCom.Parameters.AddWithValue("@ColliNum", TabRigo.Tables(0).Rows(i).Item("ColliNum"))
                SQLCom.Parameters.AddWithValue("@Sconto", TabRigo.Tables(0).Rows(i).Item("Sconto"))
                SQLCom.Parameters.AddWithValue("@TotaleImponibile", TabRigo.Tables(0).Rows(i).Item("TotaleImponibile"))
                SQLCom.Parameters.AddWithValue("@TotaleIVA", TabRigo.Tables(0).Rows(i).Item("TotaleIVA"))
                SQLCom.Parameters.AddWithValue("@TotaleIvato", TabRigo.Tables(0).Rows(i).Item("TotaleIvato"))
                SQLCom.Parameters.AddWithValue("@NettoAPagare", TabRigo.Tables(0).Rows(i).Item("NettoAPagare"))
                SQLCom.Parameters.AddWithValue("@Peso", TabRigo.Tables(0).Rows(i).Item("Peso"))
                SQLCom.Parameters.AddWithValue("@NoteGeneriche", TabRigo.Tables(0).Rows(i).Item("NoteGeneriche"))
                ' A missing transport date is carried over as NULL rather than replaced with a
                ' default date.
                If TabRigo.Tables(0).Rows(i).Item("DataTrasporto") Is DBNull.Value Then
                    SQLCom.Parameters.AddWithValue("@DataTrasporto", DBNull.Value)
                Else

                    SQLCom.Parameters.AddWithValue("@DataTrasporto", TabRigo.Tables(0).Rows(i).Item("DataTrasporto"))
                End If
                SQLCom.Parameters.AddWithValue("@OraTrasporto", TabRigo.Tables(0).Rows(i).Item("OraTrasporto"))
                SQLCom.Parameters.AddWithValue("@IDModPagamento", TabRigo.Tables(0).Rows(i).Item("IDModPagamento"))
                SQLCom.Parameters.AddWithValue("@IDUtente", TabRigo.Tables(0).Rows(i).Item("IDUtente"))
                SQLCom.Parameters.AddWithValue("@IDAgente", TabRigo.Tables(0).Rows(i).Item("IDAgente"))
                SQLCom.Parameters.AddWithValue("@IDSpesaDoc", TabRigo.Tables(0).Rows(i).Item("IDSpesaDoc"))
                SQLCom.Parameters.AddWithValue("@DescrizioneSpesa", TabRigo.Tables(0).Rows(i).Item("DescrizioneSpesa"))
                SQLCom.Parameters.AddWithValue("@AliqIVASpesa", TabRigo.Tables(0).Rows(i).Item("AliqIVASpesa"))
                SQLCom.Parameters.AddWithValue("@PrezzoSpesa", TabRigo.Tables(0).Rows(i).Item("PrezzoSpesa"))
                SQLCom.Parameters.AddWithValue("@NotePieDiPagina", TabRigo.Tables(0).Rows(i).Item("NotePieDiPagina"))
                SQLCom.Parameters.AddWithValue("@TotaleCosto", TabRigo.Tables(0).Rows(i).Item("TotaleCosto"))
                SQLCom.Parameters.AddWithValue("@TotaleRicavo", TabRigo.Tables(0).Rows(i).Item("TotaleRicavo"))
                SQLCom.Parameters.AddWithValue("@percRitAcconto", TabRigo.Tables(0).Rows(i).Item("percRitAcconto"))
                SQLCom.Parameters.AddWithValue("@percSuImponRitAcc", TabRigo.Tables(0).Rows(i).Item("percSuImponRitAcc"))
                SQLCom.Parameters.AddWithValue("@RitAcconto", TabRigo.Tables(0).Rows(i).Item("RitAcconto"))
                SQLCom.Parameters.AddWithValue("@Contante", TabRigo.Tables(0).Rows(i).Item("Contante"))
                SQLCom.Parameters.AddWithValue("@Resto", TabRigo.Tables(0).Rows(i).Item("Resto"))
                SQLCom.Parameters.AddWithValue("@TotaleSaldato", TabRigo.Tables(0).Rows(i).Item("TotaleSaldato"))
                SQLCom.Parameters.AddWithValue("@TotaleSaldoResiduo", TabRigo.Tables(0).Rows(i).Item("TotaleSaldoResiduo"))
                SQLCom.Parameters.AddWithValue("@Esportato", TabRigo.Tables(0).Rows(i).Item("Esportato"))
                SQLCom.Parameters.AddWithValue("@Acconto", TabRigo.Tables(0).Rows(i).Item("Acconto"))
                SQLCom.Parameters.AddWithValue("@Pagato", TabRigo.Tables(0).Rows(i).Item("Pagato"))
                SQLCom.Parameters.AddWithValue("@DescrizioneDoc", TabRigo.Tables(0).Rows(i).Item("DescrizioneDoc"))
                SQLCom.Parameters.AddWithValue("@StatoDocumento", TabRigo.Tables(0).Rows(i).Item("StatoDocumento"))
                SQLCom.Parameters.AddWithValue("@IDDocGenerato", TabRigo.Tables(0).Rows(i).Item("IDDocGenerato"))
                SQLCom.Parameters.AddWithValue("@IDTipoDocGenerato", TabRigo.Tables(0).Rows(i).Item("IDTipoDocGenerato"))

                ' The supplier-invoice number and date and the DDT number and date each get their
                ' own DBNull check, and a NULL in any of them stays NULL in the backup.
                If TabRigo.Tables(0).Rows(i).Item("NumFattFornitore") Is DBNull.Value Then
                    SQLCom.Parameters.AddWithValue("@NumFattFornitore", DBNull.Value)
                Else

                    SQLCom.Parameters.AddWithValue("@NumFattFornitore", TabRigo.Tables(0).Rows(i).Item("NumFattFornitore"))
                End If
                If TabRigo.Tables(0).Rows(i).Item("DataFattFornitore") Is DBNull.Value Then
                    SQLCom.Parameters.AddWithValue("@DataFattFornitore", DBNull.Value)
                Else

                    SQLCom.Parameters.AddWithValue("@DataFattFornitore", TabRigo.Tables(0).Rows(i).Item("DataFattFornitore"))
                End If
                If TabRigo.Tables(0).Rows(i).Item("NumDDT") Is DBNull.Value Then
                    SQLCom.Parameters.AddWithValue("@NumDDT", DBNull.Value)
                Else

                    SQLCom.Parameters.AddWithValue("@NumDDT", TabRigo.Tables(0).Rows(i).Item("NumDDT"))
                End If
                If TabRigo.Tables(0).Rows(i).Item("DataDDT") Is DBNull.Value Then
                    SQLCom.Parameters.AddWithValue("@DataDDT", DBNull.Value)
                Else

                    SQLCom.Parameters.AddWithValue("@DataDDT", TabRigo.Tables(0).Rows(i).Item("DataDDT"))
                End If

                SQLCom.Parameters.AddWithValue("@IDCassa", TabRigo.Tables(0).Rows(i).Item("IDCassa"))
                SQLCom.Parameters.AddWithValue("@Ora", TabRigo.Tables(0).Rows(i).Item("Ora"))
                SQLCom.Parameters.AddWithValue("@ScontrinoEmesso", TabRigo.Tables(0).Rows(i).Item("ScontrinoEmesso"))
                SQLCom.Parameters.AddWithValue("@IDcategoriaCliente", TabRigo.Tables(0).Rows(i).Item("IDcategoriaCliente"))

                SQLAdap.InsertCommand = SQLCom
                ' Any failure while building the parameters or executing this insert jumps
                ' straight to the Catch. The counter and bar are then not advanced for this row.
                SQLAdap.InsertCommand.ExecuteNonQuery()

                IncrNumProgBar += 1
                ' Each document copied adds one to the shared counter. After 45 earlier rows and 3
                ' VAT codes, the first document sets the bar to 49, so Maximum must already allow
                ' it.
                ProgressBarBackup.Value = IncrNumProgBar
            Next

            ' Close and the release of TabRigo sit inside the Try, so they run only after every
            ' row has been inserted.
            ConDox.Close()
            TabRigo = Nothing

        Catch ex As Exception
            ' Shows only the IDDocumento of row i, the row whose parameters or insert failed. The
            ' exception text is shown with it, and the rows after it are not copied. The
            ' connection is closed and the error is then passed on to the caller.
            ConDox.Close()
            MessageBox.Show(CStr(TabRigo.Tables(0).Rows(i).Item("IDDocumento")) & " - " & ex.Message)
            Throw
        End Try


    End Sub

End Class
