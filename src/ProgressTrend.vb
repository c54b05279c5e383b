Imports System.Threading

Public Class ProgressTrend

    ''' <summary>
    ''' Years to compare in grid column order; "col" plus each item must name a grid column, and the
    ''' list must be set before the dialog is shown.
    ''' </summary>
    Property _NewArrayTrend As ArrayList
        Get
            Return NewArrayAnnoTrend
        End Get
        Set(value As ArrayList)
            NewArrayAnnoTrend = value
        End Set
    End Property
    Property _NumColTrend As Integer
        Get
            Return NumColTrend
        End Get
        Set(value As Integer)
            NumColTrend = value
        End Set
    End Property
    Property _NumRowsTrend As Integer
        Get
            Return NumRowsTrend
        End Get
        Set(value As Integer)
            NumRowsTrend = value
        End Set
    End Property
    Property _SommaColXRighe As Integer
        Get
            Return SommaColXRighe
        End Get
        Set(value As Integer)
            SommaColXRighe = value
        End Set
    End Property


    ''' <summary>
    ''' Delegates handed to Invoke so progress updates and closing run on the form's thread.
    ''' </summary>
    Private up As updateProgress = AddressOf UpdateValue
    Private closeThread As closeMe = AddressOf EndThread
    Private tr As Thread
    Dim NewArrayAnnoTrend As New ArrayList
    Dim NumColTrend As Integer
    Dim NumRowsTrend As Integer
    Dim SommaColXRighe As Integer

    Private Sub ProgressTrend_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Compares each consecutive pair of year columns on every row of the owner's sales grid and
    ''' puts an icon on the later column's cell. Owner must be a PannelloPrincipale using
    ''' TextAndImageCell in those columns, otherwise the exception is caught and the dialog closes.
    ''' </summary>
    Public Sub AvviaThread()
        Try
            ' Re-enters on the UI thread when called from another thread, since it touches grid
            ' controls.
            If Me.InvokeRequired Then
                Invoke(New TrendVenditaArticoli(AddressOf AvviaThread))
            Else

                Dim ncol As Integer = CType(Owner, PannelloPrincipale).dgArticoliAndamentoVendita.ColumnCount
                ' Column count minus 4 for article grouping, minus 3 for category; with neither
                ' checked the old value stays. E.g. 7 columns, article grouping, 10 rows gives
                ' 3*10 = 30 as bar maximum.
                If CType(Owner, PannelloPrincipale).opzRaggruppaPerArticolo.Checked Then
                    _NumColTrend = ncol - 4
                ElseIf CType(Owner, PannelloPrincipale).opzRaggruppaPerCategoria.Checked Then
                    _NumColTrend = ncol - 3
                End If

                Dim NroRows As Integer = CType(Owner, PannelloPrincipale).dgArticoliAndamentoVendita.RowCount
                _NumRowsTrend = NroRows
                'Calcolo la somma delle righe per il valore massimo della progressBar
                Dim sommaNumColXRows As Integer = _NumColTrend * _NumRowsTrend
                _SommaColXRighe = sommaNumColXRows

                'Valore corrente della progressBar
                Dim dummySomma As Integer = 0

                Dim colonneTrend As Integer = NewArrayAnnoTrend.Count


                'Ciclo le colonne in base al valore di NewArrayAnnoTrend che contiene gli anni interessati dal trend
                'Start ciclo all'interno delle righe della grid
                Dim RowData As Integer = 0
                ' Pairs item i with item i+1: years A, B, C give A-B and B-C, and reaching the
                ' last item exits, so an empty or one-item list sets no icons.
                For Each objArrayTrend In NewArrayAnnoTrend
                    Dim ColnameYear As String = "col" & NewArrayAnnoTrend.Item(RowData)
                    RowData = RowData + 1

                    If RowData = NewArrayAnnoTrend.Count Then
                        Exit For
                    End If

                    Dim ColnamePrevYear As String = "col" & NewArrayAnnoTrend.Item(RowData)

                    For Each riga As DataGridViewRow In CType(Owner, PannelloPrincipale).dgArticoliAndamentoVendita.Rows

                        ' Current year below the next one puts the up icon on the next year's
                        ' cell, above it down, equal the equals sign; e.g. 5 then 8 gives up.
                        If riga.Cells(ColnameYear).Value < riga.Cells(ColnamePrevYear).Value Then
                            CType(riga.Cells(ColnamePrevYear), TextAndImageCell).Image = My.Resources.up_20px
                        ElseIf riga.Cells(ColnameYear).Value > riga.Cells(ColnamePrevYear).Value Then
                            CType(riga.Cells(ColnamePrevYear), TextAndImageCell).Image = My.Resources.down_20px
                        ElseIf riga.Cells(ColnameYear).Value = riga.Cells(ColnamePrevYear).Value Then
                            CType(riga.Cells(ColnamePrevYear), TextAndImageCell).Image = My.Resources.equal_sign_20px
                        End If

                        dummySomma += 1

                        Invoke(up, dummySomma)
                    Next

                Next

                Invoke(closeThread)

            End If
        Catch ex As Exception
            ' Any failure is discarded and the dialog is closed.
            Err.Clear()
            Invoke(closeThread)
        End Try
    End Sub

    Private Delegate Sub TrendVenditaArticoli()


    Private Delegate Sub updateProgress(ByVal val As Integer)
    Private Sub UpdateValue(ByVal val As Integer)
        ProgressBar1.Visible = True
        ' Maximum is reassigned on every call from _SommaColXRighe.
        ProgressBar1.Maximum = _SommaColXRighe
        ProgressBar1.Value = val
    End Sub

    Private Delegate Sub closeMe()
    ''' <summary>
    ''' Forces a full collection, waits for finalizers and skips this form's finalizer before
    ''' closing it.
    ''' </summary>
    Private Sub EndThread()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the comparison once the dialog has first been displayed.
    ''' </summary>
    Private Sub ProgressTrend_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        AvviaThread()
    End Sub

End Class
