''' <summary>
''' Runs a reflex game on one form where each target is one of five pictures, and each kind wants a
''' different action: hover and wait, a single left click, a double click, picking the marked item
''' from a right-click menu, or dragging onto a box. BtLever_Click starts a level. TimerA_Tick
''' scores a hit and then either clears the level or places the next target, while TimerUp_Tick
''' deducts a miss and also serves as the per-target deadline. The mouse handlers switch TimerA,
''' TimerDb and TimerUp on and off to tell single from double clicks and hits from misses, and
''' TimerSum ends the game. The score lives in Lbw's text, and level, best level and best score are
''' kept in My.Settings.
''' </summary>
Public Class Fmain
    ''' <summary>
    ''' Score at the start of the current level; the level is cleared once the score reaches
    ''' BmyCount + BmyLever * 12.
    ''' </summary>
    Dim BmyCount As Long = 0
    ''' <summary>
    ''' Current level, starting at 1; it is also the number of points gained per hit and lost per
    ''' miss.
    ''' </summary>
    Dim BmyLever As Integer = 1
    ''' <summary>
    ''' Level start time as minute*60+second, so it lies in 0..3599 and wraps every hour;
    ''' TimerA_Tick undoes one wrap with Mod 3600.
    ''' </summary>
    Dim BLtimeStart As Integer
    ''' <summary>
    ''' Per-target deadline in seconds, indexed by level minus one. From level 6 the value times
    ''' 1000 becomes TimerUp's interval: level 10 reads entry 9, 3.5, giving 3500 ms.
    ''' </summary>
    Dim BLtLever() As Single = {60, 60, 60, 60, 60, 8, 6, 5, 4, 3.5, 3, 2.5, 2, 1.8, 1.6, 1.4, 1.2, 1.1, 1, 0.9, 0.8, 0.7, 0.6, 0.5, 0.4, 0.3, 0.25, 0.2, 0.15, 0.1, 0.1}
    ''' <summary>
    ''' For the hover target any press is a miss, and the hover timer is stopped so the press cannot
    ''' also score.
    ''' </summary>
    Private Sub PicA_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicA.MouseDown
        TimerUp_Tick(sender, e)
        TimerA.Enabled = False
    End Sub

    Private Sub PicA_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicA.MouseEnter
        ' The hover count starts only when no button is held, so entering with a button down does
        ' not score.
        If MouseButtons = Windows.Forms.MouseButtons.None Then TimerA.Enabled = True
        PicA.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub PicA_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicA.MouseLeave
        ' A leave while the pointer is still over the picture is not a leave.
        If sender.Parent.RectangleToScreen(sender.Bounds).Contains(MousePosition) Then Exit Sub
        ' Leaving stops the hover count before TimerA can fire.
        TimerA.Enabled = False
        PicA.BorderStyle = BorderStyle.None
    End Sub

    Private Sub PicB_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicB.DoubleClick
        TimerA.Enabled = False
        TimerUp_Tick(sender, e)
    End Sub

    Private Sub PicB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicB.MouseDown
        ' Tag keeps the button name because the Click event that follows carries plain EventArgs
        ' with no button; PicB_Click reads it back.
        If e.Button = Windows.Forms.MouseButtons.Right Then TimerUp_Tick(sender, e)
        PicB.Tag = e.Button.ToString
    End Sub

    ''' <summary>
    ''' Double click is the wanted action here: stopping TimerDb before it ticks drops the pending
    ''' miss, and TimerA_Tick is called directly to score.
    ''' </summary>
    Private Sub PicC_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicC.DoubleClick
        TimerDb.Enabled = False
        TimerA_Tick(sender, e)
    End Sub

    ''' <summary>
    ''' PicD asks for the right-click menu, shown at the cursor; any other button counts a miss at
    ''' once.
    ''' </summary>
    Private Sub PicD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicD.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MChooseMe.Show(MousePosition)
        Else
            TimerUp_Tick(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Only the item marked when the target was placed scores; the other items do nothing and leave
    ''' TimerUp running toward its deadline.
    ''' </summary>
    Private Sub MChooseMe_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MChooseMe.ItemClicked
        If e.ClickedItem.Text = "请选择我" Then
            TimerA_Tick(sender, e)
        End If
    End Sub

    Private Sub PicE_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicE.LostFocus

    End Sub

    ''' <summary>
    ''' A left press arms the drag; PicE_MouseMove starts it on the next move, and PicE_Click
    ''' disarms it.
    ''' </summary>
    Private Sub PicE_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicE.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then PicE.Tag = "Y"
    End Sub

    ''' <summary>
    ''' Handles size changes of all five pictures, which come from the level code giving the target
    ''' a random square size. For A to D the panel is sized to hold the picture above its label,
    ''' with both centred: a 50-pixel picture with an 80-pixel label gives an 80-wide panel, with
    ''' the picture at x 15 and the label at x 0.
    ''' </summary>
    Private Sub PicA_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicA.SizeChanged, PicB.SizeChanged, PicC.SizeChanged, PicD.SizeChanged, PicE.SizeChanged
        Dim Bp As New Panel
        Dim Bpic As New PictureBox
        Dim Blb As New Label
        ' PicE and LbE are placed on their own, not inside Pe. Pe is the drop box and only takes a
        ' size large enough for PicE with LbE below it, which the placement code later relies on.
        If sender.name = PicE.Name Then
            Pe.Size = New Point(IIf(PicE.Width > LbE.Width, PicE.Width, LbE.Width), PicE.Height + LbE.Height)
        Else
            If sender.name = PicA.Name Then
                Bp = Pa
                Bpic = PicA
                Blb = Lba
            End If
            If sender.name = PicB.Name Then
                Bp = Pb
                Bpic = PicB
                Blb = Lbb
            End If
            If sender.name = PicC.Name Then
                Bp = Pc
                Bpic = PicC
                Blb = Lbc
            End If
            If sender.name = PicD.Name Then
                Bp = Pd
                Bpic = PicD
                Blb = Lbd
            End If
            Bp.Size = New Point(IIf(Bpic.Width > Blb.Width, Bpic.Width, Blb.Width), Bpic.Height + Blb.Height)
            Bpic.Location = New Point((Bp.Width - Bpic.Width) / 2, 0)
            Blb.Location = New Point((Bp.Width - Blb.Width) / 2, Bpic.Height)

        End If
    End Sub
    ''' <summary>
    ''' Starts the level held in BmyLever: picks and sizes a target, places it, and arms TimerUp as
    ''' the deadline and TimerSum as the level limit.
    ''' </summary>
    Private Sub BtLever_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLever.Click
        BtLever.Visible = False
        Dim myNo As Integer
        Dim Bwh As Integer
        ' A visible game-over label is the signal to restart, so score, level and every timer are
        ' reset to level 1.
        If Lbgameover.Visible = True Then
            BmyCount = 0
            BmyLever = 1
            TimerA.Enabled = False
            TimerUp.Enabled = False
            TimerDb.Enabled = False
            TimerSum.Enabled = False
            Lbw.Text = "0"
            Lbgameover.Visible = False
            BtLever.Text = "第1关"
        End If
        Bwh = Int((Rnd() * 5) + 1)
        ' Levels 1 to 5 show target kinds 1 to 5 in order, and later levels use the random pick.
        ' IIf evaluates both arguments, so Rnd is drawn either way.
        Bwh = IIf(BmyLever < 6, BmyLever, Bwh)
        ' Choose is 1-based, so Bwh 1..5 selects A..E.
        Dim Bpanel As Panel = Choose(Bwh, Pa, Pb, Pc, Pd, Pe)
        Dim Bpic As PictureBox = Choose(Bwh, PicA, PicB, PicC, PicD, PicE)
        Dim Lin As Integer
        ' The side is 20 to 119 pixels. Setting it fires PicA_SizeChanged, which resizes and
        ' recentres the matching panel before the panel is positioned below.
        Lin = Int(Rnd() * 100 + 20)
        Bpic.Size = New Point(Lin, Lin)
        Pa.Visible = False
        Pb.Visible = False
        Pc.Visible = False
        Pd.Visible = False
        Pe.Visible = False
        PicE.Visible = False
        LbE.Visible = False
        If Bwh < 5 Then
            If Bwh = 4 Then '选择答题型随机
                Dim Bno As Integer
                ' Bno is 0..Count-1, so exactly one menu item gets the marked text that
                ' MChooseMe_ItemClicked accepts.
                Bno = Int(Rnd() * MChooseMe.Items.Count)
                For myNo = 0 To MChooseMe.Items.Count - 1
                    MChooseMe.Items.Item(myNo).Text = IIf(myNo = Bno, "请选择我", "别选我")
                Next
            End If
            ' x spans the client width less the panel width; y starts under Lbws and keeps 40
            ' pixels free at the bottom. With a 600-high client, Lbws at top 50 and 30 high, and a
            ' 100-high panel, y falls in 80..460.
            Bpanel.Location = New Point(Rnd() * (ClientSize.Width - Bpanel.Width), Rnd() * (ClientSize.Height - 40 - Bpanel.Height - Lbws.Top - Lbws.Height) + Lbws.Top + Lbws.Height)
            Bpanel.Visible = True
        Else
            Pe.Location = New Point(Rnd() * (ClientSize.Width - Pe.Width), Rnd() * (ClientSize.Height - 40 - Pe.Height - Lbws.Top - Lbws.Height) + Lbws.Top + Lbws.Height)
            ' Clearing the image empties the drop box, which Pe_DragDrop fills on a hit.
            Pe.BackgroundImage = Nothing
            ' Repeats until the item is more than a box width away horizontally or a box height
            ' away vertically, so the drag never starts on top of the drop box.
            Do
                ' Pe's size is used even for PicE: since Pe was sized to hold PicE and LbE
                ' stacked, this keeps both inside the same area.
                PicE.Location = New Point(Rnd() * (ClientSize.Width - Pe.Width), Rnd() * (ClientSize.Height - 40 - Pe.Height - Lbws.Top - Lbws.Height) + Lbws.Top + Lbws.Height)
                LbE.Location = New Point(PicE.Left + (PicE.Width - LbE.Width) / 2, PicE.Top + PicE.Height)
            Loop Until (Math.Abs(Pe.Left - PicE.Left) > Pe.Width Or Math.Abs(Pe.Top - PicE.Top) > Pe.Height)
            Pe.Visible = True
            PicE.Visible = True
            LbE.Visible = True
        End If
        BtLever.Visible = False
        ' Start time for the level-clear time bonus in TimerA_Tick.
        BLtimeStart = Date.Now.Minute * 60 + Date.Now.Second
        If BmyLever < 6 Then
            ' Levels below 6 start with a fixed 30 s deadline; TimerA_Tick replaces it with a
            ' per-kind value after the first hit.
            TimerUp.Interval = 30000
        Else
            TimerUp.Interval = BLtLever(BmyLever - 1) * 1000
        End If
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\bak\" & BmyLever.ToString & ".jpg") Then
        End If
        TimerUp.Enabled = True
        ' TimerSum runs for the whole level; if it ticks before the level is cleared,
        ' TimerSum_Tick ends the game.
        TimerSum.Enabled = True
    End Sub

    Private Sub Fmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Builds 25 level entries. Each is enabled only up to the saved best level, and its Tag
        ' holds the number that the drop-down handler reads back with Val.
        For myi As Integer = 1 To 25
            Menu选关ToolStripMenuItem.DropDownItems.Add("第" & myi.ToString & "关")
            Menu选关ToolStripMenuItem.DropDownItems(myi - 1).Enabled = My.Settings.myBestLever >= myi
            Menu选关ToolStripMenuItem.DropDownItems(myi - 1).Tag = myi.ToString
        Next
        MBestCount.Text = My.Settings.MyBestCount.ToString
        MbestLever.Text = My.Settings.myBestLever.ToString
        ' Seeds Rnd so target kinds, sizes and places differ from run to run.
        Randomize()
        ' Lbw is moved inside Lbws, and Lbw_TextChanged copies the score into Lbws's own text.
        Lbw.Parent = Lbws
        Lbw.Location = New Point(2, 2)
        Lbws.Location = New Point((ClientSize.Width - Lbws.Width) / 2, 50)
        ' Centres the button horizontally just below the middle of the form, with the link five
        ' pixels under it.
        BtLever.Location = New Point((ClientSize.Width - BtLever.Width) / 2, ClientSize.Height / 2 + BtLever.Height)
        LinkLabel1.Location = New Point(BtLever.Left + (BtLever.Width - LinkLabel1.Width) / 2, BtLever.Top + BtLever.Height + 5)
        Pa.Visible = False
    End Sub
    ''' <summary>
    ''' Scores one hit. It runs as TimerA's tick for the hover and single-click targets, and it is
    ''' called directly for a double click, the marked menu item and a drop.
    ''' </summary>
    Private Sub TimerA_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerA.Tick
        Lbw.Text = (Val(Lbw.Text) + BmyLever).ToString
        ' A new best score goes into the setting; it is written out by the Save call below when a
        ' level is cleared.
        If Val(Lbw.Text) > My.Settings.MyBestCount Then
            My.Settings.MyBestCount = Val(Lbw.Text)
            MBestCount.Text = Lbw.Text
        End If
        ' The deadline is stopped so it cannot charge a miss during the switch; the next target
        ' re-enables it.
        TimerUp.Enabled = False
        ' Clearing needs a net gain of twelve hits at this level. At level 3 with a level start
        ' score of 100, the level ends once the score reaches 136.
        If Val(Lbw.Text) >= BmyCount + BmyLever * 12 Then
            Pa.Visible = False
            Pb.Visible = False
            Pc.Visible = False
            Pd.Visible = False
            Pe.Visible = False
            PicE.Visible = False
            LbE.Visible = False
            ' Adds a bonus of elapsed seconds times the level. Starting at 59:50 (3590) and ending
            ' at 00:10 (10) gives (3600+10-3590) Mod 3600 = 20 seconds, which is 60 points at
            ' level 3.
            Lbw.Text = Val(Lbw.Text) + ((3600 + (Date.Now.Minute * 60 + Date.Now.Second - BLtimeStart)) Mod 3600) * BmyLever
            ' The new score becomes the next level's baseline before the level is advanced and
            ' saved.
            BmyCount = Val(Lbw.Text)
            My.Settings.MyCount = Val(Lbw.Text)
            BmyLever = BmyLever + 1
            My.Settings.MyLever = BmyLever
            My.Settings.Save()
            TimerSum.Enabled = False
            BtLever.Text = "第" & BmyLever.ToString & "关"
            BtLever.Tag = BmyLever.ToString
            If BmyLever > My.Settings.myBestLever Then
                My.Settings.myBestLever = BmyLever
                MbestLever.Text = BmyLever.ToString
            End If
            AxWmp.URL = Application.StartupPath & "\sound\win.wav"
            BtLever.Visible = True
        Else
            ' Places the next target the same way BtLever_Click does.
            AxWmp.URL = Application.StartupPath & "\sound\go.wav"
            Dim myNo As Integer
            Dim Bwh As Integer
            Bwh = Int((Rnd() * 5) + 1)
            Bwh = IIf(BmyLever < 6, BmyLever, Bwh)
            Dim Bpanel As Panel = Choose(Bwh, Pa, Pb, Pc, Pd, Pe)
            Dim Bpic As PictureBox = Choose(Bwh, PicA, PicB, PicC, PicD, PicE)
            Dim Lin As Integer
            Lin = Int(Rnd() * 100 + 20)
            Bpic.Size = New Point(Lin, Lin)
            Pa.Visible = False
            Pb.Visible = False
            Pc.Visible = False
            Pd.Visible = False
            Pe.Visible = False
            PicE.Visible = False
            LbE.Visible = False
            If Bwh < 5 Then
                Bpanel.Location = New Point(Rnd() * (ClientSize.Width - Bpanel.Width), Rnd() * (ClientSize.Height - 40 - Bpanel.Height - Lbws.Top - Lbws.Height) + Lbws.Top + Lbws.Height)
                Bpanel.Visible = True
                If Bwh = 4 Then '选择答题型随机
                    Dim Bno As Integer
                    Bno = Int(Rnd() * MChooseMe.Items.Count)
                    For myNo = 0 To MChooseMe.Items.Count - 1
                        MChooseMe.Items.Item(myNo).Text = IIf(myNo = Bno, "请选择我", "别选我")
                    Next
                End If
            Else
                Pe.BackgroundImage = Nothing
                Pe.Location = New Point(Rnd() * (ClientSize.Width - Pe.Width), Rnd() * (ClientSize.Height - 40 - Pe.Height - Lbws.Top - Lbws.Height) + Lbws.Top + Lbws.Height)
                Do
                    PicE.Location = New Point(Rnd() * (ClientSize.Width - Pe.Width), Rnd() * (ClientSize.Height - 40 - Pe.Height - Lbws.Top - Lbws.Height) + Lbws.Top + Lbws.Height)
                    LbE.Location = New Point(PicE.Left + (PicE.Width - LbE.Width) / 2, PicE.Top + PicE.Height)
                Loop Until (Math.Abs(Pe.Left - PicE.Left) > Pe.Width Or Math.Abs(Pe.Top - PicE.Top) > Pe.Height)
                Pe.Visible = True
                PicE.Visible = True
                LbE.Visible = True
            End If
            ' For levels 1 to 5 the deadline scales with the kind: 60 times (800 + (k-1)*200) ms,
            ' where the menu kind 4 counts as k = 6. Level 1 gives 48000 ms, level 3 gives 72000
            ' ms, level 4 gives 108000 ms and level 5 gives 96000 ms. From level 6 on, the
            ' interval set in BtLever_Click is kept.
            If BmyLever < 6 Then TimerUp.Interval = BLtLever(BmyLever - 1) * (800 + (IIf(Bwh = 4, 6, Bwh) - 1) * 200)
            ' A hover target needs TimerA to tick before the deadline, so TimerUp is raised to at
            ' least 1.4 times TimerA's interval.
            If Bwh = 1 And TimerA.Interval * 1.4 > TimerUp.Interval Then TimerUp.Interval = TimerA.Interval * 1.4
            TimerUp.Enabled = True
        End If
        ' Makes TimerA one-shot; the hover and click handlers enable it again.
        TimerA.Enabled = False
    End Sub
    ''' <summary>
    ''' Ends the game: hides every target and shows the centred game-over label, which BtLever_Click
    ''' reads as the restart signal. It then stops all four timers.
    ''' </summary>
    Private Sub TimerSum_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSum.Tick
        Pa.Visible = False
        Pb.Visible = False
        Pc.Visible = False
        Pd.Visible = False
        Pe.Visible = False
        PicE.Visible = False
        LbE.Visible = False
        Lbgameover.Location = New Point((ClientSize.Width - Lbgameover.Width) / 2, (ClientSize.Height - Lbgameover.Height) / 2)
        Lbgameover.Visible = True
        AxWmp.URL = Application.StartupPath & "\sound\lose.wav"
        BtLever.Text = "重新开始"
        BtLever.Visible = True
        TimerA.Enabled = False
        TimerUp.Enabled = False
        TimerDb.Enabled = False
        TimerSum.Enabled = False
    End Sub

    ''' <summary>
    ''' Counts a miss by removing BmyLever points, so the score may drop below zero. TimerUp runs it
    ''' when a target's deadline passes, and the handlers call it for a wrong action. Disabling
    ''' TimerUp means a target costs at most one deadline penalty; the target stays until it is hit
    ''' or TimerSum ends the game.
    ''' </summary>
    Private Sub TimerUp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUp.Tick
        Lbw.Text = (Val(Lbw.Text) - BmyLever).ToString
        AxWmp.URL = Application.StartupPath & "\sound\err.wav"

        TimerUp.Enabled = False

    End Sub
    ''' <summary>
    ''' Keeps the visible score box in step with Lbw.
    ''' </summary>
    Private Sub Lbw_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbw.TextChanged

        Lbws.Text = Lbw.Text
    End Sub

    ''' <summary>
    ''' A button other than left or right counts a miss here.
    ''' </summary>
    Private Sub PicB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicB.Click
        ' A left click does not score at once. It starts TimerA (300 ms), and PicB_DoubleClick
        ' stops that and counts a miss if a second click follows in time. A right click's miss was
        ' already counted in PicB_MouseDown.
        If PicB.Tag = Windows.Forms.MouseButtons.Left.ToString Then TimerA.Enabled = True Else If PicB.Tag <> Windows.Forms.MouseButtons.Right.ToString Then TimerUp_Tick(sender, e)
    End Sub

    ''' <summary>
    ''' A tick means a left press on PicC was not followed by a double click in time, so a miss is
    ''' counted once.
    ''' </summary>
    Private Sub TimerDb_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDb.Tick
        TimerUp_Tick(sender, e)
        TimerDb.Enabled = False
    End Sub

    Private Sub PicC_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicC.MouseDown
        ' Only a left press can begin the double click; any other button is a miss.
        If e.Button = Windows.Forms.MouseButtons.Left Then TimerDb.Enabled = True Else TimerUp_Tick(sender, e)
    End Sub

    Private Sub PicA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicA.Click

    End Sub

    Private Sub PicD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicD.Click

    End Sub

    Private Sub PicE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicE.Click
        ' A click ends the press without a drag.
        PicE.Tag = ""
        TimerUp_Tick(sender, e)
    End Sub

    Private Sub PicE_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicE.MouseMove
        ' DoDragDrop returns only when the drag ends, and MouseMove may arrive while it runs, so Tag
        ' is cleared before the drag starts and one left press starts at most one drag.
        If PicE.Tag = "Y" Then
            PicE.Tag = ""
            PicE.DoDragDrop(PicE.BackgroundImage, DragDropEffects.Move)
        End If
    End Sub

    ''' <summary>
    ''' Showing the dragged image in the drop box marks the hit before TimerA_Tick scores it; the
    ''' next target placement clears it again.
    ''' </summary>
    Private Sub Pe_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Pe.DragDrop
        Pe.BackgroundImage = PicE.BackgroundImage
        TimerA_Tick(sender, e)
    End Sub

    Private Sub Pe_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Pe.DragEnter
        ' Only data holding a Bitmap gets a Move effect; for anything else the effect stays unset
        ' and no drop is offered.
        If e.Data.GetDataPresent(GetType(Bitmap)) Then
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    Private Sub Pe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pe.Paint

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("Http://www.sample-studio.example")
    End Sub

    Private Sub Menu选关ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu选关ToolStripMenuItem.Click

    End Sub


    Private Sub MenuMain_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuMain.ItemClicked

    End Sub

    ''' <summary>
    ''' Jumps to a chosen level: resets the score and baseline to zero, stops every timer and shows
    ''' the button with that level's text. Hiding the game-over label keeps BtLever_Click from
    ''' resetting to level 1.
    ''' </summary>
    Private Sub Menu选关ToolStripMenuItem_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Menu选关ToolStripMenuItem.DropDownItemClicked
        BmyCount = 0
        BmyLever = Val(e.ClickedItem.Tag)
        TimerA.Enabled = False
        TimerUp.Enabled = False
        TimerDb.Enabled = False
        TimerSum.Enabled = False
        Lbw.Text = "0"
        Lbgameover.Visible = False
        BtLever.Text = e.ClickedItem.Text
        BtLever.Visible = True

    End Sub

    Private Sub BtLever_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtLever.TextChanged
        ' Keeps the link centred five pixels under the button after its text changes.
        LinkLabel1.Location = New Point(BtLever.Left + (BtLever.Width - LinkLabel1.Width) / 2, BtLever.Top + BtLever.Height + 5)
    End Sub

    Private Sub BtLever_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtLever.VisibleChanged
        ' The link is shown only while the start button is.
        LinkLabel1.Visible = BtLever.Visible
    End Sub

    ''' <summary>
    ''' Shared border highlight for B to E; A has its own handler because it also starts the hover
    ''' timer.
    ''' </summary>
    Private Sub PicB_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicB.MouseEnter, PicC.MouseEnter, PicD.MouseEnter, PicE.MouseEnter
        CType(sender, PictureBox).BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub PicB_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicB.MouseLeave, PicC.MouseLeave, PicD.MouseLeave, PicE.MouseLeave
        If sender.Parent.RectangleToScreen(sender.Bounds).Contains(MousePosition) Then Exit Sub
        CType(sender, PictureBox).BorderStyle = BorderStyle.None
    End Sub

End Class
