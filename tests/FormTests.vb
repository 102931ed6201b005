Imports System.Reflection
Imports System.Threading

' Drives frmMain as the program creates it. The form's message boxes are answered from a thread
' of the test's, with the replies queued by each test (OK when none is queued).
Public Class FormTests

    ' Clues that exactly two boards fit, from 400 candidates: rows 3 and 4 are 12110 and 20111,
    ' in either order, and every other row is 11111.
    Private Const SmallClues As String = "55555 00110 65554 01001"
    ' Clues whose whole search takes many minutes: 3,200,000 candidates and 5280 boards.
    Private Const LargeClues As String = "55555 11111 55555 11111"

    ''' <summary>
    ''' The form under test, made anew by each OnForm call; the answering thread and the
    ''' DuringSearch threads read it as well as the form's own thread.
    ''' </summary>
    Private _form As frmMain
    ''' <summary>
    ''' Keeps Answer polling while true; OnForm clears it before joining the answering thread, so
    ''' Join waits at most one more pass of about 100 ms.
    ''' </summary>
    Private _open As Boolean
    ''' <summary>
    ''' Filled by Run before it clicks Calculate and emptied by Answer in the order boxes appear;
    ''' both do so under the _titles lock because they run on different threads.
    ''' </summary>
    Private ReadOnly _replies As New Queue(Of DialogResult)
    ''' <summary>
    ''' Titles of every answered box, in order, which the tests assert on; it also serves as the
    ''' lock for _replies.
    ''' </summary>
    Private ReadOnly _titles As New List(Of String)
    ''' <summary>
    ''' Boxes already answered, so a box still visible on the next poll is not answered again and
    ''' does not take a second reply.
    ''' </summary>
    Private ReadOnly _answered As New List(Of Form)

    ' Under Mono, the form's background workers report to the first thread that made a control,
    ' so every form test runs on one thread, kept for them all.
    Private Shared ReadOnly Work As New Concurrent.BlockingCollection(Of Action)

    ''' <summary>
    ''' Starts the one background STA thread, as Windows Forms expects of a UI thread; it runs
    ''' queued actions one at a time and, since Work is never marked complete, waits for the next
    ''' test's action.
    ''' </summary>
    Shared Sub New()
        Dim thread As New Thread(Sub()
                                     For Each item As Action In Work.GetConsumingEnumerable()
                                         item()
                                     Next
                                 End Sub) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
    End Sub

    ''' <summary>
    ''' Runs the test on the shared thread and blocks the caller until cleanup ends; an exception
    ''' there is caught and rethrown on the caller's thread, with the original kept as the inner
    ''' exception.
    ''' </summary>
    Private Sub OnForm(test As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Dim answering As New Thread(AddressOf Answer)
                     Try
                         _form = New frmMain()
                         _form.Show()
                         ' Set before the answering thread starts, so that Answer's loop does not
                         ' end at once.
                         _open = True
                         answering.Start()
                         test()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         ' A test may turn these checks on, and the setting is shared, so they are
                         ' turned off before the cleanup touches the form and stay off for later
                         ' tests.
                         Control.CheckForIllegalCrossThreadCalls = False
                         ' A search still running, for example after a failed assertion, is
                         ' stopped and waited out before the form is disposed.
                         If _form.CalculateWorker.IsBusy Then
                             _form.btnStop.PerformClick()
                             WaitFor(Function() Not _form.CalculateWorker.IsBusy)
                         End If
                         _open = False
                         answering.Join()
                         _form.Dispose()
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Polls every 100 ms for visible forms other than the main form and treats each as a message
    ''' box: it records the title, takes the next queued reply (OK when the queue is empty) and sets
    ''' DialogResult on the box's own thread, which closes the box.
    ''' </summary>
    Private Sub Answer()
        While _open
            Dim forms As Form() = {}
            Try
                ' The open forms can change while they are listed; the exception is swallowed, and
                ' this pass then sees no forms and tries again after the sleep.
                forms = Application.OpenForms.Cast(Of Form)().ToArray()
            Catch ex As InvalidOperationException
            End Try
            For Each box As Form In forms
                If box Is _form OrElse Not box.Visible OrElse _answered.Contains(box) Then Continue For
                _answered.Add(box)
                Dim reply As DialogResult = DialogResult.OK
                SyncLock _titles
                    _titles.Add(box.Text)
                    If _replies.Count > 0 Then reply = _replies.Dequeue()
                End SyncLock
                ' BeginInvoke does not wait, so this thread keeps polling even when the form
                ' thread is busy; each pass of the loop captures its own reply.
                box.BeginInvoke(Sub() box.DialogResult = reply)
            Next
            Thread.Sleep(100)
        End While
    End Sub

    ' Under Mono, the search's progress reports flood the form's thread: DoEvents does not return
    ' and timers do not tick until they are drained, and what is posted to the form waits behind
    ' them. So a search is stopped from another thread, once the progress bar shows that the
    ' search is under way; the flag that Stop raises needs no form thread.
    Private Sub DuringSearch(action As Action)
        ' Reads the progress bar from this thread, checking every 100 ms until the value is at
        ' least 2, and then runs the action here rather than on the form's thread.
        Dim thread As New Thread(Sub()
                                     While _form.barProgress.Value < 2
                                         Thread.Sleep(100)
                                     End While
                                     action()
                                 End Sub) With {.IsBackground = True}
        thread.Start()
    End Sub

    ''' <summary>
    ''' Pumps the form's messages while it polls, so it must run on the form thread; after ten
    ''' minutes it throws TimeoutException, which OnForm reports as the test's failure.
    ''' </summary>
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim limit As Date = Now.AddMinutes(10)
        While Not condition()
            If Now > limit Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Private Function Box(name As String) As TextBox
        ' Searches all child controls; an unknown name fails at (0), and a control that is not a
        ' TextBox fails at the cast.
        Return CType(_form.Controls.Find(name, True)(0), TextBox)
    End Function

    Private Function Tile(row As Integer, column As Integer) As TextBox
        Return Box("txtBox_" & row & "_" & column)
    End Function

    ''' <summary>
    ''' Reads the form's private _tooltips field by reflection; the array is indexed from 0 while
    ''' tiles count from 1, so tile (3, 2) uses tips(2, 1).
    ''' </summary>
    Private Function TileTip(row As Integer, column As Integer) As String
        Dim tips = CType(GetType(frmMain).GetField("_tooltips", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(_form), ToolTip(,))
        Return tips(row - 1, column - 1).GetToolTip(Tile(row, column))
    End Function

    Private Sub ClickTile(row As Integer, column As Integer)
        ' Calls the protected OnMouseClick directly, so the tile's click handling runs at once on
        ' the calling thread: a single left click at (5, 5).
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Tile(row, column), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    ' Row coins, row Voltorb, column coins and column Voltorb, five digits each.
    Private Sub Run(clues As String, ParamArray replies As DialogResult())
        ' Each character becomes one box's text: with SmallClues at i = 3, row 3 gets "5" coins
        ' and "1" Voltorb, and column 3 gets "5" and "0".
        Dim part As String() = clues.Split(" "c)
        For i As Integer = 1 To 5
            Box("txtCoin_R_" & i).Text = part(0)(i - 1)
            Box("txtVoltorb_R_" & i).Text = part(1)(i - 1)
            Box("txtCoin_C_" & i).Text = part(2)(i - 1)
            Box("txtVoltorb_C_" & i).Text = part(3)(i - 1)
        Next
        ' Replies are queued before Calculate is clicked, so Answer finds them when the box
        ' appears.
        SyncLock _titles
            For Each reply As DialogResult In replies
                _replies.Enqueue(reply)
            Next
        End SyncLock
        _form.btnCalculate.PerformClick()
    End Sub

    Private Sub WaitForBoards()
        WaitFor(Function() _form.lblStatus.Text.StartsWith("Possible combination: "))
    End Sub

    Private Function Count() As Integer
        ' Takes the status's first line, splitting on both CR and LF, and parses what follows the
        ' prefix: "Possible combination: 2" gives 2.
        Return Integer.Parse(_form.lblStatus.Text.Split(vbCrLf.ToCharArray())(0).Substring("Possible combination: ".Length))
    End Function

    Private Function Shown() As String
        ' Uses the same layout as the clues: five rows separated by spaces, each made of its five
        ' tile texts, for example "11111 11111 12110 20111 11111".
        Return String.Join(" ", Enumerable.Range(1, 5).Select(Function(r) String.Concat(Enumerable.Range(1, 5).Select(Function(c) Tile(r, c).Text))))
    End Function

    <Fact>
    Public Sub StartShowsDefaultCluesWithUpdateDisabled()
        OnForm(Sub()
                   For i As Integer = 1 To 5
                       Assert.Equal("5", Box("txtCoin_R_" & i).Text)
                       Assert.Equal("0", Box("txtVoltorb_R_" & i).Text)
                       Assert.Equal("5", Box("txtCoin_C_" & i).Text)
                       Assert.Equal("0", Box("txtVoltorb_C_" & i).Text)
                   Next
                   ' Update stays disabled until a tile is clicked while boards are shown.
                   Assert.False(_form.grpUpdate.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub RunShowsFirstBoardWithVoltorbOdds()
        OnForm(Sub()
                   Run(SmallClues, DialogResult.Yes)
                   WaitForBoards()
                   ' Yes answers the single Continue? box, which lets the search run.
                   Assert.Equal({"Continue?"}, _titles)
                   Assert.Equal(2, Count())
                   Assert.Equal("11111 11111 12110 20111 11111", Shown())
                   For r As Integer = 1 To 5
                       For c As Integer = 1 To 5
                           ' A tile's colour follows the legend: 0 is red, 1 is white and any
                           ' higher value is green.
                           Dim legend As TextBox = If(Tile(r, c).Text = "0", _form.txtLegendRed, If(Tile(r, c).Text = "1", _form.txtLegendWhite, _form.txtLegendGreen))
                           Assert.Equal(legend.BackColor, Tile(r, c).BackColor)
                           ' The two boards differ only in rows 3 and 4, where 12110 and 20111
                           ' have their 0 at columns 5 and 2; each of those four tiles is a
                           ' Voltorb in one board of two, which gives 50%.
                           Dim mayBeVoltorb As Boolean = (r = 3 OrElse r = 4) AndAlso (c = 2 OrElse c = 5)
                           Assert.Equal(If(mayBeVoltorb, "50% is Voltorb.", "0% is Voltorb."), TileTip(r, c))
                           Assert.Equal(If(mayBeVoltorb, Color.Yellow, Color.Black), Tile(r, c).ForeColor)
                       Next
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub RunRefusesCluesOutOfRangeAndEndsWhenDeclined()
        OnForm(Sub()
                   ' Each refused click shows one box and puts focus on the offending box, and no
                   ' search starts; the titles record the checks in order.
                   Box("txtCoin_C_3").Text = "16"
                   _form.btnCalculate.PerformClick()
                   Assert.Same(Box("txtCoin_C_3"), _form.ActiveControl)
                   Box("txtCoin_C_3").Text = "5"
                   Box("txtVoltorb_R_2").Text = "6"
                   _form.btnCalculate.PerformClick()
                   Assert.Same(Box("txtVoltorb_R_2"), _form.ActiveControl)
                   Box("txtVoltorb_R_2").Text = ""
                   _form.btnCalculate.PerformClick()
                   Assert.Same(Box("txtVoltorb_R_2"), _form.ActiveControl)
                   Box("txtVoltorb_R_2").Text = "0"
                   Box("txtCoin_R_1").Text = ""
                   Box("txtVoltorb_R_1").Text = "5"
                   _form.btnCalculate.PerformClick()
                   Assert.Same(Box("txtCoin_R_1"), _form.ActiveControl)
                   Assert.Equal({"Coins", "Voltorb", "Voltorb", "Coins"}, _titles)
                   Assert.False(_form.CalculateWorker.IsBusy)

                   ' Run rewrites all twenty clue boxes, which replaces the edits above; No
                   ' declines Continue?, so the status becomes "None." and the tiles stay empty.
                   Run(SmallClues, DialogResult.No)
                   WaitFor(Function() _form.lblStatus.Text = "None.")
                   Assert.Equal("Continue?", _titles(4))
                   Assert.Equal("", Tile(1, 1).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StopEndsSearchAndShowsBoardsFoundSoFar()
        OnForm(Sub()
                   ' The large clues keep the search running long enough to be stopped while it is
                   ' under way.
                   Run(LargeClues, DialogResult.Yes)
                   DuringSearch(Sub() _form.btnStop.PerformClick())
                   WaitForBoards()
                   Assert.True(_form.btnCalculate.Enabled)
                   Assert.False(_form.btnStop.Enabled)
                   ' Fewer than the 5280 boards of the full search shows that the search ended
                   ' early, and at least one board was found before it did.
                   Assert.InRange(Count(), 1, 5279)
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateNarrowsSetToBoardsWithRevealedValue()
        OnForm(Sub()
                   Run(SmallClues, DialogResult.Yes)
                   WaitForBoards()
                   ' Clicking the tile fills row, column and value with its position and the value
                   ' shown there.
                   ClickTile(3, 2)
                   Assert.True(_form.grpUpdate.Enabled)
                   Assert.Equal({"3", "2", "2"}, {_form.txtRow.Text, _form.txtCol.Text, _form.txtValue.Text})
                   ' Revealing 0 at (3, 2) keeps only the board whose row 3 is 20111.
                   _form.txtValue.Text = "0"
                   ' As under a debugger: a control touched from the hazard check's thread throws.
                   Control.CheckForIllegalCrossThreadCalls = True
                   _form.btnUpdate.PerformClick()
                   ' The hazard check has started and runs until the form's thread is free again.
                   ClickTile(3, 2)
                   Assert.False(_form.grpUpdate.Enabled)
                   ' While the check runs, this click starts no search.
                   _form.btnCalculate.PerformClick()
                   Assert.False(_form.CalculateWorker.IsBusy)
                   WaitForBoards()
                   Assert.Equal(1, Count())
                   Assert.Equal("11111 11111 20111 12110 11111", Shown())
                   ' In the one board left, tile (3, 2) holds 0, so it is a Voltorb for certain.
                   Assert.Equal("100% is Voltorb.", TileTip(3, 2))
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateRefusesValueOutOfRangeAndKeepsSetWhenNoBoardMatches()
        OnForm(Sub()
                   Run(SmallClues, DialogResult.Yes)
                   WaitForBoards()
                   ClickTile(1, 1)
                   ' A value of 4 and a value of 1.5 are each refused with one box, and Update
                   ' stays enabled.
                   _form.txtValue.Text = "4"
                   _form.btnUpdate.PerformClick()
                   Assert.Equal(2, _titles.Count)
                   _form.txtValue.Text = "1.5"
                   _form.btnUpdate.PerformClick()
                   Assert.Equal(3, _titles.Count)
                   Assert.True(_form.grpUpdate.Enabled)

                   ' Both boards have 1 at (1, 1), so 3 matches no board: a box is shown and the
                   ' two boards stay as they were.
                   _form.txtValue.Text = "3"
                   _form.btnUpdate.PerformClick()
                   Assert.Equal(4, _titles.Count)
                   Assert.Equal(2, Count())
                   Assert.Equal("11111 11111 12110 20111 11111", Shown())
                   ClickTile(1, 1)
                   Assert.True(_form.grpUpdate.Enabled)

                   ' A tile click while a new search runs leaves Update off: the search's end starts the hazard check.
                   Run(SmallClues, DialogResult.No)
                   ClickTile(1, 1)
                   Assert.False(_form.grpUpdate.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingIsRefusedWhileSearchRuns()
        OnForm(Sub()
                   Dim stillOpen As Boolean
                   Run(LargeClues, DialogResult.Yes)
                   DuringSearch(Sub()
                                    ' Close is posted to the form's thread before Stop is raised;
                                    ' stillOpen is set on that thread and read only after the
                                    ' search has ended.
                                    _form.BeginInvoke(Sub()
                                                          _form.Close()
                                                          stillOpen = _form.Visible AndAlso Not _form.IsDisposed
                                                      End Sub)
                                    _form.btnStop.PerformClick()
                                End Sub)
                   WaitFor(Function() _form.btnCalculate.Enabled)
                   Assert.True(stillOpen)
                   ' Two titles: the Continue? box and one box shown during the attempt to close.
                   Assert.Equal(2, _titles.Count)
               End Sub)
    End Sub

End Class
