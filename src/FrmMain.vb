''' <summary>
''' Runs a game in which a figure appears on one of nine picture boxes and the player clicks it
''' before it goes. Tm1 drives the board: each tick may cost a life for idle play, picks a random
''' square, and blanks the board on every second tick. Each square's click handler compares its own
''' index with RndNumber to score a hit or take a life. Lives live in LifeNumber and are mirrored by
''' PrgBar1 at 100 per life, and every 25 hits restore one up to three. BtnPause's Enabled and Text
''' serve as the running and paused flags that every handler reads before it restarts Tm1, and TmQ
''' separately animates two decorative figures.
''' </summary>
Public Class FrmMain
    ''' <summary>
    ''' The path is relative to the application folder and is joined to it by plain concatenation,
    ''' so it keeps its leading backslash.
    ''' </summary>
    Public Const AudioFile1 As String = "\Resources\Kick.wav"
    ''' <summary>
    ''' These are Doubles because the idle check in Tm1_Tick moves CheckClickNumber in steps of 0.5
    ''' toward ClickNumber, and each click moves ClickNumber up by 1.
    ''' </summary>
    Private ClickNumber, CheckClickNumber As Double
    ''' <summary>
    ''' RndNumber is the square that the latest tick picked, from 1 to 9, or 0 when no square can
    ''' score. PicQNumber is the TmQ frame, from 1 to 4, and Imagestatus toggles between 0 and 1 on
    ''' each tick.
    ''' </summary>
    Private Imagestatus, RndNumber, PicQNumber As Long
    ''' <summary>
    ''' LifeNumber runs from 0 to 3 and moves together with PrgBar1 at 100 per life. LifePlusNumber
    ''' counts the hits made toward the next bonus life.
    ''' </summary>
    Private ScoreNumber, LifeNumber, LifePlusNumber, CountNumber As Long

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Tm1.Enabled = False
        ' Tm1 is stopped before the modal box opens so the board does not advance, and cannot cost
        ' lives, while the player decides.
        Select Case MsgBox("确定退出游戏吗？", MsgBoxStyle.OkCancel, "退出")
            Case MsgBoxResult.Ok
                Close()
            Case Else
                ' BtnPause.Enabled is set on start and cleared on game over, so it serves as the
                ' game-running flag; its text 暂停 means the game is not paused. The timer restarts
                ' only when both hold.
                If Me.BtnPause.Enabled = True And Me.BtnPause.Text = "暂停" Then
                    Tm1.Enabled = True
                End If
        End Select
    End Sub

    Private Sub BtnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHelp.Click
        MsgBox("菜单：点击‘新游戏’开始游戏；‘暂停/继续’选择暂停或继续游戏；‘隐藏到托盘区’隐藏到托盘，双击显示主界面；‘退出’退出游戏," & vbLf & "玩法：开始游戏后用鼠标左键单击出现小人的位置，点对加一分，点错或者没点减生命。每次小人出来1.5秒(容易)/1秒（困难），一共3条命，每得25分加一条命，但不超过3条命！", MsgBoxStyle.OkOnly, "帮助")
    End Sub

    Private Sub BtnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAbout.Click
        MsgBox("制作：ExampleDev" & vbLf & "联系邮箱：dev@mail.example", MsgBoxStyle.OkOnly, "关于")
    End Sub

    Private Sub Tm1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tm1.Tick
        '没有点击时生命减一
        If CheckClickNumber < ClickNumber Then
            CheckClickNumber = CheckClickNumber + 0.5
        Else
            ' Setting ClickNumber one step past CheckClickNumber restarts the two-tick grace
            ' period instead of taking a life again on the next tick.
            ClickNumber = CheckClickNumber + 1
            ' The bar value is the guard, so once the bar is empty LifeNumber stops at 0 and does
            ' not go negative.
            If PrgBar1.Value > 0 Then
                LifeNumber = LifeNumber - 1
                PrgBar1.Value = PrgBar1.Value - 100
            End If
        End If

        ' Randomize reseeds from the system timer before each draw.
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so this gives a whole number from
        ' 1 to 9, one per square.
        RndNumber = Int(Rnd() * 9 + 1)
        Select Case RndNumber
            Case 1 To 9
                Select Case RndNumber
                    Case 1
                        PicBox1.Image = My.Resources.SleepyImg
                    Case 2
                        PicBox2.Image = My.Resources.SleepyImg
                    Case 3
                        PicBox3.Image = My.Resources.SleepyImg
                    Case 4
                        PicBox4.Image = My.Resources.SleepyImg
                    Case 5
                        PicBox5.Image = My.Resources.SleepyImg
                    Case 6
                        PicBox6.Image = My.Resources.SleepyImg
                    Case 7
                        PicBox7.Image = My.Resources.SleepyImg
                    Case 8
                        PicBox8.Image = My.Resources.SleepyImg
                    Case 9
                        PicBox9.Image = My.Resources.SleepyImg
                End Select
            Case Else
                MsgBox("运行错误！", MsgBoxStyle.OkOnly, "运行错误")
        End Select

        CountNumber = CountNumber + 1

        ' The score label is refreshed only here, so a hit shows on the board at the next tick and
        ' not when it is clicked.
        LbScore.Text = "得分:" & Str(ScoreNumber)
        ' Imagestatus alternates between 0 and 1. On a tick where it was 0, the square just drawn
        ' stays up for one interval. On the next tick a new square is drawn and then cleared at
        ' once with the rest, so the board is blank for one interval, and RndNumber is cleared so
        ' that no square scores on it.
        If Imagestatus = 1 Then
            Imagestatus = 0
            RndNumber = 0
            PicBox1.Image = My.Resources.BackgroundImg
            PicBox2.Image = My.Resources.BackgroundImg
            PicBox3.Image = My.Resources.BackgroundImg
            PicBox4.Image = My.Resources.BackgroundImg
            PicBox5.Image = My.Resources.BackgroundImg
            PicBox6.Image = My.Resources.BackgroundImg
            PicBox7.Image = My.Resources.BackgroundImg
            PicBox8.Image = My.Resources.BackgroundImg
            PicBox9.Image = My.Resources.BackgroundImg
        Else
            Imagestatus = 1
        End If

        ' Lives are checked only here. A miss that drops LifeNumber to 0 ends the game at the next
        ' tick, and until then further misses cost nothing because the bar is already empty.
        If LifeNumber < 1 Then
            '游戏结束
            PicBox1.Image = My.Resources.SleepyImg
            PicBox2.Image = My.Resources.SleepyImg
            PicBox3.Image = My.Resources.SleepyImg
            PicBox4.Image = My.Resources.SleepyImg
            PicBox5.Image = My.Resources.SleepyImg
            PicBox6.Image = My.Resources.SleepyImg
            PicBox7.Image = My.Resources.SleepyImg
            PicBox8.Image = My.Resources.SleepyImg
            PicBox9.Image = My.Resources.SleepyImg
            ' The timer is stopped before the result box opens so that no tick runs while it is on
            ' screen.
            Tm1.Enabled = False
            MsgBox("游戏结束,得分:" & ScoreNumber, MsgBoxStyle.OkOnly, "Game Over！")
            ' Disabling BtnPause with the 暂停 caption marks that no game is running.
            ' StartNewG_Click checks this flag, and the hide, show and quit handlers use it to
            ' leave Tm1 off.
            Me.BtnPause.Text = "暂停"
            Me.BtnPause.Enabled = False
            ' StartNewG relies on this reset of the score, both bars and the click credit when it
            ' starts a game while none runs. LifeNumber stays at 0 until the next start sets it to 3.
            ScoreNumber = 0
            RndNumber = 0
            ClickNumber = 1
            CheckClickNumber = 0
            Me.LbScore.Text = "得分:"
            PrgBar1.Value = 300
            PrgLifePlus.Value = 0
            LifePlusNumber = 0
        End If
    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初始化
        ClickNumber = 1
        ' With PicQNumber at 1, the first TmQ tick shows frame 2.
        PicQNumber = 1
        CheckClickNumber = 0
        Imagestatus = 0
        RndNumber = 0
        ScoreNumber = 0
        ' LifeNumber stays 0 until StartNewG_Click sets it to 3 for a game.
        LifeNumber = 0
        LifePlusNumber = 0
        CountNumber = 0
    End Sub

    ''' <summary>
    ''' Mono raises Load again each time ShowInTaskbar recreates the window, which would reset a
    ''' running game on hide and show. It is passed on once, as on Windows.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' A Static local keeps its value between calls on this form instance, so only the first
        ' call reaches MyBase.OnLoad.
        Static loaded As Boolean
        If Not loaded Then
            loaded = True
            MyBase.OnLoad(e)
        End If
    End Sub

    ''' <summary>
    ''' Mono's NotifyIcon does not join the components container that it is given, so the form's
    ''' Dispose misses it and its finalizer fails at exit. It is disposed with the form here.
    ''' </summary>
    Private Sub FrmMain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        NfyIcon.Dispose()
    End Sub

    Private Sub BtnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPause.Click
        ' The caption is the pause state. 暂停 means running, so a click here pauses, and 继续 means
        ' paused, so a click here resumes.
        If BtnPause.Text = "暂停" Then
            BtnPause.Text = "继续"
            ' While paused every square shows the sleepy figure, which also hides which square was
            ' active.
            PicBox1.Image = My.Resources.SleepyImg
            PicBox2.Image = My.Resources.SleepyImg
            PicBox3.Image = My.Resources.SleepyImg
            PicBox4.Image = My.Resources.SleepyImg
            PicBox5.Image = My.Resources.SleepyImg
            PicBox6.Image = My.Resources.SleepyImg
            PicBox7.Image = My.Resources.SleepyImg
            PicBox8.Image = My.Resources.SleepyImg
            PicBox9.Image = My.Resources.SleepyImg
            Tm1.Enabled = False
        Else
            BtnPause.Text = "暂停"
            ' RndNumber is cleared so that the square shown before the pause cannot score after
            ' resuming. The board stays blank until the next tick picks a square.
            RndNumber = 0
            PicBox1.Image = My.Resources.BackgroundImg
            PicBox2.Image = My.Resources.BackgroundImg
            PicBox3.Image = My.Resources.BackgroundImg
            PicBox4.Image = My.Resources.BackgroundImg
            PicBox5.Image = My.Resources.BackgroundImg
            PicBox6.Image = My.Resources.BackgroundImg
            PicBox7.Image = My.Resources.BackgroundImg
            PicBox8.Image = My.Resources.BackgroundImg
            PicBox9.Image = My.Resources.BackgroundImg
            Tm1.Enabled = True
        End If
    End Sub

    Private Sub StartNewG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartNewG.Click
        ' A disabled BtnPause means no game is running, so a new one starts at once with no
        ' prompt.
        If BtnPause.Enabled = False Then
            If RBtnEasy.Checked = True Then
                ' The figure is up for one interval and the board is blank for the next. At 750 ms
                ' that makes a 1.5 s cycle, and the 500 ms of the other branch makes 1 s, which
                ' matches the help text.
                Tm1.Interval = 750
                CountNumber = 0
                ' Three lives agree with the PrgBar1 value of 300 that game over and the Ok branch
                ' below both set.
                LifeNumber = 3
                BtnPause.Text = "暂停"
                BtnPause.Enabled = True
                Tm1.Enabled = True
                PicBox1.Image = My.Resources.BackgroundImg
                PicBox2.Image = My.Resources.BackgroundImg
                PicBox3.Image = My.Resources.BackgroundImg
                PicBox4.Image = My.Resources.BackgroundImg
                PicBox5.Image = My.Resources.BackgroundImg
                PicBox6.Image = My.Resources.BackgroundImg
                PicBox7.Image = My.Resources.BackgroundImg
                PicBox8.Image = My.Resources.BackgroundImg
                PicBox9.Image = My.Resources.BackgroundImg
            Else
                Tm1.Interval = 500
                CountNumber = 0
                LifeNumber = 3
                BtnPause.Text = "暂停"
                BtnPause.Enabled = True
                Tm1.Enabled = True
                PicBox1.Image = My.Resources.BackgroundImg
                PicBox2.Image = My.Resources.BackgroundImg
                PicBox3.Image = My.Resources.BackgroundImg
                PicBox4.Image = My.Resources.BackgroundImg
                PicBox5.Image = My.Resources.BackgroundImg
                PicBox6.Image = My.Resources.BackgroundImg
                PicBox7.Image = My.Resources.BackgroundImg
                PicBox8.Image = My.Resources.BackgroundImg
                PicBox9.Image = My.Resources.BackgroundImg
            End If
        Else
            ' The board is stopped while the confirm box is open. Cancel resumes the same game, or
            ' leaves it paused.
            Tm1.Enabled = False
            Select Case MsgBox("你想放弃当前进度开始新游戏吗？", MsgBoxStyle.OkCancel, "放弃进度")
                Case MsgBoxResult.Ok
                    ' This is the same reset that game over performs in Tm1_Tick, done here
                    ' because the running game never reached it.
                    ScoreNumber = 0
                    RndNumber = 0
                    ClickNumber = 1
                    CheckClickNumber = 0
                    PrgBar1.Value = 300
                    PrgLifePlus.Value = 0
                    LifePlusNumber = 0
                    If RBtnEasy.Checked = True Then
                        Tm1.Interval = 750
                        CountNumber = 0
                        LifeNumber = 3
                        BtnPause.Text = "暂停"
                        BtnPause.Enabled = True
                        Tm1.Enabled = True
                        PicBox1.Image = My.Resources.BackgroundImg
                        PicBox2.Image = My.Resources.BackgroundImg
                        PicBox3.Image = My.Resources.BackgroundImg
                        PicBox4.Image = My.Resources.BackgroundImg
                        PicBox5.Image = My.Resources.BackgroundImg
                        PicBox6.Image = My.Resources.BackgroundImg
                        PicBox7.Image = My.Resources.BackgroundImg
                        PicBox8.Image = My.Resources.BackgroundImg
                        PicBox9.Image = My.Resources.BackgroundImg
                    Else
                        Tm1.Interval = 500
                        CountNumber = 0
                        LifeNumber = 3
                        BtnPause.Text = "暂停"
                        BtnPause.Enabled = True
                        Tm1.Enabled = True
                        PicBox1.Image = My.Resources.BackgroundImg
                        PicBox2.Image = My.Resources.BackgroundImg
                        PicBox3.Image = My.Resources.BackgroundImg
                        PicBox4.Image = My.Resources.BackgroundImg
                        PicBox5.Image = My.Resources.BackgroundImg
                        PicBox6.Image = My.Resources.BackgroundImg
                        PicBox7.Image = My.Resources.BackgroundImg
                        PicBox8.Image = My.Resources.BackgroundImg
                        PicBox9.Image = My.Resources.BackgroundImg
                    End If
                Case Else
                    ' Tm1 restarts only if the game was not paused before the box opened.
                    If BtnPause.Text = "暂停" Then
                        Tm1.Enabled = True
                    End If
            End Select
        End If
    End Sub

    Private Sub BtnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHide.Click
        ' The caption holds the hidden or shown state. BtnHideBar_Click and
        ' NfyIcon_MouseDoubleClick set it too, so the next click here does the opposite.
        If BtnHide.Text = "隐藏到托盘区" Then
            ' Hiding always stops the game clock, so no lives are lost while the window is out of
            ' sight.
            Tm1.Enabled = False
            NfyIcon.Text = "双击以显示主界面"
            BtnHide.Text = "显示主界面"
            Me.ShowInTaskbar = False
            Me.Visible = False
        Else
            NfyIcon.Text = "WakeUp"
            BtnHide.Text = "隐藏到托盘区"
            Me.ShowInTaskbar = True
            Me.Visible = True
            ' On show, Tm1 restarts only for a running game that is not paused, so a paused or
            ' finished game stays as it was.
            If Me.BtnPause.Enabled = True And Me.BtnPause.Text = "暂停" Then
                Tm1.Enabled = True
            End If
        End If
    End Sub

    Private Sub PicBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBox1.Click
        ' Only clicks while the timer runs add credit, so clicks made while paused, hidden or
        ' between games don't.
        If Tm1.Enabled = True Then
            ClickNumber = ClickNumber + 1
            ' A hit is judged only by RndNumber, the square picked by the latest tick. It is cleared
            ' once that figure is hit or the board is blank.
            If RndNumber = 1 Then
                ScoreNumber = ScoreNumber + 1
                PlayBackgroundSoundFile1()
                ' LifePlusNumber counts hits since the last bonus and drives PrgLifePlus directly.
                LifePlusNumber = LifePlusNumber + 1
                PrgLifePlus.Value = LifePlusNumber
                ' On the 25th hit, Mod gives 0. With LifeNumber at 2, it rises to 3 and the bar
                ' from 200 to 300. The counter also resets when lives are already at 3, so that
                ' bonus is lost, not saved.
                If (LifePlusNumber Mod 25) = 0 Then
                    PrgLifePlus.Value = 0
                    LifePlusNumber = 0
                    If LifeNumber < 3 Then
                        LifeNumber = LifeNumber + 1
                        PrgBar1.Value = PrgBar1.Value + 100
                    End If
                End If
                ' The kicked image stays until the next tick draws over it or blanks the board.
                PicBox1.Image = My.Resources.KickedImg
                ' Clearing RndNumber makes a second click on the same square count as a miss and
                ' take a life.
                RndNumber = 0
            Else
                ' A miss takes one life only while the bar has one left. For example, at 100 the
                ' bar goes to 0 and LifeNumber to 0, and the game ends at the next tick.
                If PrgBar1.Value > 0 Then
                    PrgBar1.Value = PrgBar1.Value - 100
                    LifeNumber = LifeNumber - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler works like PicBox1_Click, but for square 2: it scores when RndNumber is 2, and
    ''' any other value costs a life.
    ''' </summary>
    Private Sub PicBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBox2.Click
        If Tm1.Enabled = True Then
            ClickNumber = ClickNumber + 1
            If RndNumber = 2 Then
                ScoreNumber = ScoreNumber + 1
                PlayBackgroundSoundFile1()
                LifePlusNumber = LifePlusNumber + 1
                PrgLifePlus.Value = LifePlusNumber
                If (LifePlusNumber Mod 25) = 0 Then
                    PrgLifePlus.Value = 0
                    LifePlusNumber = 0
                    If LifeNumber < 3 Then
                        LifeNumber = LifeNumber + 1
                        PrgBar1.Value = PrgBar1.Value + 100
                    End If
                End If
                PicBox2.Image = My.Resources.KickedImg
                RndNumber = 0
            Else
                If PrgBar1.Value > 0 Then
                    PrgBar1.Value = PrgBar1.Value - 100
                    LifeNumber = LifeNumber - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler is the same as PicBox1_Click, but for square 3.
    ''' </summary>
    Private Sub PicBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBox3.Click
        If Tm1.Enabled = True Then
            ClickNumber = ClickNumber + 1
            If RndNumber = 3 Then
                ScoreNumber = ScoreNumber + 1
                PlayBackgroundSoundFile1()
                LifePlusNumber = LifePlusNumber + 1
                PrgLifePlus.Value = LifePlusNumber
                If (LifePlusNumber Mod 25) = 0 Then
                    PrgLifePlus.Value = 0
                    LifePlusNumber = 0
                    If LifeNumber < 3 Then
                        LifeNumber = LifeNumber + 1
                        PrgBar1.Value = PrgBar1.Value + 100
                    End If
                End If
                PicBox3.Image = My.Resources.KickedImg
                RndNumber = 0
            Else
                If PrgBar1.Value > 0 Then
                    PrgBar1.Value = PrgBar1.Value - 100
                    LifeNumber = LifeNumber - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler is the same as PicBox1_Click, but for square 4.
    ''' </summary>
    Private Sub PicBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBox4.Click
        If Tm1.Enabled = True Then
            ClickNumber = ClickNumber + 1
            If RndNumber = 4 Then
                ScoreNumber = ScoreNumber + 1
                PlayBackgroundSoundFile1()
                LifePlusNumber = LifePlusNumber + 1
                PrgLifePlus.Value = LifePlusNumber
                If (LifePlusNumber Mod 25) = 0 Then
                    PrgLifePlus.Value = 0
                    LifePlusNumber = 0
                    If LifeNumber < 3 Then
                        LifeNumber = LifeNumber + 1
                        PrgBar1.Value = PrgBar1.Value + 100
                    End If
                End If
                PicBox4.Image = My.Resources.KickedImg
                RndNumber = 0
            Else
                If PrgBar1.Value > 0 Then
                    PrgBar1.Value = PrgBar1.Value - 100
                    LifeNumber = LifeNumber - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler is the same as PicBox1_Click, but for square 5.
    ''' </summary>
    Private Sub PicBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBox5.Click
        If Tm1.Enabled = True Then
            ClickNumber = ClickNumber + 1
            If RndNumber = 5 Then
                ScoreNumber = ScoreNumber + 1
                PlayBackgroundSoundFile1()
                LifePlusNumber = LifePlusNumber + 1
                PrgLifePlus.Value = LifePlusNumber
                If (LifePlusNumber Mod 25) = 0 Then
                    PrgLifePlus.Value = 0
                    LifePlusNumber = 0
                    If LifeNumber < 3 Then
                        LifeNumber = LifeNumber + 1
                        PrgBar1.Value = PrgBar1.Value + 100
                    End If
                End If
                PicBox5.Image = My.Resources.KickedImg
                RndNumber = 0
            Else
                If PrgBar1.Value > 0 Then
                    PrgBar1.Value = PrgBar1.Value - 100
                    LifeNumber = LifeNumber - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler is the same as PicBox1_Click, but for square 6.
    ''' </summary>
    Private Sub PicBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBox6.Click
        If Tm1.Enabled = True Then
            ClickNumber = ClickNumber + 1
            If RndNumber = 6 Then
                ScoreNumber = ScoreNumber + 1
                PlayBackgroundSoundFile1()
                LifePlusNumber = LifePlusNumber + 1
                PrgLifePlus.Value = LifePlusNumber
                If (LifePlusNumber Mod 25) = 0 Then
                    PrgLifePlus.Value = 0
                    LifePlusNumber = 0
                    If LifeNumber < 3 Then
                        LifeNumber = LifeNumber + 1
                        PrgBar1.Value = PrgBar1.Value + 100
                    End If
                End If
                PicBox6.Image = My.Resources.KickedImg
                RndNumber = 0
            Else
                If PrgBar1.Value > 0 Then
                    PrgBar1.Value = PrgBar1.Value - 100
                    LifeNumber = LifeNumber - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler is the same as PicBox1_Click, but for square 7.
    ''' </summary>
    Private Sub PicBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBox7.Click
        If Tm1.Enabled = True Then
            ClickNumber = ClickNumber + 1
            If RndNumber = 7 Then
                ScoreNumber = ScoreNumber + 1
                PlayBackgroundSoundFile1()
                LifePlusNumber = LifePlusNumber + 1
                PrgLifePlus.Value = LifePlusNumber
                If (LifePlusNumber Mod 25) = 0 Then
                    PrgLifePlus.Value = 0
                    LifePlusNumber = 0
                    If LifeNumber < 3 Then
                        LifeNumber = LifeNumber + 1
                        PrgBar1.Value = PrgBar1.Value + 100
                    End If
                End If
                PicBox7.Image = My.Resources.KickedImg
                RndNumber = 0
            Else
                If PrgBar1.Value > 0 Then
                    PrgBar1.Value = PrgBar1.Value - 100
                    LifeNumber = LifeNumber - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler is the same as PicBox1_Click, but for square 8.
    ''' </summary>
    Private Sub PicBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBox8.Click
        If Tm1.Enabled = True Then
            ClickNumber = ClickNumber + 1
            If RndNumber = 8 Then
                ScoreNumber = ScoreNumber + 1
                PlayBackgroundSoundFile1()
                LifePlusNumber = LifePlusNumber + 1
                PrgLifePlus.Value = LifePlusNumber
                If (LifePlusNumber Mod 25) = 0 Then
                    PrgLifePlus.Value = 0
                    LifePlusNumber = 0
                    If LifeNumber < 3 Then
                        LifeNumber = LifeNumber + 1
                        PrgBar1.Value = PrgBar1.Value + 100
                    End If
                End If
                PicBox8.Image = My.Resources.KickedImg
                RndNumber = 0
            Else
                If PrgBar1.Value > 0 Then
                    PrgBar1.Value = PrgBar1.Value - 100
                    LifeNumber = LifeNumber - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler is the same as PicBox1_Click, but for square 9, the highest value that Tm1_Tick
    ''' can draw.
    ''' </summary>
    Private Sub PicBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBox9.Click
        If Tm1.Enabled = True Then
            ClickNumber = ClickNumber + 1
            If RndNumber = 9 Then
                ScoreNumber = ScoreNumber + 1
                PlayBackgroundSoundFile1()
                LifePlusNumber = LifePlusNumber + 1
                PrgLifePlus.Value = LifePlusNumber
                If (LifePlusNumber Mod 25) = 0 Then
                    PrgLifePlus.Value = 0
                    LifePlusNumber = 0
                    If LifeNumber < 3 Then
                        LifeNumber = LifeNumber + 1
                        PrgBar1.Value = PrgBar1.Value + 100
                    End If
                End If
                PicBox9.Image = My.Resources.KickedImg
                RndNumber = 0
            Else
                If PrgBar1.Value > 0 Then
                    PrgBar1.Value = PrgBar1.Value - 100
                    LifeNumber = LifeNumber - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler does the hide branch of BtnHide_Click. It also sets BtnHide's caption to the
    ''' show text, so that button's next click shows the window again.
    ''' </summary>
    Private Sub BtnHideBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHideBar.Click
        NfyIcon.Text = "双击以显示主界面"
        BtnHide.Text = "显示主界面"
        Me.ShowInTaskbar = False
        Me.Visible = False
        Tm1.Enabled = False
    End Sub

    ''' <summary>
    ''' This handler behaves the same as BtnClose_Click. Tm1 is stopped for the prompt and resumes
    ''' on Cancel only for a running, unpaused game.
    ''' </summary>
    Private Sub BtnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuit.Click
        Tm1.Enabled = False
        Select Case MsgBox("确定退出游戏吗？", MsgBoxStyle.OkCancel, "退出")
            Case MsgBoxResult.Ok
                Close()
            Case Else
                If Me.BtnPause.Enabled = True And Me.BtnPause.Text = "暂停" Then
                    Tm1.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' These four handlers give BtnClose three looks: pressed on MouseDown, hover on MouseHover,
    ''' and normal on MouseLeave and MouseUp. After a release the button shows normal, not hover.
    ''' </summary>
    Private Sub BtnClose_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnClose.MouseDown
        BtnClose.Image = My.Resources.BtnGround3
    End Sub

    Private Sub BtnClose_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.MouseHover
        BtnClose.Image = My.Resources.BtnGround2
    End Sub

    Private Sub BtnClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.MouseLeave
        BtnClose.Image = My.Resources.BtnGround
    End Sub

    Private Sub BtnClose_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnClose.MouseUp
        BtnClose.Image = My.Resources.BtnGround
    End Sub

    ''' <summary>
    ''' These four handlers follow the same pressed, hover and normal pattern as BtnClose, using the
    ''' HideInBar images.
    ''' </summary>
    Private Sub BtnHideBar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnHideBar.MouseDown
        BtnHideBar.Image = My.Resources.HideInBarImg3
    End Sub

    Private Sub BtnHideBar_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHideBar.MouseHover
        BtnHideBar.Image = My.Resources.HideInBarImg2
    End Sub

    Private Sub BtnHideBar_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHideBar.MouseLeave
        BtnHideBar.Image = My.Resources.HideInBarImg
    End Sub

    Private Sub BtnHideBar_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnHideBar.MouseUp
        BtnHideBar.Image = My.Resources.HideInBarImg
    End Sub

    ''' <summary>
    ''' StartNewG and BtnPause share the BtnModeImg set, with the same pressed, hover and normal
    ''' pattern.
    ''' </summary>
    Private Sub StartNewG_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StartNewG.MouseDown
        StartNewG.Image = My.Resources.BtnModeImg3
    End Sub

    Private Sub StartNewG_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartNewG.MouseHover
        StartNewG.Image = My.Resources.BtnModeImg2
    End Sub

    Private Sub StartNewG_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartNewG.MouseLeave
        StartNewG.Image = My.Resources.BtnModeImg
    End Sub

    Private Sub StartNewG_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StartNewG.MouseUp
        StartNewG.Image = My.Resources.BtnModeImg
    End Sub

    ''' <summary>
    ''' BtnPause changes only its image here. Its caption is the pause flag and is left alone.
    ''' </summary>
    Private Sub BtnPause_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnPause.MouseDown
        BtnPause.Image = My.Resources.BtnModeImg3
    End Sub

    Private Sub BtnPause_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPause.MouseHover
        BtnPause.Image = My.Resources.BtnModeImg2
    End Sub

    Private Sub BtnPause_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPause.MouseLeave
        BtnPause.Image = My.Resources.BtnModeImg
    End Sub

    Private Sub BtnPause_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnPause.MouseUp
        BtnPause.Image = My.Resources.BtnModeImg
    End Sub

    ''' <summary>
    ''' TmQ runs apart from Tm1, so pausing, hiding or game over leave this animation untouched.
    ''' </summary>
    Private Sub TmQ_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmQ.Tick
        '小人闭一眼效果
        Select Case PicQNumber
            ' Each tick moves PicQNumber 1 to 2 to 3 to 4 and back to 1, and sets both figures to
            ' the frame for the new value. A value outside 1 to 4 would leave the images as they
            ' are.
            Case 1
                PicQNumber = 2
                PicQ1.Image = My.Resources.小人2左
                PicQ2.Image = My.Resources.小人2
            Case 2
                PicQNumber = 3
                PicQ1.Image = My.Resources.小人3左
                PicQ2.Image = My.Resources.小人3
            Case 3
                PicQNumber = 4
                PicQ1.Image = My.Resources.小人4左
                PicQ2.Image = My.Resources.小人4
            Case 4
                PicQNumber = 1
                PicQ1.Image = My.Resources.小人1左
                PicQ2.Image = My.Resources.小人1
        End Select
    End Sub

    ''' <summary>
    ''' Called on each hit from the square click handlers.
    ''' </summary>
    Sub PlayBackgroundSoundFile1()
        ' Background mode returns at once, so the click handler goes on while the sound plays.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & AudioFile1, AudioPlayMode.Background)
    End Sub

    ''' <summary>
    ''' This mirrors the show branch of BtnHide_Click. The timer restarts only while a game is
    ''' running and not paused.
    ''' </summary>
    Private Sub NfyIcon_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NfyIcon.MouseDoubleClick
        ' The tray tooltip goes back to its normal text now that the window is shown.
        NfyIcon.Text = "WakeUp"
        BtnHide.Text = "隐藏到托盘区"
        Me.ShowInTaskbar = True
        Me.Visible = True
        If Me.BtnPause.Enabled = True And Me.BtnPause.Text = "暂停" Then
            Tm1.Enabled = True
        End If
    End Sub
End Class
