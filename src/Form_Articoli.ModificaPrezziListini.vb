Imports System.Data.OleDb
Imports GalsaNor.Select_Art_x_Ric
Imports Newtonsoft.Json.Linq


Partial Public Class Form_Articoli
    Inherits Form

#Region "Area Funzioni e Sub Varie"

    ''' <summary>
    ''' Recalculates the edited row of the price-list grid, and only that row. Which branch runs
    ''' depends on the column of the current cell: the net price, the gross price, or the markup or
    ''' first discount. The row's dgList_PrzBaseSel flag decides whether the price is derived from
    ''' the base price that dgList_IDPrzBase points to or from the row's own dgList_Prz4Dec value.
    ''' </summary>
    Private Sub dgListiniPrezzi_CellValueChanged(sender As Object, e As EventArgs) _
            Handles dgListiniPrezzi.CellValueChanged
        ' An empty grid has no current cell, so the method leaves before touching CurrentCell.
        ' The cells written below raise this event again (under Mono even for a value that does
        ' not change); bitInCalcolo lets that nested call return, as this pass sets the whole row.
        Static bitInCalcolo As Boolean
        If dgListiniPrezzi.Rows.Count = 0 OrElse bitInCalcolo Then
            Exit Sub
        End If
        bitInCalcolo = True

        Dim InCorso As Boolean
        Dim intIDCodiceIva As Integer
        Dim decPercRinc As Decimal
        Dim decRicFisso As Decimal

        Dim decPrzAcquisto As Decimal
        Dim decPrzBase As Decimal
        Dim decPrezzo As Decimal
        Dim decPrezzoIvato As Decimal

        Dim decListinoIvato As Decimal
        Dim decPrezzoMediaivato As Decimal
        Dim intIDPrzBase As Integer

        ' The rounding switch is read from TAB_PARAMETRI on every edit, so a change to the setting
        ' applies to the next edit without reopening the form.
        Dim bitArrotondaListiniVendita = VariabiliGlobali.cl.
        sqlScalar_bit("SELECT bitArrotondaListiniVendita FROM TAB_PARAMETRI ")


        With dgListiniPrezzi.CurrentCell
            Dim intColonnaCorrente As Integer = .ColumnIndex
            Dim intRigaCorrente As Integer = .RowIndex

            intIDCodiceIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)

            ' intIDArticolo is a form-level field that this handler and the cell-click handler
            ' refresh from the text box; an empty ID box gives zero, which marks an article not
            ' yet saved.
            If Len2(txtIDArticolo.Text) = 0 Then
                intIDArticolo = 0
            Else
                intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
            End If

            ' InCorso is true when the row's price follows a base price; it controls whether the
            ' markup is recomputed on manual price edits and which base the markup branch uses.
            InCorso = Convert.ToBoolean(dgListiniPrezzi.Item("dgList_PrzBaseSel", intRigaCorrente).Value)
            intIDPrzBase = Convert.ToInt32(dgListiniPrezzi.Item("dgList_IDPrzBase", intRigaCorrente).Value)

            'Ricavo il prezzo di base per calcolare nuovamente il prezzo dello scaglione
            decPrzBase = RecuperaPrezzoBaseXIndiceBase(intIDPrzBase)

            ' The VAT code used from here on is the row's own IDCodIvaListino, replacing the
            ' article-level code read from cmbCodiceIVA just above.
            intIDCodiceIva = CInt(dgListiniPrezzi.Item("IDCodIvaListino", intRigaCorrente).Value)

            ' DBNull cells become zero so the conversions below never receive DBNull for these
            ' three prices.
            If Not IsDBNull(dgListiniPrezzi.Item("dgList_Prz4Dec", intRigaCorrente).Value) Then
                decPrzAcquisto = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", intRigaCorrente).Value)
            Else
                decPrzAcquisto = 0D
            End If
            If Not IsDBNull(dgListiniPrezzi.Item("dgList_Prezzo", intRigaCorrente).Value) Then
                decPrezzo = CDec(dgListiniPrezzi.Item("dgList_Prezzo", intRigaCorrente).Value)
            Else
                decPrezzo = 0D
            End If
            If Not IsDBNull(dgListiniPrezzi.Item("dgList_PrezzoIvato", intRigaCorrente).Value) Then
                decPrezzoIvato = CDec(dgListiniPrezzi.Item("dgList_PrezzoIvato", intRigaCorrente).Value)
            Else
                decPrezzoIvato = 0D
            End If

            ' The column indexes are looked up by name so the Select below still matches if the
            ' columns are reordered in the designer.
            Dim intColonnaListino As Integer = dgListiniPrezzi.Rows(intRigaCorrente).Cells("dgList_Prezzo").
                ColumnIndex
            Dim intColonnaPrzIvato As Integer = dgListiniPrezzi.Rows(intRigaCorrente).Cells("dgList_PrezzoIvato").
                ColumnIndex
            Dim intColPercRic As Integer = dgListiniPrezzi.Rows(intRigaCorrente).Cells("dgList_percRic").ColumnIndex

            Dim intColSconto1 As Integer = dgListiniPrezzi.Rows(intRigaCorrente).Cells("dgList_sc1").ColumnIndex

            ' dgList_Prz4Dec is detached from its data property while the row is rewritten and
            ' reattached to "Prezzo" after the Select, so every path through the branches must
            ' reach that final assignment.
            dgListiniPrezzi.Columns("dgList_Prz4Dec").DataPropertyName = Nothing

            Select Case intColonnaCorrente
                Case intColonnaListino
                    ' Typing a net price makes it the new dgList_Prz4Dec and dgList_Prezzo value.
                    ' The gross price is derived from it through the row's VAT code.
                    decPrzAcquisto = decPrezzo
                    dgListiniPrezzi.Item("dgList_Prz4Dec", intRigaCorrente).Value = Convert.ToDecimal(decPrzAcquisto)
                    dgListiniPrezzi.Item("dgList_Prezzo", intRigaCorrente).Value = Convert.ToDecimal(decPrzAcquisto)
                    dgListiniPrezzi.Item("dgList_PrezzoIvato", intRigaCorrente).Value =
                        Convert.ToDecimal(Modulo_IvaPredefinita.CalcoloIVA(decPrzAcquisto, intIDCodiceIva))

                    ' The markup percentage is recomputed against the base price only for rows
                    ' that follow a base price. For other rows the stored markup is left as it
                    ' was.
                    If InCorso Then
                        dgListiniPrezzi.Item("dgList_percRic", intRigaCorrente).Value =
                            CalcPercRicarico(decPrzAcquisto, decPrzBase)
                    End If

                Case intColonnaPrzIvato
                    ' Typing a gross price works the other way round: the net price is taken back
                    ' out of it with the row's VAT code, and the typed gross is written back
                    ' unchanged.
                    decPrzAcquisto =
                        Modulo_IvaPredefinita.scorporoIVA(Convert.ToDecimal(decPrezzoIvato), intIDCodiceIva)

                    dgListiniPrezzi.Item("dgList_Prz4Dec", intRigaCorrente).Value = Convert.ToDecimal(decPrzAcquisto)
                    dgListiniPrezzi.Item("dgList_Prezzo", intRigaCorrente).Value = Convert.ToDecimal(decPrzAcquisto)
                    dgListiniPrezzi.Item("dgList_PrezzoIvato", intRigaCorrente).Value = Convert.ToDecimal(decPrezzoIvato)

                    If InCorso Then
                        dgListiniPrezzi.Item("dgList_percRic", intRigaCorrente).Value =
                            CalcPercRicarico(decPrzAcquisto, decPrzBase)
                    End If

                ' Editing the markup or the first discount rebuilds the price from a base. Edits
                ' to the second or third discount, or to the fixed surcharge, fall through to Case
                ' Else and recalculate nothing until one of these columns changes.
                Case intColPercRic, intColSconto1
                    'Ricavo i valori dalla riga del prezzo e calcolo il prezzo sulla percentuale
                    If Not IsDBNull(dgListiniPrezzi.Item("dgList_percRic", intRigaCorrente).Value) Then
                        decPercRinc = Convert.ToDecimal(dgListiniPrezzi.Item("dgList_percRic", intRigaCorrente).Value)
                    Else
                        decPercRinc = Convert.ToDecimal(0)
                    End If
                    If Not IsDBNull(dgListiniPrezzi.Item("dgList_RicFisso", intRigaCorrente).Value) Then
                        decRicFisso = CDec(dgListiniPrezzi.Item("dgList_RicFisso", intRigaCorrente).Value)
                    Else
                        decRicFisso = 0D
                    End If

                    Dim decSconto1 As Decimal
                    Dim decSconto2 As Decimal
                    Dim decSconto3 As Decimal
                    If Not IsDBNull(dgListiniPrezzi.Item("dgList_sc1", intRigaCorrente).Value) Then
                        decSconto1 = Convert.ToDecimal(dgListiniPrezzi.Item("dgList_sc1", intRigaCorrente).Value)
                    Else
                        decSconto1 = 0D
                    End If

                    If Not IsDBNull(dgListiniPrezzi.Item("dgList_sc2", intRigaCorrente).Value) Then
                        decSconto2 = Convert.ToDecimal(dgListiniPrezzi.Item("dgList_sc2", intRigaCorrente).Value)
                    Else
                        decSconto2 = 0D
                    End If

                    If Not IsDBNull(dgListiniPrezzi.Item("dgList_sc3", intRigaCorrente).Value) Then
                        decSconto3 = Convert.ToDecimal(dgListiniPrezzi.Item("dgList_sc3", intRigaCorrente).Value)
                    Else
                        decSconto3 = 0D
                    End If

                    ' For a row that does not follow a base price, the base becomes the row's
                    ' current dgList_Prz4Dec value, read above as decPrzAcquisto (zero for an
                    ' empty cell). The new price therefore builds on whatever that cell holds at
                    ' the moment of the edit.
                    If Not InCorso Then decPrzBase = decPrzAcquisto

                    decPrezzoMediaivato = CalcolaListinoPrezzi(decPrzBase, decPercRinc, decSconto1, decSconto2,
                        decSconto3, decRicFisso)
                    ' The gross price is always derived from the computed net price. When rounding
                    ' is on, the net price is then derived back from the rounded gross, so both
                    ' cells stay consistent.
                    decListinoIvato = Convert.ToDecimal(CalcoloIVA(decPrezzoMediaivato, intIDCodiceIva))


                    If bitArrotondaListiniVendita = True Then
                        ' Rounding keeps one decimal and sends midpoints away from zero. For
                        ' example, 12.25 becomes 12.3 (ToEven would give 12.2) and 12.34 becomes
                        ' 12.3; the net price is then recomputed from that figure.
                        decListinoIvato = Math.Round(decListinoIvato, 1, MidpointRounding.AwayFromZero)
                        decPrezzoMediaivato = scorporoIVA(decListinoIvato, intIDCodiceIva)
                    End If

                    ' The same net figure goes into both dgList_Prz4Dec and dgList_Prezzo, so the
                    ' saving methods, which read dgList_Prz4Dec, see the same value the user sees.
                    dgListiniPrezzi.Item("dgList_Prz4Dec", intRigaCorrente).Value =
                        Convert.ToDecimal(decPrezzoMediaivato)
                    dgListiniPrezzi.Item("dgList_Prezzo", intRigaCorrente).Value =
                        Convert.ToDecimal(decPrezzoMediaivato)
                    dgListiniPrezzi.Item("dgList_PrezzoIvato", intRigaCorrente).Value =
                        Convert.ToDecimal(decListinoIvato)

                Case Else
            End Select
            dgListiniPrezzi.Columns("dgList_Prz4Dec").DataPropertyName = "Prezzo"
        End With
        bitInCalcolo = False
    End Sub

    ''' <summary>
    ''' Passes the checkbox state to _Agg_StatoCheckBox together with the form Name, so that state
    ''' is kept per form. Only a user click triggers this; programmatic changes to Checked do not.
    ''' </summary>
    Private Sub opzInsPrzIvato_Click(sender As Object, e As EventArgs) Handles opzInsPrzIvato.Click
        Dim block As Boolean
        If opzInsPrzIvato.Checked = True Then
            block = True
        Else
            block = False
        End If
        _Agg_StatoCheckBox("opzInsPrzIvato", Name, block)
    End Sub

    ''' <summary>
    ''' Shows or hides the gross-price column; the column's values are still calculated and saved
    ''' while it is hidden.
    ''' </summary>
    Private Sub opzInsPrzIvato_CheckedChanged(sender As Object, e As EventArgs) Handles opzInsPrzIvato.CheckedChanged
        If opzInsPrzIvato.Checked = True Then
            dgListiniPrezzi.Columns("dgList_PrezzoIvato").Visible = True
        Else
            dgListiniPrezzi.Columns("dgList_PrezzoIvato").Visible = False
        End If
    End Sub

    ' Analizza la stringa proveniente da una cella numerica e verifica per errori come 1,56,67 oppure 1.66.87
    ' La funzione restituisce TRUE se trova degli errori
    Function VerificaCaratteriErratiInCellaNumerica(ByVal valoreCella As String) As Boolean

        ' Nothing counts as an error, while a string that is blank after trimming counts as valid.
        ' A cleared cell is therefore accepted and only a missing value is rejected.
        If valoreCella Is Nothing Then Return True

        valoreCella = valoreCella.Trim() ' Rimuove gli spazi bianchi

        If valoreCella = "" Then Return False

        Dim errorCount As Integer = 0

        ' Each character other than a digit, comma, dot or minus adds one error. For example,
        ' "12a" and "1 5" (inner space) are both rejected.
        For Each c In valoreCella
            If Not (Char.IsDigit(c) Or c = ","c Or c = "."c Or c = "-"c) Then
                errorCount += 1
            End If
        Next

        ' A leading separator is rejected, so ",5" and ".5" return True, while "0,5" passes.
        If valoreCella.StartsWith(",") OrElse valoreCella.StartsWith(".") Then
            errorCount += 1
        End If

        ' A minus sign is allowed only when the string starts with it. "-3" passes, "3-" returns
        ' True, and so does "1-2" because its minus is not first.
        If valoreCella.Contains("-") AndAlso Not valoreCella.StartsWith("-") Then
            errorCount += 1
        End If

        ' Commas and dots are counted separately, so one of each may appear together. "1.234,5"
        ' passes, while "1,56,67" and "1.66.87" return True.
        If valoreCella.Count(Function(c) c = ","c) > 1 Then
            errorCount += 1
        End If

        If valoreCella.Count(Function(c) c = "."c) > 1 Then
            errorCount += 1
        End If

        ' The function returns True as soon as any check has added to the count; how many errors
        ' were found does not matter to callers.
        Return errorCount > 0
    End Function


    ''' <summary>
    ''' Validates with fewer rules than VerificaCaratteriErratiInCellaNumerica. It does not trim the
    ''' input, it does not check minus signs, and among separators it counts only commas.
    ''' </summary>
    Function old_VerificaCaratteriErratiInCellaNumerica(ByVal valoreCella As String) As Boolean
        Dim carattereEstrapolato As String = Nothing
        Dim ContaErrori As Integer

        For IndiceCaratteri = 0 To valoreCella.Length - 1
            carattereEstrapolato = valoreCella(IndiceCaratteri)
            If Not carattereEstrapolato = "," And Not carattereEstrapolato = "." Then
                If Not Char.IsNumber(carattereEstrapolato) Then
                    ContaErrori += 1
                End If
            End If
        Next

        If valoreCella.Length = 0 And valoreCella = "." Or valoreCella = "," Then
            ContaErrori += 1
        End If

        If valoreCella.Length > 0 Then
            If ContaCarattereInStringa(valoreCella, ",") > 1 Then
                ContaErrori += 1
            End If
        End If

        If ContaErrori > 0 Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Splitting on the character gives one more piece than there are occurrences, so the upper
    ''' bound equals the count. For example, "1,56,67" splits into three pieces, giving 2.
    ''' </summary>
    Function ContaCarattereInStringa(ByVal stringa As Object, ByVal CarattereDaContare As Object) As Integer
        Return UBound(Split(stringa, CarattereDaContare))
    End Function


    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

    Public Sub RegistraPrezziListino(ByVal intIDArt As Integer, ByVal intIDCodIva As Integer)

        ' The loop below runs over the number of enabled price lists in the database, not over the
        ' grid rows. The grid row count only decides which lists are read from the grid and which
        ' get default values.
        Dim intRigheListini = dgListiniPrezzi.RowCount
        Dim decMediaIvato As Decimal
        Dim PrczInModificaUmix As Boolean

        Dim intIDListino As Integer
        Dim decPrz4Dec As Decimal
        Dim decPercMediaListino As Decimal
        Dim decRicFisso As Decimal
        Dim decSc1 As Single
        Dim decSc2 As Single
        Dim decSc3 As Single
        Dim AggPrzListinoAuto As Boolean
        Dim decAliquotaIva As Decimal
        Dim intIDPrzBase As Integer

        'Conto i listini prodotti dalle tabelle in relazione quindi:   TabListiniPrezzi, TabListiniDescrizione
        Dim ContaListini = SQL_ContaRecord_TabListiniDescrizione("AND abilitato = 'True'")

        ' Example: with five enabled price lists and three grid rows, rows 0 to 2 come from the
        ' grid, and indexes 3 and 4 are inserted as lists 4 and 5 with zero prices.
        For IndiceRigaListini = 0 To ContaListini - 1
            If IndiceRigaListini < intRigheListini Then
                intIDListino = CInt(dgListiniPrezzi.Item("dgList_IDListino", IndiceRigaListini).Value)
                decPrz4Dec = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", IndiceRigaListini).Value)
                decMediaIvato = CDec(dgListiniPrezzi.Item("dgList_PrezzoIvato", IndiceRigaListini).Value)
                ' The intIDCodIva argument is overwritten by each row's VAT code. A list beyond
                ' the grid rows therefore gets the code of the last grid row read, or the argument
                ' itself if the grid is empty.
                intIDCodIva = dgListiniPrezzi.Item("IDCodIvaListino", IndiceRigaListini).Value

                PrczInModificaUmix = Convert.ToBoolean(dgListiniPrezzi.Item("dgList_PrzBaseSel", IndiceRigaListini).Value)

                ' The markup, fixed surcharge and discounts are stored only for rows that follow a
                ' base price. Other rows are saved with zeros in those fields.
                If PrczInModificaUmix = True Then
                    decPercMediaListino = CDec(dgListiniPrezzi.Item("dgList_percRic", IndiceRigaListini).Value)
                    decRicFisso = CDec(dgListiniPrezzi.Item("dgList_RicFisso", IndiceRigaListini).Value)
                    decSc1 = CSng(dgListiniPrezzi.Item("dgList_sc1", IndiceRigaListini).Value)
                    decSc2 = CSng(dgListiniPrezzi.Item("dgList_sc2", IndiceRigaListini).Value)
                    decSc3 = CSng(dgListiniPrezzi.Item("dgList_sc3", IndiceRigaListini).Value)
                Else
                    decPercMediaListino = 0D
                    decRicFisso = 0D
                    decSc1 = 0.0!
                    decSc2 = 0.0!
                    decSc3 = 0.0!
                End If
                AggPrzListinoAuto = Convert.ToBoolean(dgListiniPrezzi.Item("dgList_AggAutomPrzBase", IndiceRigaListini).Value)
                intIDPrzBase = CInt(dgListiniPrezzi.Item("dgList_IDPrzBase", IndiceRigaListini).Value)
            Else
                ' Lists beyond the grid rows are assumed to be numbered consecutively from 1. Each
                ' one is saved with a zero price, follows a base price, and takes its
                ' automatic-update flag from VerificaAggAutomDaPrzbase.
                intIDListino = IndiceRigaListini + 1
                decPrz4Dec = Nothing
                decMediaIvato = Nothing
                decPercMediaListino = Nothing
                decRicFisso = Nothing
                decSc1 = 0.0!
                decSc2 = 0.0!
                decSc3 = 0.0!
                AggPrzListinoAuto = VerificaAggAutomDaPrzbase(intIDListino)
                intIDPrzBase = 0
                PrczInModificaUmix = True
            End If


            Dim AggAutomPrzBase As Boolean = Convert.ToBoolean(AggPrzListinoAuto)
            Dim bitAttivaProm As Boolean = False
            ' The VAT rate is looked up from the row's code and stored together with that code in
            ' the inserted record.
            decAliquotaIva = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDCodIva)

            'CONTROLLO, SE IN TABLISTINIPREZZI GIA' ESISTE QUELLO STESSO LISTINO X NON RIINSERIRLO
            If VARIABILIGLOBALI.CL._sqlScalar_int("SELECT COUNT(*) FROM TabListiniPrezzi WHERE " _
                                                  & "IDListino = " & intIDListino _
                                                  & " AND IDArticolo = " & intIDArt, Nothing) = 0 Then

                ' Reached only when the COUNT query finds no record for this article and list, so
                ' calling the method again never duplicates rows. Existing records are left for
                ' ModificaPrezziListino to update.
                SQL_INSERTInTabListiniPrezzi(intIDListino, intIDArt, decPrz4Dec, decPercMediaListino,
                                             decSc1, decSc2, decSc3, AggAutomPrzBase, decMediaIvato,
                                             intIDCodIva, decRicFisso, intIDPrzBase, bitAttivaProm, PrczInModificaUmix, decAliquotaIva)
            End If
        Next

    End Sub

    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

    Sub ModificaPrezziListino(ByVal intIDArt As Integer, intIDCodIva As Integer)

        Dim IndiceRigaListini As Integer = 0
        ' Walks every grid row and updates the matching TabListiniPrezzi record. Unlike
        ' RegistraPrezziListino, it never creates records for lists that have no grid row.
        Do Until IndiceRigaListini = dgListiniPrezzi.RowCount

            Dim intIDListino = CInt(dgListiniPrezzi.Item("dgList_IDListino", IndiceRigaListini).Value)
            Dim decPrz4Dec As Decimal
            If Not IsDBNull(dgListiniPrezzi.Item("dgList_Prz4Dec", IndiceRigaListini).Value) Then
                decPrz4Dec = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", IndiceRigaListini).Value)
            Else
                decPrz4Dec = Convert.ToDecimal(0)
            End If
            Dim decPrezzoIvato As Decimal

            Dim PrczInModificaUmix As Boolean

            If Not IsDBNull(dgListiniPrezzi.Item("dgList_PrezzoIvato", IndiceRigaListini).Value) Then
                decPrezzoIvato = CDec(dgListiniPrezzi.Item("dgList_PrezzoIvato", IndiceRigaListini).Value)
            Else
                ' An empty gross price becomes zero, and that zero is both saved and passed on to
                ' the point-of-sale update below.
                decPrezzoIvato = Nothing
            End If
            intIDCodIva = CInt(dgListiniPrezzi.Item("IDCodIvaListino", IndiceRigaListini).Value)

            PrczInModificaUmix = Convert.ToBoolean(dgListiniPrezzi.Item("dgList_PrzBaseSel", IndiceRigaListini).Value)

            Dim decPercMediaListino As Decimal
            Dim decRicFisso As Decimal

            Dim decSc1 As Decimal
            Dim decSc2 As Decimal
            Dim decSc3 As Decimal

            ' Rows that do not follow a base price are saved with zero markup, surcharge and
            ' discounts, whatever their grid cells show.
            If PrczInModificaUmix = True Then

                If Not IsDBNull(dgListiniPrezzi.Item("dgList_percRic", IndiceRigaListini).Value) Then
                    decPercMediaListino = Convert.ToDecimal(dgListiniPrezzi.Item("dgList_percRic", IndiceRigaListini).Value)
                Else
                    decPercMediaListino = Convert.ToDecimal(0)
                End If
                If Not IsDBNull(dgListiniPrezzi.Item("dgList_RicFisso", IndiceRigaListini).Value) Then
                    decRicFisso = CDec(dgListiniPrezzi.Item("dgList_RicFisso", IndiceRigaListini).Value)
                Else
                    decRicFisso = Convert.ToDecimal(0)
                End If

                If Not IsDBNull(dgListiniPrezzi.Item("dgList_sc1", IndiceRigaListini).Value) Then
                    decSc1 = Convert.ToDecimal(dgListiniPrezzi.Item("dgList_sc1", IndiceRigaListini).Value)
                Else
                    decSc1 = Convert.ToDecimal(0)
                End If

                If Not IsDBNull(dgListiniPrezzi.Item("dgList_sc2", IndiceRigaListini).Value) Then
                    decSc2 = Convert.ToDecimal(dgListiniPrezzi.Item("dgList_sc2", IndiceRigaListini).Value)
                Else
                    decSc2 = Convert.ToDecimal(0)
                End If
                If Not IsDBNull(dgListiniPrezzi.Item("dgList_sc3", IndiceRigaListini).Value) Then
                    decSc3 = Convert.ToDecimal(dgListiniPrezzi.Item("dgList_sc3", IndiceRigaListini).Value)
                Else
                    decSc3 = Convert.ToDecimal(0)
                End If
            Else
                decPercMediaListino = Nothing
                decRicFisso = Nothing
                decSc1 = Nothing
                decSc2 = Nothing
                decSc3 = Nothing
            End If

            Dim AggPrzListinoAuto As Boolean = Convert.ToBoolean(dgListiniPrezzi.Item("dgList_AggAutomPrzBase", IndiceRigaListini).
                Value)

            Dim intIDPrzBase As Integer = CInt(dgListiniPrezzi.Item("dgList_IDPrzBase",
                                                                    IndiceRigaListini).Value)

            Dim bitAttivaProm As Boolean = False

            Dim decAliquotaIva As Decimal = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDCodIva)

            ' The WHERE clause selects one record per article and list, built by concatenating the
            ' integer IDs.
            Dim SqlCriteri As String = ("WHERE IDArticolo = " & intIDArt & " AND IDListino = " & intIDListino & "")

            SQL_UPDATEInTabListiniPrezzi(intIDListino, intIDArticolo, decPrz4Dec, decPercMediaListino, decSc1, _
                                         decSc2, decSc3, AggPrzListinoAuto, decPrezzoIvato, intIDCodIva, decRicFisso, _
                                         intIDPrzBase, bitAttivaProm, PrczInModificaUmix, decAliquotaIva, SqlCriteri)


            ' Convert.ToString formats the decimal with the current culture. With Italian regional
            ' settings, for example, 12.5 is passed as "12,5".
            Dim prezzoStr As String = Convert.ToString(decPrezzoIvato)
            AggiornaListiniInARTICOLI_POS_VB(intIDArt, intIDListino, prezzoStr)

            IndiceRigaListini += 1
        Loop

    End Sub

    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

    Public Sub AggiornaNomiListiniInDatagrid()

        Dim IndiceRigaListini As Integer = 0
        Do Until IndiceRigaListini = dgListiniPrezzi.RowCount
            Dim intIDListino As Integer = Convert.ToInt32(dgListiniPrezzi.Item("dgList_IDListino", IndiceRigaListini).Value)
            dgListiniPrezzi.Item("dgList_Listino", IndiceRigaListini).Value = RicavaNomeListino(intIDListino)
            IndiceRigaListini += 1
        Loop

    End Sub

    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

    Private Sub dgListiniPrezzi_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgListiniPrezzi.CellClick
        Dim intRigaCorrente As Integer

        Dim intColonnaCorrente As Integer
        Dim intIDCodiceIva As Integer
        Dim decPercRinc As Decimal
        Dim decRicFisso As Decimal
        Dim InCorso As Boolean

        Dim intIDPrecBase As Integer
        Dim intIDListino As Integer
        Dim AggAutomPrzBase As Boolean
        Dim bitOpzioneListino As Boolean

        Dim decSconto1 As Single

        If dgListiniPrezzi.Rows.Count = 0 Then
            Exit Sub
        End If

        If Len2(txtIDArticolo.Text) = 0 Then
            intIDArticolo = 0
        Else
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
        End If

        With dgListiniPrezzi.CurrentCell

            intColonnaCorrente = .ColumnIndex
            intRigaCorrente = .RowIndex

            ' Acts only on a click in the dgList_GeneraPrezzi column. The row's markup, surcharge,
            ' first discount, base index, flags and VAT code are read here and handed to
            ' ApriFormImpostaListino.
            If intColonnaCorrente = dgListiniPrezzi.Rows(intRigaCorrente).Cells("dgList_GeneraPrezzi").ColumnIndex Then
                decPercRinc = Convert.ToDecimal(dgListiniPrezzi.Item("dgList_percRic", intRigaCorrente).Value)
                If Not IsDBNull(dgListiniPrezzi.Item("dgList_RicFisso", intRigaCorrente).Value) Then
                    decRicFisso = Convert.ToDecimal(dgListiniPrezzi.Item("dgList_RicFisso", intRigaCorrente).Value)
                Else
                    decRicFisso = 0D
                End If

                decSconto1 = Convert.ToSingle(dgListiniPrezzi.Item("dgList_sc1", intRigaCorrente).Value)

                intIDListino = CInt(dgListiniPrezzi.Item("dgList_IDListino", intRigaCorrente).Value)

                AggAutomPrzBase = Convert.ToBoolean(dgListiniPrezzi.Item("dgList_AggAutomPrzBase", intRigaCorrente).Value)

                intIDPrecBase = Convert.ToInt32(dgListiniPrezzi.Item("dgList_IDPrzBase", intRigaCorrente).Value)

                InCorso = Convert.ToBoolean(dgListiniPrezzi.Item("dgList_PrzBaseSel", intRigaCorrente).Value)

                intIDCodiceIva = CInt(dgListiniPrezzi.Item("IDCodIvaListino", intRigaCorrente).Value)

                ' bitOpzioneListino is passed with its default False, since nothing in this
                ' handler assigns it.
                If dgListiniPrezzi.Rows(intRigaCorrente).Cells("dgList_GeneraPrezzi").Selected = True Then
                    ApriFormImpostaListino(Me, intIDListino, bitOpzioneListino, intIDPrecBase, AggAutomPrzBase,
                                           intRigaCorrente, intIDArticolo, intIDCodiceIva, decPercRinc, decRicFisso,
                                           InCorso, decSconto1)
                End If

            End If
        End With
    End Sub

    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    ' AGGIORNA ALIQUOTA IVA E CODICE IVA NEI LISTINI PREZZO CHE LA SUPPORTANO ::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

    Public Sub AggiornaAliquotaInListini()

        Dim intCounter As Integer = 0
        Dim intIDCodiceIva As Integer
        Dim intIDListino As Integer

        Dim AssociaAliquota As Boolean

        ' With no VAT code chosen on the article, the method leaves without changing any row.
        If Len(cmbCodiceIVA.Text) = 0 Then
            intIDCodiceIva = 0
            Exit Sub
        Else
            intIDCodiceIva = CInt(cmbCodiceIVA.SelectedValue)
        End If

        Do Until intCounter = dgListiniPrezzi.RowCount

            intIDListino = CInt(dgListiniPrezzi.Item("dgList_IDListino", intCounter).Value)
            ' The query's result is read as a bit; rows for which it comes back False receive the
            ' article's VAT code from cmbCodiceIVA.
            AssociaAliquota = VARIABILIGLOBALI.CL.sqlScalar_bit("SELECT * FROM TabListiniDescrizione WHERE " _
                                                                      &
                                                                      "IDListino =" & intIDListino & " AND AssociaAliquota = 'True'")

            If AssociaAliquota = False Then
                dgListiniPrezzi.Item("IDCodIvaListino", intCounter).Value = intIDCodiceIva

            End If

            intCounter += 1
        Loop

    End Sub

    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

    Public Function RecuperaPrezzoBaseXIndiceBase(ByVal indicePrzBase As Integer) As Decimal

        Dim PrezzoBase As Decimal
        Dim intCounter As Integer

        ' Index 0 means the article's purchase price, parsed from txtPrzAcq4Dec with the current
        ' culture. Indexes 1 to 10 read dgList_Prz4Dec from row intCounter, the row whose
        ' dgList_IDListino equals the index (row 0 when none does); any other index returns 0.
        For intRiga As Integer = 0 To dgListiniPrezzi.Rows.Count - 1
            If CInt(dgListiniPrezzi.Item("dgList_IDListino", intRiga).Value) = indicePrzBase Then intCounter = intRiga : Exit For
        Next
        Select Case indicePrzBase
            Case 0
                PrezzoBase = Convert.ToDecimal(txtPrzAcq4Dec.Text)
            Case 1
                PrezzoBase = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", intCounter).Value)
            Case 2
                PrezzoBase = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", intCounter).Value)
            Case 3
                PrezzoBase = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", intCounter).Value)
            Case 4
                PrezzoBase = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", intCounter).Value)
            Case 5
                PrezzoBase = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", intCounter).Value)
            Case 6
                PrezzoBase = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", intCounter).Value)
            Case 7
                PrezzoBase = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", intCounter).Value)
            Case 8
                PrezzoBase = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", intCounter).Value)
            Case 9
                PrezzoBase = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", intCounter).Value)
            Case 10
                PrezzoBase = CDec(dgListiniPrezzi.Item("dgList_Prz4Dec", intCounter).Value)
            Case Else

        End Select

        Return PrezzoBase

    End Function


    Private Sub LinkApriNomiListini_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

    End Sub


    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
    '::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

    Public Sub AggiornaListiniDaModificaPrzBaseInDatagrid()

        'QUESTA ROUTINE VERRA UTILIZZATA PER AGGIORNARE I PREZZI NELLA GRIGLIA DEI LISTINI IN BASE A
        'DUE PROPRIETA OVVERO DALLA CASELLA PREZZO DI BASE E DA QUELLA DELLA GRIGLIA ESPOSITIVA.

        Dim intIDPrecBase As Integer
        Dim decIVAMultiplyMedia As Decimal
        Dim intIDCodiceIva As Integer
        Dim intRigaCorrente As Integer

        Dim decPercRinc As Decimal
        Dim decRicFisso As Decimal
        Dim decSconto1 As Decimal
        Dim decSconto2 As Decimal
        Dim decSconto3 As Decimal

        Dim prezzoScaglione As Decimal
        Dim prezzoScaglioneIvato As Decimal

        Dim bitArrotondaListiniVendita = VARIABILIGLOBALI.CL.
        sqlScalar_bit("SELECT bitArrotondaListiniVendita FROM TAB_PARAMETRI ")

        ' Recomputes, from their base price, only the rows that both follow a base price and have
        ' automatic update enabled. All other rows keep their current prices.
        Do Until intRigaCorrente = dgListiniPrezzi.RowCount
            If Convert.ToBoolean(dgListiniPrezzi.Item("dgList_PrzBaseSel", intRigaCorrente).Value) = True Then
                If Convert.ToBoolean(dgListiniPrezzi.Item("dgList_AggAutomPrzBase", intRigaCorrente).Value) = True Then
                    intIDPrecBase = CInt(dgListiniPrezzi.Item("dgList_IDPrzBase", intRigaCorrente).Value)
                    If Not IsDBNull(dgListiniPrezzi.Item("dgList_percRic", intRigaCorrente).Value) Then
                        decPercRinc = CDec(dgListiniPrezzi.Item("dgList_percRic", intRigaCorrente).Value)
                    Else
                        ' Assigning Nothing to a Decimal gives zero, so an empty markup, surcharge
                        ' or discount cell takes part in the calculation as 0.
                        decPercRinc = Nothing
                    End If
                    If Not IsDBNull(dgListiniPrezzi.Item("dgList_RicFisso", intRigaCorrente).Value) Then
                        decRicFisso = CDec(dgListiniPrezzi.Item("dgList_RicFisso", intRigaCorrente).Value)
                    Else
                        decRicFisso = Nothing
                    End If
                    If Not IsDBNull(dgListiniPrezzi.Item("dgList_sc1", intRigaCorrente).Value) Then
                        decSconto1 = CDec(dgListiniPrezzi.Item("dgList_sc1", intRigaCorrente).Value)
                    Else
                        decSconto1 = Nothing
                    End If
                    If Not IsDBNull(dgListiniPrezzi.Item("dgList_sc2", intRigaCorrente).Value) Then
                        decSconto2 = CDec(dgListiniPrezzi.Item("dgList_sc2", intRigaCorrente).Value)
                    Else
                        decSconto2 = Nothing
                    End If
                    If Not IsDBNull(dgListiniPrezzi.Item("dgList_sc3", intRigaCorrente).Value) Then
                        decSconto3 = CDec(dgListiniPrezzi.Item("dgList_sc3", intRigaCorrente).Value)
                    Else
                        decSconto3 = Nothing
                    End If

                    intIDCodiceIva = CInt(dgListiniPrezzi.Item("IDCodIvaListino", intRigaCorrente).Value)
                    ' A row with VAT code 0 falls back to the article's code from cmbCodiceIVA for
                    ' this calculation. The row cell itself stays at 0.
                    If intIDCodiceIva = 0 Then
                        intIDCodiceIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
                    End If

                    ' The base price is fetched for each row through its own dgList_IDPrzBase
                    ' index, so rows pointing at different bases are recomputed independently.
                    prezzoScaglione = CalcolaListinoPrezzi(RecuperaPrezzoBaseXIndiceBase(intIDPrecBase), decPercRinc,
                                                           decSconto1, decSconto2, decSconto3, decRicFisso)

                    'QUI CADO SULLA COLONNA DEL PREZZO E GLIENE METTO IL PREZZO APPENA AGGIORNATO
                    dgListiniPrezzi.Item("dgList_Prz4Dec", intRigaCorrente).Value = prezzoScaglione

                    ' dgList_Prz4Dec has already received the unrounded net price. When rounding
                    ' is on, dgList_Prezzo receives the net price derived back from the rounded
                    ' gross, so the two cells can differ by the rounding amount.
                    prezzoScaglioneIvato = (prezzoScaglione)
                    decIVAMultiplyMedia = CalcoloIVA(prezzoScaglioneIvato, intIDCodiceIva)

                    If bitArrotondaListiniVendita = True Then
                        ' Rounding uses one decimal with midpoints away from zero. For example, a
                        ' gross of 9.15 becomes 9.2 and 9.14 becomes 9.1, and the net price is
                        ' then derived from that.
                        decIVAMultiplyMedia = Math.Round(decIVAMultiplyMedia, 1, MidpointRounding.AwayFromZero)
                        prezzoScaglioneIvato = scorporoIVA(decIVAMultiplyMedia, intIDCodiceIva)
                    End If

                    dgListiniPrezzi.Item("dgList_Prezzo", intRigaCorrente).Value = prezzoScaglioneIvato
                    dgListiniPrezzi.Item("dgList_PrezzoIvato", intRigaCorrente).Value = decIVAMultiplyMedia

                End If
            End If
            intRigaCorrente += 1
        Loop
        ' Refresh repaints the grid once after all rows are rewritten.
        dgListiniPrezzi.Refresh()

    End Sub

    ''' <summary>
    ''' Rounds to cents with midpoints away from zero: 2.345 gives 2.35, and -2.345 gives -2.35.
    ''' </summary>
    Public Function ArrotondaCentesimoStandard(valore As Decimal) As Decimal
        Return Math.Round(valore, 2, MidpointRounding.AwayFromZero)
    End Function


    Private Sub txtPrezzoAcquisto_Validated(sender As Object, e As EventArgs) _
        Handles txtPrezzoAcquisto.Validated

        ' The gross purchase price is computed first; the check that follows then decides whether
        ' the price lists need recomputing.
        _CalcolaPrzIvato()

        VerificaAggtxtPrzUnitAggiornato()

    End Sub

    Private Sub txtPrzAcquistoIvato_Validated(sender As Object, e As EventArgs) _
        Handles txtPrzAcquistoIvato.Validated

        ' Same sequence as for the net field: the conversion runs first, then the check compares
        ' the net text box against the last value the lists were computed from.
        _ScorporaPrzIvato()
        VerificaAggtxtPrzUnitAggiornato()

    End Sub

    Sub VerificaAggtxtPrzUnitAggiornato()

        ' txtPrzUnitAggiornato holds the purchase price the lists were last recomputed from. The
        ' grid is recomputed only when the net text differs from it, so leaving the field without
        ' changing the value does nothing. The new value is stored only after the recomputation.
        If CDbl(txtPrezzoAcquisto.Text) <> txtPrzUnitAggiornato Then
            AggiornaListiniDaModificaPrzBaseInDatagrid()
            txtPrzUnitAggiornato = CDec(txtPrezzoAcquisto.Text)
        End If

    End Sub

#End Region

End Class
