' Lists every 5 by 5 board that fits the per-row and per-column coin totals and voltorb counts,
' then narrows that list as tiles are revealed. A calculation runs ValidateTextboxes, then
' CalculateWorker to fill _possibilities, then UpdateTextbox. UpdateTextbox paints the first board
' and starts CheckBombWorker, which works out for each tile the share of boards holding a 0.
' Clicking a tile loads it into the update group, and btnUpdate keeps only the boards with the
' entered value there before running UpdateTextbox again. _possibilities, _foreColors and the
' tooltip Tags pass between the UI and both workers, so new calculations and tile clicks wait
' while a worker runs.
Imports System.ComponentModel
Public Class frmMain

#Region "Declarations"

    ''' <summary>
    ''' Grid side length, also the most voltorbs a line can hold; VB bounds are upper bounds, so
    ''' arrays declared with it have indices 0 to 5, of which 0 to 4 are used.
    ''' </summary>
    Private Const MAX_VOLTORB As Integer = 5
    ''' <summary>
    ''' Highest tile value; tiles hold 0 to 3.
    ''' </summary>
    Private Const MAX_COIN_PER_BOX As Integer = 3

    ''' <summary>
    ''' Indexed (row, column) from 0, while each box's Tag holds its 1-based {row, column}.
    ''' </summary>
    Private _boxes(,) As TextBox '// All text boxes
    ''' <summary>
    ''' One per tile; its Tag carries the hazard text from CheckBombWorker_DoWork until the
    ''' completed handler applies it.
    ''' </summary>
    Private _tooltips(,) As ToolTip
    Private _foreColors(MAX_VOLTORB, MAX_VOLTORB) As Color '// Tile text colours, applied in CheckBombWorker_RunWorkerCompleted

    Private _coins_row() As TextBox
    Private _voltorb_row() As TextBox

    Private _coins_col() As TextBox
    Private _voltorb_col() As TextBox

    ''' <summary>
    ''' Each entry holds one string per row with one digit per tile, so entry(r)(c) is row r, column
    ''' c; Nothing until a search finishes.
    ''' </summary>
    Private _possibilities As List(Of String()) '// Possibility combination
    Private _startTime As Date
    Private _endTime As Date
#End Region

#Region "Initialize"
    Private Sub Initialize()
        lblStatus.Text = "Initializing..."

        ReDim _boxes(MAX_VOLTORB, MAX_VOLTORB)
        ReDim _tooltips(MAX_VOLTORB, MAX_VOLTORB)

        For i = 1 To MAX_VOLTORB
            For j = 1 To MAX_VOLTORB

                ' Tiles are found by the name txtBox_row_col directly inside grpMain.
                _boxes(i - 1, j - 1) = CType(Me.grpMain.Controls.Find("txtBox_" & i.ToString() & "_" & j.ToString(), False)(0), TextBox)
                With _boxes(i - 1, j - 1)
                    ' ExportToUpdate copies this 1-based pair to txtRow and txtCol, and btnUpdate
                    ' subtracts 1 from it.
                    .Tag = New Integer() {i, j}
                    AddHandler .MouseClick, AddressOf ExportToUpdate
                End With

                _tooltips(i - 1, j - 1) = New ToolTip()
                With _tooltips(i - 1, j - 1)
                    ' Shows the percentage almost at once, even while the form is inactive.
                    .InitialDelay = 1
                    .UseFading = False
                    .UseAnimation = False
                    .ShowAlways = True
                End With
            Next
        Next

        ReDim _coins_row(MAX_VOLTORB)
        For i = 1 To MAX_VOLTORB
            _coins_row(i - 1) = CType(Me.grpMain.Controls.Find("txtCoin_R_" & i.ToString(), False)(0), TextBox)
        Next
        ReDim _voltorb_row(MAX_VOLTORB)
        For i = 1 To MAX_VOLTORB
            _voltorb_row(i - 1) = CType(Me.grpMain.Controls.Find("txtVoltorb_R_" & i.ToString(), False)(0), TextBox)
        Next
        ReDim _coins_col(MAX_VOLTORB)
        For i = 1 To MAX_VOLTORB
            _coins_col(i - 1) = CType(Me.grpMain.Controls.Find("txtCoin_C_" & i.ToString(), False)(0), TextBox)
        Next
        ReDim _voltorb_col(MAX_VOLTORB)
        For i = 1 To MAX_VOLTORB
            _voltorb_col(i - 1) = CType(Me.grpMain.Controls.Find("txtVoltorb_C_" & i.ToString(), False)(0), TextBox)
        Next

        For i = 0 To MAX_VOLTORB - 1
            ' Five coins and no voltorbs is the smallest total that passes ValidateTextboxes for a
            ' voltorb-free line, with five tiles at 1 each.
            _coins_row(i).Text = MAX_VOLTORB
            _voltorb_row(i).Text = 0
            _coins_col(i).Text = MAX_VOLTORB
            _voltorb_col(i).Text = 0

            AddHandler _coins_row(i).GotFocus, AddressOf TextBox_GotFocus
            AddHandler _voltorb_row(i).GotFocus, AddressOf TextBox_GotFocus
            AddHandler _coins_col(i).GotFocus, AddressOf TextBox_GotFocus
            AddHandler _voltorb_col(i).GotFocus, AddressOf TextBox_GotFocus

            ' Selecting all the text on focus and on click lets typing replace the old number.
            AddHandler _coins_row(i).MouseClick, AddressOf TextBox_GotFocus
            AddHandler _voltorb_row(i).MouseClick, AddressOf TextBox_GotFocus
            AddHandler _coins_col(i).MouseClick, AddressOf TextBox_GotFocus
            AddHandler _voltorb_col(i).MouseClick, AddressOf TextBox_GotFocus
        Next
    End Sub
