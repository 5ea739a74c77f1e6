' Each test makes and shows Fmain as the program does, and raises events on its real controls and
' timers; the timers never tick by themselves here, since no message loop runs.
Public Class FmainTests
    Implements IDisposable

    ''' <summary>
    ''' The shared default settings object, so values written here are the ones the new form reads
    ''' when it is built; the clearing and record tests read it back afterwards.
    ''' </summary>
    Private ReadOnly settings As Global.WindowsApplication1.My.MySettings = Global.WindowsApplication1.My.MySettings.Default
    Private f As Fmain

    ''' <summary>
    ''' The defaults are a best level of 5 and a best count of 0. The best level decides how many
    ''' level-select items are enabled, so tests that choose a higher level pass a higher value.
    ''' </summary>
    Private Sub Open(Optional ByVal bestLever As Integer = 5, Optional ByVal bestCount As Long = 0)
        settings.myBestLever = bestLever
        settings.MyBestCount = bestCount
        f = New Fmain()
        f.Bounds = Screen.PrimaryScreen.WorkingArea ' what maximizing gives, which needs a window manager here
        f.Show()
    End Sub

    ''' <summary>
    ''' Closing the form after each test keeps shown forms and their timers from piling up across
    ''' tests.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
    End Sub

    ''' <summary>Calls the protected On<paramref name="name"/> of a control, timer or menu, as the framework does.</summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        ' GetMethod looks up a non-public instance method by name on the runtime type. A misspelt
        ' name returns Nothing and fails with NullReferenceException, and an overloaded name
        ' throws AmbiguousMatchException.
        target.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Press(ByVal button As MouseButtons) As MouseEventArgs
        ' One press of the given button at client point (0, 0), with no wheel movement.
        Return New MouseEventArgs(button, 1, 0, 0, 0)
    End Function

    Private Sub ChooseLevel(ByVal level As Integer)
        ' Level n is item n - 1, so n must be from 1 to the item count. The button click then
        ' starts the chosen level, as a player would.
        Dim item = f.Menu选关ToolStripMenuItem.DropDownItems(level - 1)
        Raise(f.Menu选关ToolStripMenuItem, "DropDownItemClicked", New ToolStripItemClickedEventArgs(item))
        f.BtLever.PerformClick()
    End Sub

    Private ReadOnly Property Score As Integer
        Get
            ' CInt parses the label, so a text of "-2" gives -2.
            Return CInt(f.Lbw.Text)
        End Get
    End Property

    Private ReadOnly Property Shown As Panel()
        Get
            ' The panels are kept in the fixed order a to e, so comparing with {f.Pa} also proves
            ' that no other panel is showing.
            Return {f.Pa, f.Pb, f.Pc, f.Pd, f.Pe}.Where(Function(p) p.Visible).ToArray()
        End Get
    End Property

    <Fact>
    Public Sub FirstLevelShowsHoverTargetBelowScore()
        Open()
        Assert.Equal("鼠标练习器1.0", f.Text)
        Assert.Equal("第1关", f.BtLever.Text)
        ' The start button hides itself, and the test checks that only the level-1 target appears,
        ' not overlapping the score label, with the level and total timers both running.
        f.BtLever.PerformClick()
        Assert.False(f.BtLever.Visible)
        Assert.Equal({f.Pa}, Shown)
        Assert.True(f.Pa.Top >= f.Lbws.Bottom)
        Assert.True(f.TimerUp.Enabled)
        Assert.True(f.TimerSum.Enabled)
    End Sub

    <Fact>
    Public Sub EachLevelShowsTheTargetOfItsTypeAndFromLevelSixAnyType()
        ' A best level of 6 unlocks levels 2 to 6. From level 6 the target type can vary, so only
        ' the count and the position are checked there.
        Open(6)
        Dim panels = {f.Pa, f.Pb, f.Pc, f.Pd, f.Pe}
        For level = 2 To 6
            ChooseLevel(level)
            Assert.Single(Shown)
            If level < 6 Then Assert.Same(panels(level - 1), Shown(0))
            Assert.True(Shown(0).Top >= f.Lbws.Bottom)
        Next
        ChooseLevel(5)
        Assert.True(f.PicE.Visible And f.LbE.Visible)
        ' The picture must lie clear of the box on at least one axis by more than the box's own
        ' width or height.
        Assert.True(Math.Abs(f.Pe.Left - f.PicE.Left) > f.Pe.Width Or Math.Abs(f.Pe.Top - f.PicE.Top) > f.Pe.Height)
    End Sub

    <Fact>
    Public Sub HoverDwellScoresButLeavingEarlyOrPressingDoesNot()
        Open()
        f.BtLever.PerformClick()
        ' The pointer sits on the picture's centre, so the leave that follows must not stop the
        ' dwell timer.
        Cursor.Position = f.PicA.PointToScreen(New Point(f.PicA.Width \ 2, f.PicA.Height \ 2))
        Raise(f.PicA, "MouseEnter")
        Raise(f.PicA, "MouseLeave") ' raised by Mono while the pointer is still on the picture
        Assert.True(f.TimerA.Enabled)
        ' The tick completes the dwell, scoring the level number, 1, and the same target stays up.
        Raise(f.TimerA, "Tick")
        Assert.Equal(1, Score)
        Assert.Equal({f.Pa}, Shown)
        ' With the pointer moved to the form's corner the leave is real and TimerA stops. The left
        ' press that follows is a miss and costs 1, so 1 becomes 0.
        Cursor.Position = f.PointToScreen(New Point(1, 1))
        Raise(f.PicA, "MouseEnter")
        Raise(f.PicA, "MouseLeave")
        Assert.False(f.TimerA.Enabled)
        Raise(f.PicA, "MouseDown", Press(MouseButtons.Left))
        Assert.Equal(0, Score)
    End Sub

    <Fact>
    Public Sub LeftClickScoresAfterTimerADoubleOrRightClickIsAMiss()
        Open()
        ChooseLevel(2)
        ' A left press and click score nothing yet; TimerA's tick confirms a single click and adds
        ' the level number, 2. A double click stops TimerA and costs 2 (2 to 0), a right press
        ' costs 2 more (-2), and a click after it does not restart TimerA.
        Raise(f.PicB, "MouseDown", Press(MouseButtons.Left))
        Raise(f.PicB, "Click")
        Assert.Equal(0, Score)
        Raise(f.TimerA, "Tick")
        Assert.Equal(2, Score)
        Raise(f.PicB, "MouseDown", Press(MouseButtons.Left))
        Raise(f.PicB, "Click")
        Raise(f.PicB, "DoubleClick")
        Assert.False(f.TimerA.Enabled)
        Assert.Equal(0, Score)
        Raise(f.PicB, "MouseDown", Press(MouseButtons.Right))
        Assert.Equal(-2, Score)
        Raise(f.PicB, "Click")
        Assert.False(f.TimerA.Enabled)
    End Sub

    <Fact>
    Public Sub DoubleClickScoresSinglePressIsAMissOnceTimerDbRunsOut()
        Open()
        ChooseLevel(3)
        ' A double click scores 3 at once and stops TimerDb. A lone left press leaves the score at
        ' 3 until TimerDb ticks, which turns it into a miss (3 to 0). A right press costs 3
        ' straight away.
        Raise(f.PicC, "MouseDown", Press(MouseButtons.Left))
        Raise(f.PicC, "DoubleClick")
        Assert.False(f.TimerDb.Enabled)
        Assert.Equal(3, Score)
        Raise(f.PicC, "MouseDown", Press(MouseButtons.Left))
        Assert.Equal(3, Score)
        Raise(f.TimerDb, "Tick")
        Assert.False(f.TimerDb.Enabled)
        Assert.Equal(0, Score)
        Raise(f.PicC, "MouseDown", Press(MouseButtons.Right))
        Assert.Equal(-3, Score)
    End Sub

    <Fact>
    Public Sub MenuHasOneRightItemWhichScoresAndLeftClickIsAMiss()
        Open()
        ChooseLevel(4)
        ' The context menu must hold exactly one "请选择我" item and four "别选我" items. Picking a wrong
        ' one leaves the score at 0, the right one adds 4, and a left press on the target costs 4.
        Dim items = f.MChooseMe.Items.Cast(Of ToolStripItem)().ToArray()
        Dim right = Assert.Single(items, Function(i) i.Text = "请选择我")
        Assert.Equal(4, items.Count(Function(i) i.Text = "别选我"))
        Raise(f.MChooseMe, "ItemClicked", New ToolStripItemClickedEventArgs(items.First(Function(i) i.Text = "别选我")))
        Assert.Equal(0, Score)
        Raise(f.MChooseMe, "ItemClicked", New ToolStripItemClickedEventArgs(right))
        Assert.Equal(4, Score)
        Raise(f.PicD, "MouseDown", Press(MouseButtons.Left))
        Assert.Equal(0, Score)
    End Sub

    <Fact>
    Public Sub DragTargetIsPlacedOnAShortWindow()
        Open()
        ' Client size 800 x 530 leaves little room to place the picture away from the box. The
        ' threading timer aborts the test thread after 10 seconds, so placement that never ends
        ' fails the test instead of hanging it.
        f.WindowState = FormWindowState.Normal
        f.ClientSize = New Size(800, 530) ' maximized on an 800 x 600 screen
        Dim testThread = Threading.Thread.CurrentThread
        Using New Threading.Timer(Sub() testThread.Abort(), Nothing, 10000, Threading.Timeout.Infinite)
            Try
                For i = 1 To 300
                    ChooseLevel(5)
                    Raise(f.TimerA, "Tick")
                Next
            Catch ex As Threading.ThreadAbortException
                ' ResetAbort stops the abort from being raised again at the end of the Catch, so
                ' the assertion failure is what gets reported.
                Threading.Thread.ResetAbort()
                Assert.True(False, "placing the picture away from the box never ends")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DroppingThePictureInTheBoxScoresAndAClickIsAMiss()
        Open()
        ChooseLevel(5)
        ' The dragged data carries the picture's image with Move allowed. DragEnter must set
        ' Effect to Move, a drop on the box scores 5, and a click on the picture then costs 5.
        Dim drag As New DragEventArgs(New DataObject(f.PicE.BackgroundImage), 0, 0, 0, DragDropEffects.Move, DragDropEffects.None)
        Raise(f.Pe, "DragEnter", drag)
        Assert.Equal(DragDropEffects.Move, drag.Effect)
        Raise(f.Pe, "DragDrop", drag)
        Assert.Equal(5, Score)
        Raise(f.PicE, "Click")
        Assert.Equal(0, Score)
    End Sub

    <Fact>
    Public Sub TimeoutCostsTheLevelOnceAndTheLimitFollowsLevelAndType()
        ' A best level of 25 makes every level selectable. At level 1 the timeout costs 1 once and
        ' stops TimerUp, and the next TimerA tick starts it again.
        Open(25)
        f.BtLever.PerformClick()
        Raise(f.TimerUp, "Tick")
        Assert.Equal(-1, Score)
        Assert.False(f.TimerUp.Enabled)
        Raise(f.TimerA, "Tick")
        Assert.True(f.TimerUp.Enabled)
        ' The expected limits are 60 * 800 = 48000 ms at level 1 and 60 * 1800 = 108000 ms at
        ' level 4, then 8000 ms at level 6 and 400 ms at level 25.
        Assert.Equal(60 * 800, f.TimerUp.Interval)
        ChooseLevel(4)
        Raise(f.TimerA, "Tick")
        Assert.Equal(60 * 1800, f.TimerUp.Interval)
        ChooseLevel(6)
        Assert.Equal(8000, f.TimerUp.Interval)
        ChooseLevel(25)
        Assert.Equal(400, f.TimerUp.Interval)
        ' At level 25 the target type varies, so the loop zeroes the score and ticks up to 200
        ' times until the type-A panel shows. That type's limit at level 25 is 420 ms.
        For i = 1 To 200
            f.Lbw.Text = "0"
            Raise(f.TimerA, "Tick")
            If f.Pa.Visible Then Exit For
        Next
        Assert.True(f.Pa.Visible)
        Assert.Equal(420, f.TimerUp.Interval)
    End Sub

    <Fact>
    Public Sub ClearingALevelAddsTheTimeBonusRaisesTheLevelAndKeepsTheRecord()
        Open(1)
        f.BtLever.PerformClick()
        ' Eleven ticks score 11 at level 1, and the twelfth, after a pause of over a second,
        ' clears the level. The score must then exceed 12 from the bonus and be saved together
        ' with level 2 and the new records.
        For i = 1 To 11
            Raise(f.TimerA, "Tick")
        Next
        Threading.Thread.Sleep(1100)
        Raise(f.TimerA, "Tick")
        Assert.Empty(Shown)
        Assert.False(f.PicE.Visible)
        Assert.True(Score > 12)
        Assert.True(f.BtLever.Visible)
        Assert.Equal("第2关", f.BtLever.Text)
        Assert.Equal(Score, settings.MyCount)
        Assert.Equal(2, settings.MyLever)
        Assert.Equal(2, settings.myBestLever)
        Assert.Equal("2", f.MbestLever.Text)
        Assert.True(settings.MyBestCount >= 12)
        f.BtLever.PerformClick()
        Assert.Equal({f.Pb}, Shown)
    End Sub

    <Fact>
    Public Sub GameOverShowsRestartWhichBeginsLevelOneAtZero()
        Open()
        ' The double click and the press with click use up the score. TimerSum's tick then ends
        ' the game, stopping both timers, hiding every target and showing "失 败" with a restart
        ' button.
        ChooseLevel(2)
        Raise(f.PicB, "DoubleClick")
        Raise(f.PicB, "MouseDown", Press(MouseButtons.Left))
        Raise(f.PicB, "Click")
        Raise(f.TimerSum, "Tick")
        Assert.False(f.TimerA.Enabled Or f.TimerSum.Enabled)
        Assert.Empty(Shown)
        Assert.True(f.Lbgameover.Visible)
        Assert.Equal("失 败", f.Lbgameover.Text)
        Assert.True(f.BtLever.Visible)
        Assert.Equal("重新开始", f.BtLever.Text)
        ' Restart hides the game-over label, sets the score to 0 and shows the level-1 target.
        f.BtLever.PerformClick()
        Assert.False(f.Lbgameover.Visible)
        Assert.Equal(0, Score)
        Assert.Equal({f.Pa}, Shown)
    End Sub

    <Fact>
    Public Sub LevelSelectOffersLevelsUpToTheBestAndStartsAtZero()
        Open(3)
        Dim items = f.Menu选关ToolStripMenuItem.DropDownItems
        ' There are 25 levels. With a best level of 3, items 0 to 2 are enabled and item 3 is not.
        Assert.Equal(25, items.Count)
        Assert.True(items(2).Enabled)
        Assert.False(items(3).Enabled)
        f.BtLever.PerformClick()
        Raise(f.TimerA, "Tick")
        ' Choosing a level in mid-game zeroes the score, stops both timers and waits on that
        ' level's start button.
        Raise(f.Menu选关ToolStripMenuItem, "DropDownItemClicked", New ToolStripItemClickedEventArgs(items(2)))
        Assert.Equal(0, Score)
        Assert.False(f.TimerUp.Enabled Or f.TimerSum.Enabled)
        Assert.True(f.BtLever.Visible)
        Assert.Equal("第3关", f.BtLever.Text)
    End Sub

    <Fact>
    Public Sub BestRecordShowsTheSavedBestAndFollowsANewOne()
        Open(2, 3)
        Assert.Equal("3", f.MBestCount.Text)
        Assert.Equal("2", f.MbestLever.Text)
        ChooseLevel(2)
        ' The first tick scores 2, still under the saved record of 3. The second makes 4, which
        ' both the label and the setting then show.
        Raise(f.TimerA, "Tick")
        Assert.Equal("3", f.MBestCount.Text)
        Raise(f.TimerA, "Tick")
        Assert.Equal("4", f.MBestCount.Text)
        Assert.Equal(4, settings.MyBestCount)
    End Sub

    <Fact>
    Public Sub EachOutcomeAsksForItsSound()
        Open()
        ' Sounds are asked for by path under the start-up folder. The URL keeps the last one: err
        ' on a timeout, go on a score, lose when TimerSum ends the game and win when twelve ticks
        ' clear level 1.
        Dim sound = Function(name As String) Application.StartupPath & "\sound\" & name & ".wav"
        f.BtLever.PerformClick()
        Raise(f.TimerUp, "Tick")
        Assert.Equal(sound("err"), f.AxWmp.URL)
        Raise(f.TimerA, "Tick")
        Assert.Equal(sound("go"), f.AxWmp.URL)
        Raise(f.TimerSum, "Tick")
        Assert.Equal(sound("lose"), f.AxWmp.URL)
        f.BtLever.PerformClick()
        For i = 1 To 12
            Raise(f.TimerA, "Tick")
        Next
        Assert.Equal(sound("win"), f.AxWmp.URL)
    End Sub
End Class
