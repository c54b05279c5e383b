Imports System.Threading

''' <summary>
''' Writes valSconto into the discount column named by strSconto on every row of the owner form's
''' detail grid, then closes itself. The caller must set valSconto, strSconto and intTotRIghe and
''' show the form with an owner before Load fires. Load starts a background thread, which at once
''' hands the whole update back to the UI thread through Invoke, so the grids are only touched from
''' the UI thread. After each row the up delegate advances the progress bar, and when all rows are
''' done closeForm closes the window.
''' </summary>
Public Class AggScontiInRighe
    ''' <summary>
    ''' This Decimal is written unchanged into the chosen Sconto1–Sconto5 cell of each eligible row.
    ''' </summary>
    Public valSconto As Decimal
    ''' <summary>
    ''' Must be exactly "Sconto 1" to "Sconto 5"; any other text changes no discount cell, though
    ''' each eligible row is still recalculated.
    ''' </summary>
    Public strSconto As String
    ''' <summary>
    ''' Used as the progress bar Maximum, and since ProgressBar.Value may not exceed Maximum, it
    ''' must be at least the grid's RowCount.
    ''' </summary>
    Public intTotRIghe As Integer

    ''' <summary>
    ''' The delegates are created once here so the update code can pass them to Invoke; each one
    ''' points at a method that touches controls.
    ''' </summary>
    Private up As updateProgress = New updateProgress(AddressOf UpdateValue)
    Private closeForm As closeMe = New closeMe(AddressOf CloseSplash)

    Private updateStatus As setStatus = New setStatus(AddressOf WriteLabel)

    Private t As System.Threading.Thread

    Private Sub AggScontiInRighe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma() 'Impostazione icona maschera.
        AvviaThreadComboBox()
    End Sub

    Private Sub AvviaThreadComboBox()
        t = New System.Threading.Thread(AddressOf Me.ThreadTask)
        ' A background thread does not keep the process alive if the application exits while it is
        ' still running.
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub ThreadTask()
        AvviaThread()
    End Sub

    Private Sub AvviaThread()

        Try

            ' On the worker thread this is True, so the method calls itself again on the UI thread
            ' through Invoke while the worker waits; the Else branch therefore always runs on the
            ' UI thread, where grid cells and CalcoliInDettagli can be used.
            If Me.InvokeRequired Then
                Dim d As New UpdateScontiInRiga(AddressOf AvviaThread)
                Me.Invoke(d)
            Else

                Dim i As Integer
                Dim intTipoArt As Integer
                Dim intIDArticolo As Integer

                i = 0

                ' The branch is picked by the owner's form name, and each branch repeats the same
                ' per-row steps on its own form type; an owner with any other name gets no changes
                ' and the form just closes.
                Select Case Me.Owner.Name
                    Case "Form_Documenti"
                        ' The loop runs while i differs from RowCount, which is read again on
                        ' every pass, so an empty grid goes straight to closing.
                        Do While i <> CType(Me.Owner, Form_Documenti).dgDettagli.RowCount
                            ' An empty type cell counts as type 0, so such rows still get the
                            ' discount.
                            If Len2(CType(Me.Owner, Form_Documenti).dgDettagli.Item("IDTipologiaArt", i).Value) = 0 Then
                                intTipoArt = 0
                            Else
                                intTipoArt = CType(Me.Owner, Form_Documenti).dgDettagli.Item("IDTipologiaArt", i).Value
                            End If
                            intIDArticolo = CType(Me.Owner, Form_Documenti).dgDettagli.Item("IDarticolo", i).Value
                            ' Rows of type 99 keep their discounts and are not recalculated; they
                            ' only advance the progress bar.
                            If intTipoArt <> 99 Then
                                Select Case strSconto
                                    Case "Sconto 1"
                                        CType(Me.Owner, Form_Documenti).dgDettagli.Item("Sconto1", i).Value = valSconto
                                    Case "Sconto 2"
                                        CType(Me.Owner, Form_Documenti).dgDettagli.Item("Sconto2", i).Value = valSconto
                                    Case "Sconto 3"
                                        CType(Me.Owner, Form_Documenti).dgDettagli.Item("Sconto3", i).Value = valSconto
                                    Case "Sconto 4"
                                        CType(Me.Owner, Form_Documenti).dgDettagli.Item("Sconto4", i).Value = valSconto
                                    Case "Sconto 5"
                                        CType(Me.Owner, Form_Documenti).dgDettagli.Item("Sconto5", i).Value = valSconto
                                End Select
                                ' Row i is recalculated after the new discount is stored, so its
                                ' derived values include it.
                                Call CType(Me.Owner, Form_Documenti).CalcoliInDettagli(i)
                            End If

                            i += 1
                            ' Because this is called on the UI thread, Invoke runs UpdateValue at
                            ' once. For example, with 3 rows the bar shows 1, 2 and then 3 out of
                            ' intTotRIghe.
                            Me.Invoke(Me.up, New Object() {i})
                        Loop
                    Case "Form_FattCaricoMagazzino"
                        Do While i <> CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.RowCount
                            If Len2(CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("IDTipologiaArt", i).Value) = 0 Then
                                intTipoArt = 0
                            Else
                                intTipoArt = CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("IDTipologiaArt", i).Value
                            End If
                            intIDArticolo = CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("IDarticolo", i).Value
                            If intTipoArt <> 99 Then
                                Select Case strSconto
                                    Case "Sconto 1"
                                        CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("Sconto1", i).Value = valSconto
                                    Case "Sconto 2"
                                        CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("Sconto2", i).Value = valSconto
                                    Case "Sconto 3"
                                        CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("Sconto3", i).Value = valSconto
                                    Case "Sconto 4"
                                        CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("Sconto4", i).Value = valSconto
                                    Case "Sconto 5"
                                        CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("Sconto5", i).Value = valSconto
                                End Select
                                Call CType(Me.Owner, Form_FattCaricoMagazzino).CalcoliInDettagli(i)
                                ' Unlike sales documents, supplier invoice rows linked to an
                                ' article (IDarticolo not 0) are also ticked in colCheckListino.
                                If intIDArticolo <> 0 Then
                                    CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("colCheckListino", i).Value = True
                                End If
                            End If
                            i += 1
                            Me.Invoke(Me.up, New Object() {i})
                        Loop
                    Case "Form_DDTFornitori"
                        Do While i <> CType(Me.Owner, Form_DDTFornitori).dgDettagli.RowCount

                            If Len2(CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("IDTipologiaArt", i).Value) = 0 Then
                                intTipoArt = 0
                            Else
                                intTipoArt = CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("IDTipologiaArt", i).Value
                            End If
                            intIDArticolo = CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("IDarticolo", i).Value
                            If intTipoArt <> 99 Then
                                Select Case strSconto
                                    Case "Sconto 1"
                                        CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("Sconto1", i).Value = valSconto
                                    Case "Sconto 2"
                                        CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("Sconto2", i).Value = valSconto
                                    Case "Sconto 3"
                                        CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("Sconto3", i).Value = valSconto
                                    Case "Sconto 4"
                                        CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("Sconto4", i).Value = valSconto
                                    Case "Sconto 5"
                                        CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("Sconto5", i).Value = valSconto
                                End Select
                                Call CType(Me.Owner, Form_DDTFornitori).CalcoliInDettagli(i)
                                If intIDArticolo <> 0 Then
                                    CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("colCheckListino", i).Value = True
                                End If
                            End If
                            i += 1
                            Me.Invoke(Me.up, New Object() {i})
                        Loop
                End Select


                ' Runs once, after whichever branch ran, and closes the form through CloseSplash.
                Me.Invoke(Me.closeForm)
            End If

        Catch ex As System.Threading.ThreadAbortException
            ' A thread abort clears the error state and still closes the form; any other exception
            ' does the same in the Catch below.
            Err.Clear()

            Me.Invoke(Me.closeForm)
        Catch ex As Exception
            Err.Clear()

            Me.Invoke(Me.closeForm)
        End Try

    End Sub

    Private Sub UpdateValue(ByVal val As Integer)
        ProgressBar1.Visible = True
        ' Maximum is set again on every call because intTotRIghe is only read here, not when the
        ' form loads.
        ProgressBar1.Maximum = intTotRIghe
        ProgressBar1.Value = val
    End Sub

    Private Sub WriteLabel(ByVal text As String)
        lblAvanzamento.Visible = True
        ' Produces text such as "Stato aggiornamento: 4 / 10".
        lblAvanzamento.Text = "Stato aggiornamento: " & text & " / " & intTotRIghe
    End Sub

    Private Sub CloseSplash()
        Me.Close()
    End Sub


    Private Delegate Sub message(ByVal i As Integer)
    Private Delegate Sub updateProgress(ByVal val As Integer)
    Private Delegate Sub setStatus(ByVal status As Integer)
    Private Delegate Sub closeMe()
    Private Delegate Sub UpdateScontiInRiga()

End Class