#End Region

#Region "Form Events"
    Private Sub frmMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is refused while DoWork still writes _possibilities and reports progress to the
        ' form.
        If CalculateWorker.IsBusy Then
            MsgBox("Calculation is still running.")
            e.Cancel = True
        End If
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Initialize()
        lblStatus.Text = ""
        grpUpdate.Enabled = False
    End Sub
#End Region

#Region "Main Calculation"
    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        ' The hazard check of the last set must end first: UpdateTextbox restarts it.
        If CheckBombWorker.IsBusy OrElse Not ValidateTextboxes() Then
            Exit Sub
        End If

        ' Provisional; CalculateWorker_DoWork resets it after its confirmation dialog.
        _startTime = Now

        grpUpdate.Enabled = False
        lblStatus.Text = ""

        btnCalculate.Enabled = False
        btnStop.Enabled = True

        lblStatus.Text = "Calculating possible combination..."
        CalculateWorker.RunWorkerAsync()
    End Sub

    Private Function ValidateTextboxes() As Boolean
        ValidateTextboxes = True

        lblStatus.Text = "Validating TextBoxes..."

        Dim toValidate As TextBox() = Nothing
        Dim toValidateAgainst As TextBox() = Nothing

        ' Pass 1 checks each row's coin and voltorb pair, pass 2 each column's; the first bad box
        ' gets focus and ends validation with False.
        For i As Integer = 1 To 2
            Select Case i
                Case 1
                    toValidate = _coins_row
                    toValidateAgainst = _voltorb_row

                Case 2
                    toValidate = _coins_col
                    toValidateAgainst = _voltorb_col

                Case Else
                    MsgBox("Error, non-defined case.", MsgBoxStyle.Critical, "Error")
                    ValidateTextboxes = False
                    Exit Function
            End Select

            For j As Integer = 0 To MAX_VOLTORB - 1
                Dim coin As Integer = 0
                Dim voltorb As Integer = 0

                ' A box that is not a whole number counts as -1, which fails the checks below.
                If Not Int32.TryParse(toValidate(j).Text, coin) Then coin = -1
                If Not Int32.TryParse(toValidateAgainst(j).Text, voltorb) Then voltorb = -1

                If voltorb > MAX_VOLTORB OrElse voltorb < 0 Then
                    MsgBox("Please check voltorb value.", MsgBoxStyle.Exclamation, "Voltorb")
                    toValidateAgainst(j).Focus()
                    ValidateTextboxes = False
                    Exit Function
                End If

                ' Each tile that is not a voltorb holds 1 to MAX_COIN_PER_BOX, so 2 voltorbs allow
                ' 3 to 9 coins, and 5 voltorbs allow only 0.
                If coin > (MAX_VOLTORB - voltorb) * MAX_COIN_PER_BOX Or coin < MAX_VOLTORB - voltorb Then
                    MsgBox("Please check coins value.", MsgBoxStyle.Exclamation, "Coins")
                    toValidate(j).Focus()
                    ValidateTextboxes = False
                    Exit Function
                End If
            Next

        Next

    End Function

    Private Sub UpdateTextbox()
        ' A declined, stopped or fruitless search ends here, so CheckBombWorker never starts on an
        ' empty list.
        If _possibilities Is Nothing OrElse _possibilities.Count = 0 Then
            MsgBox("Failed to find value.")
            lblStatus.Text = "None."
            Me.Enabled = True
            Exit Sub
        End If

        For i As Integer = 0 To MAX_VOLTORB - 1
            For j As Integer = 0 To MAX_VOLTORB - 1
                ' Only the first board is shown; its digit text is compared with whole numbers
                ' below: 0 red, 1 white, 2 or 3 green.
                _boxes(i, j).Text = _possibilities(0)(i)(j).ToString()

                '//// Color Setting
                Select Case _boxes(i, j).Text
                    Case 0
                        _boxes(i, j).BackColor = Color.Red
                    Case 1
                        _boxes(i, j).BackColor = Color.White
                    Case 2, 3
                        _boxes(i, j).BackColor = Color.Green
                End Select
            Next
        Next

        lblStatus.Text = "Checking possible bomb location..."
        CheckBombWorker.RunWorkerAsync()
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        ' Accepts only whole numbers from 0 to MAX_COIN_PER_BOX.
        If Not Integer.TryParse(txtValue.Text, Nothing) OrElse Integer.Parse(txtValue.Text) > MAX_COIN_PER_BOX OrElse Integer.Parse(txtValue.Text) < 0 Then
            MsgBox("Please verify your value.")
            txtValue.Focus()
            txtValue.SelectAll()
            Exit Sub
        End If

        _startTime = Now

        grpUpdate.Enabled = False
        lblStatus.Text = "Refining combination..."

        Dim row As Integer = Integer.Parse(txtRow.Text)
        Dim col As Integer = Integer.Parse(txtCol.Text)
        Dim value As Integer = Integer.Parse(txtValue.Text)
        Dim newList As New List(Of String())
        For Each x As String() In _possibilities
            ' For row 2, column 4 and value 3, a board is kept when x(1)(3) is "3".
            If Integer.Parse(x(row - 1)(col - 1).ToString()) = value Then
                newList.Add(x)
            End If
        Next
        If newList.Count = 0 Then
            ' The list stays as it was; the completed handler reads neither argument, so calling
            ' it reapplies the current tooltips and colours, rewrites the status and restores
            ' btnCalculate as the accept button.
            CheckBombWorker_RunWorkerCompleted(Nothing, Nothing)
            MsgBox("Failed to find value.")
            Exit Sub
        End If
        _possibilities = newList
        UpdateTextbox()

    End Sub

