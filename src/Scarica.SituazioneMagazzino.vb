Partial Public Class Scarica
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Set only after the column checks and the NULL-to-zero updates have all completed. If any
    ''' step throws, it stays False and the whole check runs again on the next call.
    ''' </summary>
    Private _campiConversioneScaricoMagazzinoVerificati As Boolean


    ''' <summary>
    ''' Fills the eight summary boxes (loaded, issued and on-hand quantity, average and latest cost,
    ''' first load, last load and last issue dates) for one article in the given warehouse. It
    ''' returns early when no article is selected. Values come from clUSB only when a backup service
    ''' is active, its drive is gone and the article is flagged colBACK; every other case runs the
    ''' same local queries.
    ''' </summary>
    Public Sub AggiornaSituazionaMagazzino(intIDMagazzino As Integer)
        ' An empty ID box means no article is loaded, so nothing is refreshed. Convert.ToInt32
        ' throws if the box holds non-numeric text.
        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then Exit Sub
        intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
        ' ID zero is treated like an empty box and leaves the previous values on screen.
        If intIDArticolo = 0 Then Exit Sub

        Dim totCaricato As Single
        Dim totScaricato As Single
        Dim qtàDisponibile As Single
        Dim CostoMedio As Single
        Dim CostoUltimo As Single
        Dim DataPrimoCarico As Date
        Dim DataUltimoCarico As Date
        Dim DataUltimoScarico As Date

        If clUSB.USB_Serv_Backup_Active Then
            ' The article's colBACK flag decides, together with the drive state, whether this
            ' article's figures must be read through clUSB.
            Dim colBackRichiesta As Boolean = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'")
            ' Both conditions are required: with the backup drive present, or with the flag off,
            ' execution falls through to the local queries below.
            If clUSB.USB_Drive_Backup_IsGone And colBackRichiesta = True Then
                totCaricato = clUSB.SQL_SommaCaricato(intIDArticolo, intIDMagazzino)
                totScaricato = clUSB.SQL_SommaScaricato(intIDArticolo, intIDMagazzino)
                qtàDisponibile = clUSB.SQL_RicavaGiacenzaArticolo(intIDArticolo, intIDMagazzino)
                ' Quantities use SQL_intNumDecQta decimals and costs use SQL_intNumDecPrz, so the
                ' two groups can show different precision.
                txtTotQtàCaricata.Text = FormatNumber(totCaricato, SQL_intNumDecQta)
                txtTotQtàScaricata.Text = FormatNumber(totScaricato, SQL_intNumDecQta)
                txtQtàDisponibile.Text = FormatNumber(qtàDisponibile, SQL_intNumDecQta)


                CostoMedio = clUSB.SQL_RicavaPrzMedioAcquisto(intIDArticolo, intIDMagazzino) 'Era Ok senza conversioneUnitàPrimaria
                txtCostoMedio.Text = FormatNumber(CostoMedio, SQL_intNumDecPrz)
                CostoUltimo = clUSB.SQL_RicavaUltimoPrzAcquisto(intIDArticolo, intIDMagazzino, Nothing) 'Nullo = conversioneUnitàPrimaria
                txtCostoUltimo.Text = FormatNumber(CostoUltimo, SQL_intNumDecPrz)

                ' A Nothing account code is passed to all three date lookups, so they use the same
                ' argument.
                Dim codConto As String = Nothing
                DataPrimoCarico = clUSB.SQL_RicavaDataPrimoCarico(intIDArticolo, intIDMagazzino, codConto)
                txtDataPrimoCarico.Text = DataPrimoCarico
                DataUltimoCarico = clUSB.SQL_RicavaDataUltimoCarico(intIDArticolo, intIDMagazzino, codConto)
                txtDataUltimoCarico.Text = DataUltimoCarico
                DataUltimoScarico = clUSB.SQL_RicavaDataUltimoScarico(intIDArticolo, intIDMagazzino, codConto)
                txtDataUltimoScarico.Text = DataUltimoScarico

                ' Leaving here stops the local queries that follow from overwriting the values
                ' just read through clUSB.
                Exit Sub

            End If

            ' Backup active, but the drive is present or the article is not flagged: the figures
            ' come from the same local functions as the non-backup path.
            totCaricato = SQL_SommaCaricato(intIDArticolo, intIDMagazzino)
            totScaricato = SQL_SommaScaricato(intIDArticolo, intIDMagazzino)
            qtàDisponibile = SQL_RicavaGiacenzaArticolo(intIDArticolo, intIDMagazzino)
            txtTotQtàCaricata.Text = FormatNumber(totCaricato, SQL_intNumDecQta)
            txtTotQtàScaricata.Text = FormatNumber(totScaricato, SQL_intNumDecQta)
            txtQtàDisponibile.Text = FormatNumber(qtàDisponibile, SQL_intNumDecQta)


            CostoMedio = SQL_RicavaPrzMedioAcquisto(intIDArticolo, intIDMagazzino) 'Era Ok senza conversioneUnitàPrimaria
            txtCostoMedio.Text = FormatNumber(CostoMedio, SQL_intNumDecPrz)
            CostoUltimo = SQL_RicavaUltimoPrzAcquisto(intIDArticolo, intIDMagazzino, Nothing) 'Nullo = conversioneUnitàPrimaria
            txtCostoUltimo.Text = FormatNumber(CostoUltimo, SQL_intNumDecPrz)

            Dim strCodConto As String = Nothing
            DataPrimoCarico = SQL_RicavaDataPrimoCarico(intIDArticolo, intIDMagazzino, strCodConto)
            txtDataPrimoCarico.Text = DataPrimoCarico
            DataUltimoCarico = SQL_RicavaDataUltimoCarico(intIDArticolo, intIDMagazzino, strCodConto)
            txtDataUltimoCarico.Text = DataUltimoCarico
            DataUltimoScarico = SQL_RicavaDataUltimoScarico(intIDArticolo, intIDMagazzino, strCodConto)
            txtDataUltimoScarico.Text = DataUltimoScarico

            ' Without this exit the identical local block below would run a second time.
            Exit Sub

        End If

        ' No backup service active: the local functions are the only source.
        totCaricato = SQL_SommaCaricato(intIDArticolo, intIDMagazzino)
        totScaricato = SQL_SommaScaricato(intIDArticolo, intIDMagazzino)
        qtàDisponibile = SQL_RicavaGiacenzaArticolo(intIDArticolo, intIDMagazzino)
        txtTotQtàCaricata.Text = FormatNumber(totCaricato, SQL_intNumDecQta)
        txtTotQtàScaricata.Text = FormatNumber(totScaricato, SQL_intNumDecQta)
        txtQtàDisponibile.Text = FormatNumber(qtàDisponibile, SQL_intNumDecQta)


        CostoMedio = SQL_RicavaPrzMedioAcquisto(intIDArticolo, intIDMagazzino) 'Era Ok senza conversioneUnitàPrimaria
        txtCostoMedio.Text = FormatNumber(CostoMedio, SQL_intNumDecPrz)
        CostoUltimo = SQL_RicavaUltimoPrzAcquisto(intIDArticolo, intIDMagazzino, Nothing) 'Nullo = conversioneUnitàPrimaria
        txtCostoUltimo.Text = FormatNumber(CostoUltimo, SQL_intNumDecPrz)

        ' The dates are requested with a Nothing period argument, the same way as in the backup
        ' branches.
        Dim strEsercizio As String = Nothing
        DataPrimoCarico = SQL_RicavaDataPrimoCarico(intIDArticolo, intIDMagazzino, strEsercizio)
        txtDataPrimoCarico.Text = DataPrimoCarico
        DataUltimoCarico = SQL_RicavaDataUltimoCarico(intIDArticolo, intIDMagazzino, strEsercizio)
        txtDataUltimoCarico.Text = DataUltimoCarico
        DataUltimoScarico = SQL_RicavaDataUltimoScarico(intIDArticolo, intIDMagazzino, strEsercizio)
        txtDataUltimoScarico.Text = DataUltimoScarico

    End Sub

    ''' <summary>
    ''' Resets intElementoSel to 0 before opening the account-type picker, so a nonzero value
    ''' afterwards means a type was chosen there. The combo list is then reloaded, and either that
    ''' choice or the previous text is restored.
    ''' </summary>
    Private Sub btnTipoConto_Click(sender As Object, e As EventArgs) Handles btnTipoConto.Click
        Try
            intElementoSel = 0
            AperturaForm.visTipoConto("", Me)
            ' The current text is saved before PopolaTipoConto so it can be put back when nothing
            ' was picked.
            Dim betmp As String = cmbTipoConto.Text
            PopolaTipoConto()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If VerificaLunghezzaNulla.Len2(betmp) = 0 Then
                    ' An empty previous text is restored as Nothing rather than as an empty
                    ' string.
                    cmbTipoConto.Text = Nothing
                Else
                    cmbTipoConto.Text = betmp
                End If

            Else
                ' Selects the chosen item by its value, which requires the reloaded list to
                ' contain that ID.
                cmbTipoConto.SelectedValue = intElementoSel
            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante la selezione del tipo conto." & vbCrLf & ex.Message,
                            "Scarico manuale magazzino",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Makes sure ARTICOLI has the three unit-conversion columns. It creates any that are missing,
    ''' then replaces their NULLs with 0 so later reads get a definite flag and number. It runs at
    ''' most once successfully per form instance.
    ''' </summary>
    Private Sub VerificaCampiConversioneScaricoMagazzino()
        Try
            If _campiConversioneScaricoMagazzinoVerificati Then Exit Sub

            ' A result of 0 is taken to mean the column is missing.
            If verificaEsistColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM") = 0 Then
                CreaColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM", "bit NULL")
            End If

            If verificaEsistColonnaInDB("ARTICOLI", "PesoUnitarioGrammi") = 0 Then
                CreaColonnaInDB("ARTICOLI", "PesoUnitarioGrammi", "decimal(18,3) NULL")
            End If

            If verificaEsistColonnaInDB("ARTICOLI", "FattoreConversioneScarico") = 0 Then
                CreaColonnaInDB("ARTICOLI", "FattoreConversioneScarico", "decimal(18,6) NULL")
            End If

            '! fix, per evitare il valore NULL quando colonne create da file LDB
            cl._sql_comando("UPDATE ARTICOLI SET [ScaricoMagazzinoConConversioneUM] = 0 WHERE [ScaricoMagazzinoConConversioneUM] IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI SET [PesoUnitarioGrammi] = 0 WHERE [PesoUnitarioGrammi] IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI SET [FattoreConversioneScarico] = 0 WHERE [FattoreConversioneScarico] IS NULL", "")

            ' Reached only if every create and update above succeeded.
            _campiConversioneScaricoMagazzinoVerificati = True
        Catch ex As Exception
            ' On failure the user is told, and the flag stays False, so the check is retried on
            ' the next conversion.
            MessageBox.Show("Errore durante la verifica dei campi per lo scarico magazzino con conversione unità." & vbCrLf & ex.Message,
                            "Scarico manuale magazzino",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the quantity the user typed into the quantity issued from stock by multiplying it by
    ''' the article's FattoreConversioneScarico. For example, 5 entered with a factor of 0.25 issues
    ''' 1.25. The typed value is returned unchanged for a non-positive ID, a zero quantity, a
    ''' disabled flag, a factor of 0 or less, or any error.
    ''' </summary>
    Private Function CalcolaQuantitaScaricoManualeConConversioneUM(intIDArt As Integer, valQuantitaInserita As Decimal) As Decimal
        Try
            If intIDArt <= 0 Then Return valQuantitaInserita
            If valQuantitaInserita = 0D Then Return valQuantitaInserita

            ' The columns must exist before the two SELECTs below can read them.
            VerificaCampiConversioneScaricoMagazzino()

            ' ISNULL turns a missing flag into 0, so an article that was never configured does no
            ' conversion.
            Dim uso As Boolean = cl.sqlScalar_bit("SELECT ISNULL(ScaricoMagazzinoConConversioneUM, 0) FROM ARTICOLI WHERE IDArticolo = " & intIDArt)
            If Not uso Then Return valQuantitaInserita

            Dim fattore As Decimal = cl._sqlScalar_dec("SELECT ISNULL(FattoreConversioneScarico, 0) FROM ARTICOLI WHERE IDArticolo = " & intIDArt)
            ' The default of 0 written by the column check lands here, so an enabled flag with no
            ' factor still issues the typed quantity.
            If fattore <= 0D Then Return valQuantitaInserita

            Return valQuantitaInserita * fattore

        Catch ex As Exception
            MessageBox.Show("Errore durante il calcolo della quantità da scaricare con conversione unità." & vbCrLf &
                            "Il programma userà la quantità inserita senza conversione." & vbCrLf & vbCrLf &
                            ex.Message,
                            "Scarico manuale magazzino",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            ' Falling back to the unconverted quantity lets the stock issue go ahead after the
            ' error message.
            Return valQuantitaInserita
        End Try
    End Function

    ''' <summary>
    ''' Builds a three-line note showing the entered and issued quantities, or returns an empty
    ''' string when conversion left the quantity unchanged. For example, 5 and 1.25 produce a note,
    ''' while 5 and 5 produce "".
    ''' </summary>
    Private Function TestoNotaConversioneScaricoManuale(valQuantitaInserita As Decimal, valQuantitaScaricoMagazzino As Decimal) As String
        Try
            ' The 0.000001 tolerance treats differences below the factor column's six decimals as
            ' no conversion.
            If Math.Abs(valQuantitaScaricoMagazzino - valQuantitaInserita) < 0.000001D Then Return ""

            ' Both quantities use the SQL_intNumDecQta decimals, so a very small difference can
            ' display as equal values.
            Return "NOTA CONVERSIONE MAGAZZINO:" & vbCrLf &
                   "Qtà inserita: " & FormatNumber(valQuantitaInserita, SQL_intNumDecQta) & vbCrLf &
                   "Qtà scaricata in magazzino: " & FormatNumber(valQuantitaScaricoMagazzino, SQL_intNumDecQta)

        Catch ex As Exception
            MessageBox.Show("Errore durante la preparazione della nota di conversione scarico magazzino." & vbCrLf & ex.Message,
                            "Scarico manuale magazzino",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Return ""
        End Try
    End Function

End Class
