Partial Public Class Carico
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------
    'Prinit variabiles
    '----------------------------------------------------------------------
    '----------------------------------------------------------------------
    'END Prinit variabiles
    '----------------------------------------------------------------------
    Public Sub AggiornaSituazionaMagazzino(intIDMagazzino As Integer)

        ' An empty identifier ends the refresh early, so the text boxes keep whatever values they
        ' showed before.
        If Len2(txtIDArticolo.Text) = 0 Then Return

        ' Text that is not a whole number makes Convert.ToInt32 throw, and this method does not
        ' catch it.
        intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)

        ' Identifier zero is treated as no item selected and skips every query.
        If intIDArticolo = 0 Then Return

        ' verifichiamo se il servizio di backup usb è attivo
        If clUSB.USB_Serv_Backup_Active = True Then
            ' The per-item colBACK flag is read only when the backup service is active.
            ' btnCarica_Click creates this column and sets it to False for existing rows.
            Dim blnAttivoBackup_Usb As Boolean = cl.sqlScalar_bit(String.Format("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = {0}", intIDArticolo))

            ' The backup source is used only when both conditions hold: the backup drive check
            ' returns True and this item is flagged. In every other case the main database queries
            ' below are used.
            If clUSB.USB_Drive_Backup_IsGone() = True And blnAttivoBackup_Usb = True Then
                ' Quantities are held as Single before they are formatted.
                Dim dblTotQtàCaricata As Single = clUSB.SQL_SommaCaricato(intIDArticolo, intIDMagazzino)
                Dim dblTotQtàScaricata As Single = clUSB.SQL_SommaScaricato(intIDArticolo, intIDMagazzino)
                Dim dblGiacenza As Single = clUSB.SQL_RicavaGiacenzaArticolo(intIDArticolo, intIDMagazzino)

                ' FormatNumber rounds to SQL_intNumDecQta decimals and groups digits by the
                ' current culture. For example, 1234.5 with 2 decimals becomes "1.234,50" under
                ' Italian settings.
                txtTotQtàCaricata.Text = FormatNumber(dblTotQtàCaricata, SQL_intNumDecQta)
                txtTotQtàScaricata.Text = FormatNumber(dblTotQtàScaricata, SQL_intNumDecQta)
                ' The stock shown here is queried separately, not computed as loaded minus
                ' unloaded.
                txtQtàDisponibile.Text = FormatNumber(dblGiacenza, SQL_intNumDecQta)

                Dim dblCostoMedio As Single = clUSB.SQL_RicavaPrzMedioAcquisto(intIDArticolo, intIDMagazzino)
                ' Prices use SQL_intNumDecPrz decimals instead of the quantity setting.
                txtCostoMedio.Text = FormatNumber(dblCostoMedio, SQL_intNumDecPrz)

                ' The third argument is passed as Nothing.
                Dim dblCostoUltimo As Single = clUSB.SQL_RicavaUltimoPrzAcquisto(intIDArticolo, intIDMagazzino, Nothing)
                txtCostoUltimo.Text = FormatNumber(dblCostoUltimo, SQL_intNumDecPrz)

                ' This one variable is passed to all three date queries below.
                Dim sSQLDataFatt As String = Nothing

                Dim dtmSQLDataPrimoCarico As Date = clUSB.SQL_RicavaDataPrimoCarico(intIDArticolo, intIDMagazzino, sSQLDataFatt)
                ' The Date is turned into text by implicit conversion, so its format follows the
                ' current culture.
                txtDataPrimoCarico.Text = dtmSQLDataPrimoCarico

                Dim dtmSQLDataUltimoCarico As Date = clUSB.SQL_RicavaDataUltimoCarico(intIDArticolo, intIDMagazzino, sSQLDataFatt)
                txtDataUltimoCarico.Text = dtmSQLDataUltimoCarico

                Dim dtmSQLDataUltimoScarico As Date = clUSB.SQL_RicavaDataUltimoScarico(intIDArticolo, intIDMagazzino, sSQLDataFatt)
                txtDataUltimoScarico.Text = dtmSQLDataUltimoScarico
            Else

                ' RICEZIONE TOTALE CARICATO, TOTALE SCARICATO E GIACENZA MAGAZZINO DELL' ARTICOLO
                Dim dblTotQtàCaricata As Single = SQL_SommaCaricato(intIDArticolo, intIDMagazzino)
                ' Same sequence as the backup branch, but it reads from the main database
                ' functions.
                Dim dblTotQtàScaricata As Single = SQL_SommaScaricato(intIDArticolo, intIDMagazzino)
                Dim dblGiacenza As Single = SQL_RicavaGiacenzaArticolo(intIDArticolo, intIDMagazzino)

                txtTotQtàCaricata.Text = FormatNumber(dblTotQtàCaricata, SQL_intNumDecQta)
                txtTotQtàScaricata.Text = FormatNumber(dblTotQtàScaricata, SQL_intNumDecQta)
                txtQtàDisponibile.Text = FormatNumber(dblGiacenza, SQL_intNumDecQta)

                Dim dblCostoMedio As Single = SQL_RicavaPrzMedioAcquisto(intIDArticolo, intIDMagazzino)
                txtCostoMedio.Text = FormatNumber(dblCostoMedio, SQL_intNumDecPrz)

                Dim dblCostoUltimo As Single = SQL_RicavaUltimoPrzAcquisto(intIDArticolo, intIDMagazzino, Nothing)
                txtCostoUltimo.Text = FormatNumber(dblCostoUltimo, SQL_intNumDecPrz)

                Dim sSQLDataFatt As String = Nothing

                Dim dtmSQLDataPrimoCarico As Date = SQL_RicavaDataPrimoCarico(intIDArticolo, intIDMagazzino, sSQLDataFatt)
                txtDataPrimoCarico.Text = dtmSQLDataPrimoCarico

                Dim dtmSQLDataUltimoCarico As Date = SQL_RicavaDataUltimoCarico(intIDArticolo, intIDMagazzino, sSQLDataFatt)
                txtDataUltimoCarico.Text = dtmSQLDataUltimoCarico

                Dim dtmSQLDataUltimoScarico As Date = SQL_RicavaDataUltimoScarico(intIDArticolo, intIDMagazzino, sSQLDataFatt)
                txtDataUltimoScarico.Text = dtmSQLDataUltimoScarico

            End If
        Else

            ' RICEZIONE TOTALE CARICATO, TOTALE SCARICATO E GIACENZA MAGAZZINO DELL' ARTICOLO
            Dim dblTotQtàCaricata As Single = SQL_SommaCaricato(intIDArticolo, intIDMagazzino)
            ' Backup service inactive: the main database functions are used with the same steps
            ' and formatting.
            Dim dblTotQtàScaricata As Single = SQL_SommaScaricato(intIDArticolo, intIDMagazzino)
            Dim dblGiacenza As Single = SQL_RicavaGiacenzaArticolo(intIDArticolo, intIDMagazzino)

            txtTotQtàCaricata.Text = FormatNumber(dblTotQtàCaricata, SQL_intNumDecQta)
            txtTotQtàScaricata.Text = FormatNumber(dblTotQtàScaricata, SQL_intNumDecQta)
            txtQtàDisponibile.Text = FormatNumber(dblGiacenza, SQL_intNumDecQta)

            Dim dblCostoMedio As Single = SQL_RicavaPrzMedioAcquisto(intIDArticolo, intIDMagazzino)
            txtCostoMedio.Text = FormatNumber(dblCostoMedio, SQL_intNumDecPrz)

            Dim dblCostoUltimo As Single = SQL_RicavaUltimoPrzAcquisto(intIDArticolo, intIDMagazzino, Nothing)
            txtCostoUltimo.Text = FormatNumber(dblCostoUltimo, SQL_intNumDecPrz)

            Dim sSQLDataFatt As String = Nothing

            Dim dtmSQLDataPrimoCarico As Date = SQL_RicavaDataPrimoCarico(intIDArticolo, intIDMagazzino, sSQLDataFatt)
            txtDataPrimoCarico.Text = dtmSQLDataPrimoCarico

            Dim dtmSQLDataUltimoCarico As Date = SQL_RicavaDataUltimoCarico(intIDArticolo, intIDMagazzino, sSQLDataFatt)
            txtDataUltimoCarico.Text = dtmSQLDataUltimoCarico

            Dim dtmSQLDataUltimoScarico As Date = SQL_RicavaDataUltimoScarico(intIDArticolo, intIDMagazzino, sSQLDataFatt)
            txtDataUltimoScarico.Text = dtmSQLDataUltimoScarico

        End If

    End Sub
    ''' <summary>
    ''' Opens the account-type window, reloads the combo, then restores the selection. The selection
    ''' is the element picked in the window, or else the text that was there before.
    ''' </summary>
    Private Sub btnRegistro_Click(sender As Object, e As EventArgs) Handles btnRegistro.Click
        ' Any exception is reported to the user; the combo stays in whatever state it reached.
        Try
            ' intElementoSel is reset before the window opens, so a value left over from an
            ' earlier call is not taken as a new pick.
            intElementoSel = 0
            AperturaForm.visTipoConto("", Me)

            ' The current text is saved before PopolaTipoConto reloads the list, so it can be put
            ' back afterwards.
            Dim stDescrizione As String = cmbTipoConto.Text

            'ricarichiamo la combo TIPO CONTO
            PopolaTipoConto()

            ' Zero means nothing was picked in the window. The earlier text is restored, or the
            ' box is cleared if it was empty.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(stDescrizione) = 0 Then
                    cmbTipoConto.Text = Nothing
                Else
                    cmbTipoConto.Text = stDescrizione
                End If
            Else
                ' Selects the picked element by its value, which must be present in the reloaded
                ' list.
                cmbTipoConto.SelectedValue = intElementoSel
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
        End Try

    End Sub
    ''' <summary>
    ''' Makes sure colBACK exists in both tables before MovimentaMag runs.
    ''' </summary>
    Private Sub btnCarica_Click(sender As Object, e As EventArgs) Handles btnCarica.Click
        ' A result equal to Nothing is taken to mean the column is missing.
        If verificaEsistColonnaInDB("MovimentazioneArticoli", "colBACK") = Nothing Then
            CreaColonnaInDB("MovimentazioneArticoli", "colBACK", "bit NULL")
            ' Existing rows are set to False right after the column is added, so every existing
            ' row gets a value rather than NULL.
            cl._sql_comando("UPDATE MovimentazioneArticoli SET [colBACK] = 'False'", "")

        End If

        If verificaEsistColonnaInDB("ARTICOLI", "colBACK") = Nothing Then
            CreaColonnaInDB("ARTICOLI", "colBACK", "bit NULL")
            ' Same initialisation for items; AggiornaSituazionaMagazzino reads this flag when the
            ' backup service is active.
            cl._sql_comando("UPDATE ARTICOLI SET [colBACK] = 'False'", "")

        End If

        ' Runs only after both colBACK columns are guaranteed to exist.
        MovimentaMag()
    End Sub

End Class