#End Region

#Region "Background Worker"
    Private Sub TextBox_GotFocus(sender As Object, e As EventArgs)
        DirectCast(sender, TextBox).SelectAll()
    End Sub

#Region "Main Calculation Worker"
    Private Sub CalculateWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles CalculateWorker.DoWork
        Dim max As Long = 1
        Dim sofar As Long = 0

        Dim rows(MAX_VOLTORB) As VoltorbRow
        Dim columns(MAX_VOLTORB) As VoltorbRow

        For i As Integer = 0 To MAX_VOLTORB - 1
            rows(i) = New VoltorbRow(Integer.Parse(_coins_row(i).Text), Integer.Parse(_voltorb_row(i).Text))
            ' max is the product of the row Counts, the number of row-choice tuples the loops can
            ' visit; Counts 2, 3, 4, 5 and 6 give 720. Column Counts are not part of it.
            max *= rows(i).Count
            columns(i) = New VoltorbRow(Integer.Parse(_coins_col(i).Text), Integer.Parse(_voltorb_col(i).Text))
        Next

        ' Declining stores Nothing, which UpdateTextbox then reports as a failure.
        If MsgBox("It will calculate " & max.ToString() & " times." & vbCrLf & "Do you want to proceed?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Continue?") = vbNo Then
            _possibilities = Nothing
            Exit Sub
        End If

        ' Timing restarts here, so the time spent in the dialog is not counted.
        _startTime = Now
        Dim possibility As New List(Of String())

        Dim result As String() = {"", "", "", "", ""}

        ' Five nested Do loops, one per row: each body uses its row's current combination, and
        ' MoveNext is tested only after the body has run.
        Do '// First Row
            result(0) = rows(0).GetCombination()

            ' Each digit of this row's choice must pass ExistsIn for its column at this row index;
            ' one miss rejects the choice before any deeper row is tried.
            If Not columns(0).ExistsIn(0, result(0)(0)) OrElse
                Not columns(1).ExistsIn(0, result(0)(1)) OrElse
                Not columns(2).ExistsIn(0, result(0)(2)) OrElse
                Not columns(3).ExistsIn(0, result(0)(3)) OrElse
                Not columns(4).ExistsIn(0, result(0)(4)) Then

                ' A rejected choice skips every tuple below it, so the deeper rows' Count product
                ' is added to keep sofar on max's scale; with deeper Counts 3, 4, 5 and 6 that
                ' adds 360.
                sofar += (rows(1).Count * rows(2).Count * rows(3).Count * rows(4).Count)
                CalculateWorker.ReportProgress(sofar / max * 100)
                Continue Do
            End If

            Do '// Second Row
                result(1) = rows(1).GetCombination()

                If Not columns(0).ExistsIn(1, result(1)(0)) OrElse
                    Not columns(1).ExistsIn(1, result(1)(1)) OrElse
                    Not columns(2).ExistsIn(1, result(1)(2)) OrElse
                    Not columns(3).ExistsIn(1, result(1)(3)) OrElse
                    Not columns(4).ExistsIn(1, result(1)(4)) Then

                    sofar += (rows(2).Count * rows(3).Count * rows(4).Count)
                    CalculateWorker.ReportProgress(sofar / max * 100)
                    Continue Do
                End If

                Do '// Third Row
                    result(2) = rows(2).GetCombination()

                    If Not columns(0).ExistsIn(2, result(2)(0)) OrElse
                        Not columns(1).ExistsIn(2, result(2)(1)) OrElse
                        Not columns(2).ExistsIn(2, result(2)(2)) OrElse
                        Not columns(3).ExistsIn(2, result(2)(3)) OrElse
                        Not columns(4).ExistsIn(2, result(2)(4)) Then

                        sofar += (rows(3).Count * rows(4).Count)
                        CalculateWorker.ReportProgress(sofar / max * 100)
                        Continue Do
                    End If

                    Do '// Forth Row
                        result(3) = rows(3).GetCombination()

                        If Not columns(0).ExistsIn(3, result(3)(0)) OrElse
                            Not columns(1).ExistsIn(3, result(3)(1)) OrElse
                            Not columns(2).ExistsIn(3, result(3)(2)) OrElse
                            Not columns(3).ExistsIn(3, result(3)(3)) OrElse
                            Not columns(4).ExistsIn(3, result(3)(4)) Then

                            sofar += (rows(4).Count)
                            CalculateWorker.ReportProgress(sofar / max * 100)
                            Continue Do
                        End If


                        Do ' //// Fifth Row
                            ' Cancellation is polled only here, once per fifth-row candidate.
                            Application.DoEvents()
                            If CalculateWorker.CancellationPending Then
                                ' Jumps to the end, so the boards found so far are stored;
                                ' e.Cancel is not set, so a stopped search still shows its partial
                                ' result.
                                GoTo CALCULATION_END
                            End If
                            sofar += 1
                            ' The Double is converted to the Integer that ReportProgress takes;
                            ' sofar 180 of max 720 reports 25.
                            CalculateWorker.ReportProgress(sofar / max * 100)

                            result(4) = rows(4).GetCombination()

                            If Not columns(0).ExistsIn(4, result(4)(0)) OrElse
                                Not columns(1).ExistsIn(4, result(4)(1)) OrElse
                                Not columns(2).ExistsIn(4, result(4)(2)) OrElse
                                Not columns(3).ExistsIn(4, result(4)(3)) OrElse
                                Not columns(4).ExistsIn(4, result(4)(4)) Then

                                Continue Do
                            End If

                            Dim col_result As String = ""
                            ' Every row passed the per-tile test, so each full column string must
                            ' also be found by that column's BinarySearch, where a negative result
                            ' rejects the board.
                            For Col As Integer = 0 To MAX_VOLTORB - 1
                                '// Construct the complete column for faster search.
                                col_result = result(0)(Col) & result(1)(Col) & result(2)(Col) & result(3)(Col) & result(4)(Col)
                                If columns(Col).BinarySearch(col_result) < 0 Then
                                    ' Skips storing this board and moves on to the fifth row's
                                    ' MoveNext test.
                                    GoTo CONTINUE_MAIN_LOOP
                                End If
                            Next

                            '// Match set, insert into list
                            ' result is reused by the following iterations, so a copy is stored
                            ' rather than the array itself.
                            Dim resultCopy As String() = New String(MAX_VOLTORB) {}
                            Array.Copy(result, resultCopy, MAX_VOLTORB)
                            possibility.Add(resultCopy)

