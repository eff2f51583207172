''' <summary>One test a job of ../shared/JOBS.md, then the rules that the jobs rest on.</summary>
Public Class FrmMainTests

    <Fact>
    Public Sub Start()
        ' seen stays Nothing unless the timer handler runs, so the first assertion fails if the
        ' main form never came up. frames gets one digit for each picture that matches a frame.
        Dim seen As String = Nothing, frames As String = ""
        Dim t As New Timer With {.Interval = 300}
        ' A WinForms timer fires only while a message loop is pumping, so this handler runs after
        ' the entry point has shown the main form. Disposing the timer first keeps the checks to a
        ' single pass.
        AddHandler t.Tick, Sub()
                               t.Dispose()
                               Dim f = CType(Application.OpenForms(0), FrmMain)
                               Dim area = Screen.FromControl(f).WorkingArea
                               ' Checks that the form is centred. The left margin is f.Left and
                               ' the right margin is area.Width - f.Left - f.Width, and the two
                               ' differ by area.Width - 2*f.Left - f.Width. For example, a
                               ' 600-pixel form in a 1920-pixel area passes only at Left 660.
                               seen = String.Join("|", f.Visible, f.FormBorderStyle, f.ClientSize.Width = f.ClientSize.Height,
                                   Math.Abs(f.Left * 2 + f.Width - area.Width) < 2 AndAlso Math.Abs(f.Top * 2 + f.Height - area.Height) < 2,
                                   f.ImgContainer.Controls.Count, f.StartNewG.Text, f.BtnPause.Text, f.RBtnEasy.Text & f.RBtnEasy.Checked,
                                   f.RBtnHard.Text, f.LbScore.Text, f.LbLife.Text, f.PrgBar1.Value, f.PrgLifePlus.Value,
                                   f.NfyIcon.Visible AndAlso f.NfyIcon.Icon IsNot Nothing)
                               ' The figures' four frames, in turn: the right one, then the left one.
                               For i = 1 To 4
                                   ' Raising OnTick directly steps the frame timer without waiting
                                   ' for its interval.
                                   Raise(f.TmQ, "OnTick")
                                   For n = 1 To 4
                                       ' Each tick should match exactly one frame per picture,
                                       ' which gives two equal digits per tick and eight in all.
                                       ' Assert.Contains then requires those pairs to follow the
                                       ' cycle from any starting frame, as in "33441122".
                                       If Shows(f.PicQ2.Image, "小人" & n) Then frames &= n
                                       If Shows(f.PicQ1.Image, "小人" & n & "左") Then frames &= n
                                   Next
                               Next
                               ' Closing the main form ends the message loop, so the Invoke call
                               ' returns and the assertions below run.
                               f.Close()
                           End Sub
        t.Start()
        ' Runs the program's own entry point with one argument, an empty string array, and blocks
        ' until the form closes.
        GetType(FrmMain).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        ' Expected at start: the form is visible, borderless, square and centred, with nine
        ' squares. It shows its start captions with Easy checked, a life bar at 300 (three lives
        ' of 100), an empty bonus bar, and a tray icon that has an image.
        Assert.Equal("True|None|True|True|9|开始游戏|暂停|简单True|困难|得分:|生命:|300|0|True", seen)
        Assert.Equal(8, frames.Length)
        Assert.Contains(frames, "1122334411223344")
    End Sub

    ''' <summary>
    ''' Unchecking Hard leaves Easy selected, as Start shows it checked by default.
    ''' </summary>
    <Theory, InlineData(True, 750), InlineData(False, 500)>
    Public Sub NewGame(easy As Boolean, interval As Integer)
        Using f = Open()
            f.RBtnHard.Checked = Not easy
            f.StartNewG.PerformClick()
            Assert.True(f.Tm1.Enabled)
            Assert.Equal(interval, f.Tm1.Interval)
            Assert.True(f.BtnPause.Enabled)
            Assert.All(Squares(f), Sub(p) Assert.True(Shows(p.Image, "BackgroundImg")))
        End Using
    End Sub

    <Fact>
    Public Sub NewGameDuringGame()
        Using f = Open()
            f.StartNewG.PerformClick()
            ' Sets up a game with one life lost (200) and one click credit, so both can be checked
            ' after the box is cancelled.
            Play.Hit(f)
            Play.Miss(f)
            Dim figure = Array.Find(Squares(f), Function(p) Shows(p.Image, "SleepyImg"))
            ' Arms a polling timer before the click. The box is modal, so PerformClick returns
            ' only after it is answered, and the timer fires inside the box's own message loop.
            Dim boxes = Answer(f, "Cancel")
            f.StartNewG.PerformClick()
            ' Ticking False shows the game timer was stopped while the box was open. Cancel
            ' restarts it and keeps the old life and credit.
            Assert.Equal(("放弃进度", "你想放弃当前进度开始新游戏吗？", False), Assert.Single(boxes))
            Assert.True(f.Tm1.Enabled)
            Assert.Equal(200, f.PrgBar1.Value)
            Assert.Equal(1, f.PrgLifePlus.Value)

            ' While paused the box is asked too, and Cancel leaves the game paused.
            f.BtnPause.PerformClick()
            boxes = Answer(f, "Cancel")
            f.StartNewG.PerformClick()
            Assert.Equal("放弃进度", Assert.Single(boxes).Title)
            Assert.False(f.Tm1.Enabled)
            Assert.Equal("继续", f.BtnPause.Text)

            ' Switching to Hard before answering OK shows that the new game reads the mode chosen
            ' at that moment.
            f.RBtnHard.Checked = True
            boxes = Answer(f, "OK")
            f.StartNewG.PerformClick()
            Assert.Equal("放弃进度", Assert.Single(boxes).Title)
            Assert.True(f.Tm1.Enabled)
            Assert.Equal(500, f.Tm1.Interval)
            Assert.Equal(300, f.PrgBar1.Value)
            Assert.Equal(0, f.PrgLifePlus.Value)
            ' The old game's figure and click credit are gone: its square is a miss, and the
            ' next life is lost on the fifth tick.
            Raise(figure, "OnClick")
            For i = 1 To 5
                Tick(f)
            Next
            Assert.Equal("得分: 0", f.LbScore.Text)
            ' The 100 is 300 less one life for the click on the stale square and one for the idle
            ' figure.
            Assert.Equal(100, f.PrgBar1.Value)
        End Using
    End Sub

    ''' <summary>A figure left unclicked costs a life on the third idle tick, and again three ticks later.</summary>
    <Fact>
    Public Sub Ticks()
        Using f = Open()
            f.StartNewG.PerformClick()
            Tick(f)
            Assert.Single(Squares(f), Function(p) Shows(p.Image, "SleepyImg"))
            Assert.Equal(8, Array.FindAll(Squares(f), Function(p) Shows(p.Image, "BackgroundImg")).Length)
            ' The score label gains its number on the first tick; before that it reads as in
            ' Start.
            Assert.Equal("得分: 0", f.LbScore.Text)
            Tick(f)
            ' The second tick clears the figure without costing a life; the loss comes on the
            ' third tick.
            Assert.All(Squares(f), Sub(p) Assert.True(Shows(p.Image, "BackgroundImg")))
            Assert.Equal(300, f.PrgBar1.Value)
            Tick(f)
            Assert.Equal(200, f.PrgBar1.Value)
            Tick(f)
            Tick(f)
            Assert.Equal(200, f.PrgBar1.Value)
            Tick(f)
            ' After ticks four and five pass without loss, the sixth costs the next life, three
            ' ticks after the first.
            Assert.Equal(100, f.PrgBar1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub Hit()
        Using f = Open()
            f.StartNewG.PerformClick()
            Dim square = Figure(f)
            Raise(square, "OnClick")
            Assert.True(Shows(square.Image, "KickedImg"))
            ' A hit shows the kicked image and adds one click credit without touching the life
            ' bar.
            Assert.Equal(1, f.PrgLifePlus.Value)
            Assert.Equal(300, f.PrgBar1.Value)
            ' A second click on the same square adds no further credit.
            Raise(square, "OnClick")
            Assert.Equal(1, f.PrgLifePlus.Value)
            Tick(f)
            ' The score label is updated on the tick, not on the click.
            Assert.Equal("得分: 1", f.LbScore.Text)
            ' After the tick no square holds a figure to hit, so none of these clicks adds credit.
            Array.ForEach(Squares(f), Sub(p) Raise(p, "OnClick"))
            Assert.Equal(1, f.PrgLifePlus.Value)
        End Using
    End Sub

    <Fact>
    Public Sub Miss()
        Using f = Open()
            f.StartNewG.PerformClick()
            Play.Miss(f)
            Assert.Equal(200, f.PrgBar1.Value)
            Assert.Equal(0, f.PrgLifePlus.Value)
        End Using
    End Sub

    ''' <summary>Three lives: the game goes on after two misses and ends on the tick after the third.</summary>
    <Fact>
    Public Sub GameOver()
        Using f = Open()
            f.StartNewG.PerformClick()
            Play.Hit(f)
            ' After one hit and two misses the life bar is at 100; the next tick shows that the
            ' game runs on with a life left.
            Play.Miss(f)
            Play.Miss(f)
            Tick(f)
            Assert.True(f.Tm1.Enabled)
            ' Armed before the third miss so that the Game Over box is caught on the tick that
            ' follows.
            Dim boxes = Answer(f, "OK")
            Play.Miss(f)
            Raise(Array.Find(Squares(f), Function(p) Not Shows(p.Image, "SleepyImg")), "OnClick")
            Tick(f)
            ' The score of 1 comes from the single hit. Ticking False means the game timer was
            ' already stopped when the box opened.
            Assert.Equal(("Game Over！", "游戏结束,得分:1", False), Assert.Single(boxes))
            Assert.All(Squares(f), Sub(p) Assert.True(Shows(p.Image, "SleepyImg")))
            Assert.False(f.Tm1.Enabled)
            Assert.False(f.BtnPause.Enabled)
            ' After the box the form is back in its start state: the score label has no number,
            ' the life bar is full, the bonus bar is empty and every square is asleep.
            Assert.Equal("得分:", f.LbScore.Text)
            Assert.Equal(300, f.PrgBar1.Value)
            Assert.Equal(0, f.PrgLifePlus.Value)
            ' A game after Game Over starts fresh, so the idle figure costs a life on the third
            ' tick again.
            f.StartNewG.PerformClick()
            Tick(f)
            Assert.Equal("得分: 0", f.LbScore.Text)
            Tick(f)
            Tick(f)
            Assert.Equal(200, f.PrgBar1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub PauseAndContinue()
        Using f = Open()
            f.StartNewG.PerformClick()
            Tick(f)
            f.BtnPause.PerformClick()
            Assert.Equal("继续", f.BtnPause.Text)
            Assert.False(f.Tm1.Enabled)
            ' Pausing covers every square; continuing clears the board again.
            Assert.All(Squares(f), Sub(p) Assert.True(Shows(p.Image, "SleepyImg")))
            f.BtnPause.PerformClick()
            Assert.Equal("暂停", f.BtnPause.Text)
            Assert.True(f.Tm1.Enabled)
            Assert.All(Squares(f), Sub(p) Assert.True(Shows(p.Image, "BackgroundImg")))
            Array.ForEach(Squares(f), Sub(p) Raise(p, "OnClick"))
            ' The figure shown before pausing is gone after continuing, so these clicks give no
            ' credit.
            Assert.Equal(0, f.PrgLifePlus.Value)
        End Using
    End Sub

    ''' <summary>
    ''' Hiding also removes the taskbar button, and BtnHide's caption switches between the two
    ''' actions.
    ''' </summary>
    Private Shared Sub AssertShown(f As FrmMain, shown As Boolean)
        Assert.Equal(shown, f.Visible)
        Assert.Equal(shown, f.ShowInTaskbar)
        Assert.Equal(If(shown, "隐藏到托盘区", "显示主界面"), f.BtnHide.Text)
    End Sub

    ''' <summary>The game goes on after hiding and showing; the timer starts only while a game runs unpaused.</summary>
    <Fact>
    Public Sub HideToTrayAndShowAgain()
        Dim doubleClick As New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)
        Using f = Open()
            f.StartNewG.PerformClick()
            Play.Hit(f)
            ' This polling timer keeps running until a box appears or the form is disposed. An
            ' empty list later therefore means no Game Over box came up while the window was
            ' hidden and shown.
            Dim over = Answer(f, "OK")
            f.BtnHideBar.PerformClick()
            AssertShown(f, False)
            Assert.False(f.Tm1.Enabled)
            ' The tray double-click is raised with a click count of 2, as a real double-click
            ' would carry.
            Raise(f.NfyIcon, "OnMouseDoubleClick", doubleClick)
            AssertShown(f, True)
            Assert.True(f.Tm1.Enabled)
            f.BtnHide.PerformClick()
            AssertShown(f, False)
            Assert.False(f.Tm1.Enabled)
            f.BtnHide.PerformClick()
            AssertShown(f, True)
            Assert.True(f.Tm1.Enabled)
            Tick(f)
            Assert.Empty(over)
            ' The score of 1 survives the hide-and-show round trip.
            Assert.Equal("得分: 1", f.LbScore.Text)
            ' A paused game stays paused.
            f.BtnPause.PerformClick()
            f.BtnHideBar.PerformClick()
            Raise(f.NfyIcon, "OnMouseDoubleClick", doubleClick)
            Assert.False(f.Tm1.Enabled)
            f.BtnHide.PerformClick()
            f.BtnHide.PerformClick()
            Assert.False(f.Tm1.Enabled)
        End Using
        ' With no game running, no way of showing the window starts the timer. BtnHide also
        ' restores a window hidden through BtnHideBar.
        Using f = Open()
            f.BtnHide.PerformClick()
            Raise(f.NfyIcon, "OnMouseDoubleClick", doubleClick)
            AssertShown(f, True)
            Assert.False(f.Tm1.Enabled)
            f.BtnHideBar.PerformClick()
            f.BtnHide.PerformClick()
            AssertShown(f, True)
            Assert.False(f.Tm1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Help()
        Using f = Open()
            Dim boxes = Answer(f, "OK")
            f.BtnHelp.PerformClick()
            Assert.Equal("帮助", Assert.Single(boxes).Title)
            Assert.Contains("每得25分加一条命", boxes(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub About()
        Using f = Open()
            Dim boxes = Answer(f, "OK")
            f.BtnAbout.PerformClick()
            Assert.Equal("关于", Assert.Single(boxes).Title)
            Assert.StartsWith("制作：", boxes(0).Text)
        End Using
    End Sub

    ''' <summary>Cancel starts the timer again only while a game runs unpaused; OK closes the window.</summary>
    <Fact>
    Public Sub Quit()
        Using f = Open()
            f.StartNewG.PerformClick()
            Dim boxes = Answer(f, "Cancel")
            f.BtnClose.PerformClick()
            ' The exit box opens with the game timer stopped; Cancel restarts it because a game is
            ' running unpaused.
            Assert.Equal(("退出", "确定退出游戏吗？", False), Assert.Single(boxes))
            Assert.True(f.Tm1.Enabled)
            ' A paused game stays paused.
            f.BtnPause.PerformClick()
            Answer(f, "Cancel")
            f.BtnClose.PerformClick()
            Assert.False(f.Tm1.Enabled)
            Answer(f, "Cancel")
            ' BtnQuit asks the same exit question as BtnClose.
            f.BtnQuit.PerformClick()
            Assert.False(f.Tm1.Enabled)
            Answer(f, "OK")
            f.BtnQuit.PerformClick()
            ' OK closes the shown modeless form, which disposes it.
            Assert.True(f.IsDisposed)
        End Using
        Using f = Open()
            Dim boxes = Answer(f, "Cancel")
            f.BtnQuit.PerformClick()
            Assert.Equal("退出", Assert.Single(boxes).Title)
            Assert.False(f.Tm1.Enabled)
            Assert.True(f.Visible)
            Answer(f, "OK")
            f.BtnClose.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Theory>
    <InlineData("BtnClose", "BtnGround")>
    <InlineData("BtnHideBar", "HideInBarImg")>
    <InlineData("StartNewG", "BtnModeImg")>
    <InlineData("BtnPause", "BtnModeImg")>
    Public Sub ButtonFeedback(name As String, image As String)
        Using f = Open()
            ' f.Controls(name) searches only the form's direct children, so each named button must
            ' sit directly on the form.
            Dim b = CType(f.Controls(name), Button)
            Raise(b, "OnMouseHover")
            Assert.True(Shows(b.Image, image & "2"))
            Raise(b, "OnMouseLeave")
            Assert.True(Shows(b.Image, image))
            ' A press at (1,1), inside the button, shows the pressed image.
            Raise(b, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Assert.True(Shows(b.Image, image & "3"))
            ' Released outside the button, so that it is no click.
            Raise(b, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, -1, -1, 0))
            Assert.True(Shows(b.Image, image))
        End Using
    End Sub

    ''' <summary>Every 25th hit empties the bonus bar and gives a life, but never a fourth one.</summary>
    <Fact>
    Public Sub EveryTwentyFifthHitGivesALifeUpToThree()
        Using f = Open()
            f.StartNewG.PerformClick()
            ' A miss first, so that there is a lost life for the 25th hit to restore.
            Play.Miss(f)
            For i = 1 To 24
                Play.Hit(f)
            Next
            Assert.Equal(24, f.PrgLifePlus.Value)
            Assert.Equal(200, f.PrgBar1.Value)
            ' The 25th hit empties the bonus bar (24 to 0) and restores the life bar (200 to 300).
            Play.Hit(f)
            Assert.Equal(0, f.PrgLifePlus.Value)
            Assert.Equal(300, f.PrgBar1.Value)
            For i = 1 To 25
                Play.Hit(f)
            Next
            ' Another 25 hits empty the bonus bar again, but the life bar stays at 300.
            Assert.Equal(0, f.PrgLifePlus.Value)
            Assert.Equal(300, f.PrgBar1.Value)
            Dim boxes = Answer(f, "OK")
            ' Three misses take 300 down to 0, and the next tick ends the game, so no fourth life
            ' was stored.
            For i = 1 To 3
                Play.Miss(f)
            Next
            Tick(f)
            Assert.Equal("Game Over！", Assert.Single(boxes).Title)
        End Using
    End Sub

    <Fact>
    Public Sub LifeBarStopsAtZero()
        Using f = Open()
            f.StartNewG.PerformClick()
            Dim square = Figure(f)
            ' No tick comes between these four misses: 300, 200, 100, 0, and the fourth leaves the
            ' bar at 0 instead of going below it.
            For i = 1 To 4
                Raise(Array.Find(Squares(f), Function(p) p IsNot square), "OnClick")
            Next
            Assert.Equal(0, f.PrgBar1.Value)
        End Using
    End Sub

    ''' <summary>Clicks between games, while paused and while hidden neither score, cost a life nor add click credit.</summary>
    <Fact>
    Public Sub ClicksOutsideAGameCountForNothing()
        Using f = Open()
            ' Clicks before any game has started.
            Array.ForEach(Squares(f), Sub(p) Raise(p, "OnClick"))
            f.StartNewG.PerformClick()
            ' Ticks once after the new game to place a figure, which the first tick does.
            Figure(f)
            f.BtnPause.PerformClick()
            Array.ForEach(Squares(f), Sub(p) Raise(p, "OnClick"))
            f.BtnPause.PerformClick()
            ' Hiding stops Tm1, but Tick raises OnTick directly, so the game still advances below.
            f.BtnHideBar.PerformClick()
            Array.ForEach(Squares(f), Sub(p) Raise(p, "OnClick"))
            Assert.Equal(300, f.PrgBar1.Value)
            Assert.Equal(0, f.PrgLifePlus.Value)
            Tick(f)
            Assert.Equal("得分: 0", f.LbScore.Text)
            ' The figure left unclicked costs a life on the third tick.
            Tick(f)
            ' This is the third tick since the game started, counting the one inside Figure, so
            ' the unclicked figure costs one life.
            Assert.Equal(200, f.PrgBar1.Value)
        End Using
    End Sub
End Class