CONTINUE_MAIN_LOOP:
                            '// Proceed to next loop, if can.
                        Loop While rows(4).MoveNext()

                    Loop While rows(3).MoveNext()

                Loop While rows(2).MoveNext()

            Loop While rows(1).MoveNext()

        Loop While rows(0).MoveNext()

CALCULATION_END:
        ' Reached when the outermost MoveNext returns False, or on cancel.
        _possibilities = possibility
    End Sub

    Private Sub CalculateWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles CalculateWorker.ProgressChanged
        barProgress.Value = e.ProgressPercentage
    End Sub

    Private Sub CalculateWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles CalculateWorker.RunWorkerCompleted
        ' Runs after DoWork ends, whether it finished, was stopped or threw.
        btnCalculate.Enabled = True
        btnStop.Enabled = False
        ' A failed search shows its error, not the boards of an earlier search.
        If e.Error IsNot Nothing Then
            _possibilities = Nothing
            MsgBox(e.Error.Message, MsgBoxStyle.Critical, "Error")
            lblStatus.Text = "None."
            Exit Sub
        End If
        UpdateTextbox()
    End Sub
#End Region

    Private Sub tmrGCCollect_Tick(sender As Object, e As System.EventArgs) Handles tmrGCCollect.Tick
        ' Forces a full garbage collection on every timer tick.
        GC.Collect()
    End Sub

#Region "Update Textbox Value"
    Private Sub ExportToUpdate(sender As Object, e As System.EventArgs)
        ' Tile clicks are ignored until a search has produced at least one board, and while a
        ' search or its hazard check runs.
        If _possibilities Is Nothing OrElse _possibilities.Count <= 0 OrElse CalculateWorker.IsBusy OrElse CheckBombWorker.IsBusy Then
            Exit Sub
        End If

        Dim row, column As Integer

        ' Tag holds the {row, column} pair set in Initialize.
        row = CType(CType(sender, TextBox).Tag, Integer())(0)
        column = CType(CType(sender, TextBox).Tag, Integer())(1)

        txtRow.Text = row.ToString()
        txtCol.Text = column.ToString()
        txtValue.Text = CType(sender, TextBox).Text

        grpUpdate.Enabled = True
        txtValue.Focus()
        txtValue.SelectAll()
        ' Enter now runs btnUpdate until CheckBombWorker_RunWorkerCompleted sets btnCalculate
        ' back.
        Me.AcceptButton = btnUpdate

    End Sub
#End Region

#Region "Voltorb potential"
    Private Sub CheckBombWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles CheckBombWorker.DoWork
        For row = 0 To MAX_VOLTORB - 1
            For box = 0 To MAX_VOLTORB - 1
                ' Progress rises 4% per tile; row 1, box 2 gives (5 + 2 + 1) / 25 * 100 = 32.
                CheckBombWorker.ReportProgress((row * MAX_VOLTORB + box + 1) / 25 * 100)
                Dim voltorbCount As Long = 0

                ' Black when no board has a 0 here, yellow as soon as one does.
                _foreColors(row, box) = Color.Black
                ' UpdateTextbox starts this worker only when the list holds at least one board, so
                ' the division below never divides by zero.
                For Each item As String() In _possibilities
                    If item(row)(box).ToString() = "0" Then
                        voltorbCount += 1
                        _foreColors(row, box) = Color.Yellow
                    End If
                Next

                ' For example, a hazard here in 3 of 8 boards gives "37.5% is Voltorb." The text
                ' is parked in Tag and applied to the tile later, with the colour, in RunWorkerCompleted.
                _tooltips(row, box).Tag = Math.Round(voltorbCount / _possibilities.Count * 100, 2).ToString() & "% is Voltorb."
            Next
        Next
    End Sub
    Private Sub CheckBombWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles CheckBombWorker.ProgressChanged
        barProgress.Value = e.ProgressPercentage
    End Sub

    Private Sub CheckBombWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles CheckBombWorker.RunWorkerCompleted
        For i = 0 To MAX_VOLTORB - 1
            For j = 0 To MAX_VOLTORB - 1
                ' This handler runs on the thread that started the worker, so the tooltip text and
                ' colours are put on the controls here.
                _tooltips(i, j).SetToolTip(_boxes(i, j), _tooltips(i, j).Tag)
                _boxes(i, j).ForeColor = _foreColors(i, j)
            Next
        Next

        _endTime = Now
        ' Elapsed time counts from _startTime, set at search confirmation or at refinement.
        lblStatus.Text = "Possible combination: " & _possibilities.Count.ToString() & vbCrLf & "Time taken: " & Math.Round(_endTime.Subtract(_startTime).TotalMilliseconds).ToString() & " ms"
        Beep()
        Me.AcceptButton = btnCalculate

    End Sub
#End Region

#End Region

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        If CalculateWorker.IsBusy Then
            ' This only sets CancellationPending; DoWork sees it on its next fifth-row pass and
            ' then ends normally.
            CalculateWorker.CancelAsync()
            btnStop.Enabled = False
        End If
    End Sub
End Class
