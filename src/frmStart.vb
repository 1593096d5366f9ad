''' <summary>
''' Runs the game's title screen: on the first load a timer-driven splash sequence plays before the
''' menu buttons appear, and on later loads the menu shows at once. A looping timer cycles hair
''' frames over the layered backdrop, and each of the four menu buttons swaps its image and cursor
''' on hover and press. Play opens the mode menu and closes this form, while Options and Credits
''' hide the menu behind their own panels. The credits image scrolls upward one pixel per tick until
''' it passes a fixed threshold or is clicked, and both paths restore the menu and restart the title
''' music. The shared flags modPublic.Started and modPublic.MuteAll decide whether the splash plays
''' and whether the intro and credits audio start.
''' </summary>
Public Class frmStart
    ''' <summary>
    ''' Index of the hair frame to show next, from 0 to 4, advanced by HairWave_Tick.
    ''' </summary>
    Private HairStep As Short = 0
    Private AddMenu As Boolean = False
    ''' <summary>
    ''' True only while the credits panel is up, so a click on the credits runs the teardown once
    ''' and is ignored otherwise.
    ''' </summary>
    Private CreditsShowing As Boolean = False
    ''' <summary>
    ''' Stage of the splash sequence (0, 1 or 2), read and advanced only by FadeIn_Tick.
    ''' </summary>
    Public FadeTracker As Short = 0
    Private Sub frmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Show the Games Title Screen
        Me.DoubleBuffered = True
        ' Double buffering plus user painting lets the frequent background swaps below repaint
        ' without flicker.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
        Me.UpdateStyles()
        Me.Invalidate(True)

        'Change the Cursor
        Me.Cursor = modPublic.MainCursor

        'Hide Everything else!
        Play.Visible = False
        Options.Visible = False
        Credits.Visible = False
        ExitGame.Visible = False

        ' Play_Click sets Started to True, so a later load of this form skips the splash and goes
        ' straight to the menu state.
        If modPublic.Started = False Then
            'Show the Splash Screen's first with The Fade in stuffs....
            'Display This Splash Logo.. Start Fade in stuffs...
            FadeIn.Interval = 10
            FadeIn.Enabled = True
        Else
            'Show the Rest of the stuff....
            'we are done Fading In'
            Play.Visible = True
            Options.Visible = True
            Credits.Visible = True
            ExitGame.Visible = True
            FadeIn.Enabled = False

            'Set the Background and Misc...
            Me.BackgroundImage = My.Resources.TitleLayers
            HairAnim.BackgroundImage = My.Resources.Hair__1_
            HairWave.Enabled = True

            'Show the Options Menu'
            MenuShow.Enabled = True
        End If

    End Sub

#Region "Title Page Controls"
    Private Sub HairWave_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HairWave.Tick
        'Change the Hair Piece
        Me.Invalidate(True)
        ' Each tick shows the frame after the current step and advances, so frames play in the
        ' order 2, 3, 4, 5, 1 and then repeat; Case Else resets any out-of-range step to frame 1.
        Select Case HairStep
            'Hair shift #2
            Case 0
                HairAnim.BackgroundImage = My.Resources.Hair__2_
                HairStep += 1
                'Hair shift #3
            Case 1
                HairAnim.BackgroundImage = My.Resources.Hair__3_
                HairStep += 1
                'Hair shift #4
            Case 2
                HairAnim.BackgroundImage = My.Resources.Hair__4_
                HairStep += 1
                'Hair shift #5
            Case 3
                HairAnim.BackgroundImage = My.Resources.Hair__5_
                HairStep += 1
                'Hair shift Back to #1
            Case 4
                HairAnim.BackgroundImage = My.Resources.Hair__1_
                HairStep = 0
                'Extra Catchall
            Case Else
                HairAnim.BackgroundImage = My.Resources.Hair__1_
                HairStep = 0
        End Select
        Me.Invalidate(True)
    End Sub

    Private Sub Play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Play.Click
        ' Started is set before the mode menu is shown, so returning to this form later bypasses
        ' the splash.
        EndAllMusic()
        Started = True
        My.Forms.frmModeMenu.Show()
        FlushMemory()
        Me.Close()
    End Sub
    Private Sub Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Options.Click
        'Show the Options Menu'
        OptionsPanel.BackgroundImage = My.Resources.BigScroll
        OptionsPanel.Visible = True
        ' Moves the options panel into view; ExitOptions_Click hides it and moves it away again.
        OptionsPanel.Location = New Point(86, 38)
        HairAnim.Visible = False
        HairWave.Enabled = False
        Play.Visible = False
        Options.Visible = False
        Credits.Visible = False
        ExitGame.Visible = False
        ' A static backdrop replaces the layered title while options are open, since the animated
        ' hair is hidden and its timer stopped.
        Me.BackgroundImage = My.Resources.StaticHairPiece
        HairWave.Enabled = False
    End Sub
    Private Sub Credits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Credits.Click
        'Show the Credits .. Then start the timer and dim the music.. bring it back.....
        CreditsImage.BackgroundImage = My.Resources.NewCreditsAgain
        ' The credits image starts at Top 634, and ScrollTimer_Tick lifts it one pixel per tick.
        CreditsImage.Top = 634
        CreditsPanel.Location = New Point(0, 0)
        CreditsPanel.Visible = True
        ' Stops the title track before the credits track starts on the other music channel.
        EndMusic0()
        CreditsShowing = True

        'Set the Background and Misc...
        HairAnim.Visible = False
        HairWave.Enabled = False
        Play.Visible = False
        Options.Visible = False
        Credits.Visible = False
        ExitGame.Visible = False

        CreditsPanel.BackColor = Color.Black
        HairWave.Enabled = False
        ScrollTimer.Enabled = True
        ' The empty Then branch means nothing plays while MuteAll is set; the credits still scroll
        ' silently.
        If modPublic.MuteAll = True Then
        Else
            BackgroundMusic1(Environment.CurrentDirectory & "\Assets\Sound\Credits.mp3", -2000)
        End If
    End Sub
    Private Sub ExitGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitGame.Click
        'Exit the Game
        Application.Exit()
    End Sub

    'Options Click Event changes - (Mouse Click/Mouse Leave/Mouse Over)
    Private Sub Play_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Play.MouseDown
        Play.BackgroundImage = My.Resources.play3
    End Sub
    Private Sub Play_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Play.MouseEnter
        StartAnimatedCursor(Environment.CurrentDirectory & "\Assets\Cursors\sccpointer.ani")

        Play.BackgroundImage = My.Resources.play2
    End Sub
    Private Sub Play_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Play.MouseLeave
        RestoreLastCursor()
        Play.BackgroundImage = My.Resources.play1
    End Sub
    Private Sub Options_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Options.MouseDown
        Options.BackgroundImage = My.Resources.options3
    End Sub
    Private Sub Options_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Options.MouseEnter
        StartAnimatedCursor(Environment.CurrentDirectory & "\Assets\Cursors\sccpointer.ani")
        Options.BackgroundImage = My.Resources.options2
    End Sub
    Private Sub Options_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Options.MouseLeave
        RestoreLastCursor()
        Options.BackgroundImage = My.Resources.options1
    End Sub
    Private Sub Credits_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Credits.MouseDown
        Credits.BackgroundImage = My.Resources.credits3
    End Sub
    Private Sub Credits_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Credits.MouseEnter
        StartAnimatedCursor(Environment.CurrentDirectory & "\Assets\Cursors\sccpointer.ani")
        Credits.BackgroundImage = My.Resources.credits2
    End Sub
    Private Sub Credits_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Credits.MouseLeave
        RestoreLastCursor()
        Credits.BackgroundImage = My.Resources.credits1
    End Sub
    Private Sub ExitGame_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExitGame.MouseDown
        ExitGame.BackgroundImage = My.Resources.exit3
    End Sub
    Private Sub ExitGame_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitGame.MouseEnter
        StartAnimatedCursor(Environment.CurrentDirectory & "\Assets\Cursors\sccpointer.ani")
        ExitGame.BackgroundImage = My.Resources.exit2
    End Sub
    Private Sub ExitGame_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitGame.MouseLeave
        RestoreLastCursor()
        ExitGame.BackgroundImage = My.Resources.exit1
    End Sub

    Private Sub ScrollTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScrollTimer.Tick
        'Show the Credits... Then count down the timer till it is done or you choose to end it.
        If CreditsImage.Top <= CreditsImage.Parent.Top - 1795 Then
            CreditsImage.Visible = False
        End If
        ' Teardown: hides and clears the panel, moves it off screen, re-shows the image for the
        ' next viewing, swaps the credits track for the title track and restores the menu.
        If CreditsImage.Top <= CreditsImage.Parent.Top - 1800 Then
            CreditsPanel.Visible = False
            CreditsImage.BackgroundImage = Nothing
            CreditsPanel.BackgroundImage = Nothing
            CreditsPanel.Location = New Point(1900, 1600)
            ' The image was hidden at the earlier threshold, so it must be made visible again or
            ' the next Credits click would show an empty panel.
            CreditsImage.Visible = True
            EndMusic1()
            'Set the Background and Misc...
            Me.BackgroundImage = My.Resources.TitleLayers
            CreditsShowing = False
            HairAnim.Visible = True
            HairWave.Enabled = True
            Play.Visible = True
            Options.Visible = True
            Credits.Visible = True
            ExitGame.Visible = True
            ScrollTimer.Enabled = False
            HairWave.Enabled = True
            BackgroundMusic0(Environment.CurrentDirectory & "\Assets\Sound\Adventurer.mp3", -1000)
        Else
            ' Runs only while the end threshold is not yet reached.
            CreditsImage.Top -= 1
        End If
    End Sub
    ''' <summary>
    ''' Handles clicks on either the image or the panel so the player can skip the credits. It runs
    ''' the same teardown as ScrollTimer_Tick, including stopping the scroll timer.
    ''' </summary>
    Private Sub CreditsImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditsImage.Click, CreditsPanel.Click
        ' The guard stops a click from restarting the title music when no credits are showing.
        If CreditsShowing = True Then
            CreditsPanel.Visible = False
            CreditsImage.BackgroundImage = Nothing
            CreditsPanel.BackgroundImage = Nothing
            CreditsPanel.Location = New Point(1900, 1600)
            CreditsImage.Visible = True
            EndMusic1()
            CreditsPanel.BackgroundImage = Nothing
            CreditsShowing = False
            HairAnim.Visible = True
            HairWave.Enabled = True
            Play.Visible = True
            Options.Visible = True
            Credits.Visible = True
            ExitGame.Visible = True
            ScrollTimer.Enabled = False
            HairWave.Enabled = True
            BackgroundMusic0(Environment.CurrentDirectory & "\Assets\Sound\Adventurer.mp3", -1000)
        End If
    End Sub
    Private Sub ExitOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitOptions.Click
        OptionsPanel.Visible = False
        OptionsPanel.BackgroundImage = Nothing
        ' This position is overwritten further down, so the panel ends up at (100, 647).
        OptionsPanel.Location = New Point(1800, 1200)

        'Set the Background and Misc...
        Me.BackgroundImage = My.Resources.TitleLayers
        CreditsShowing = False
        HairAnim.Visible = True
        HairWave.Enabled = True
        Play.Visible = True
        Options.Visible = True
        Credits.Visible = True
        ExitGame.Visible = True
        ' Stopping ScrollTimer here keeps a leftover credits scroll from running after options
        ' close.
        ScrollTimer.Enabled = False
        OptionsPanel.Location = New Point(100, 647)
        HairWave.Enabled = True
    End Sub
#End Region

#Region "Splash Page Controls"
    ''' <summary>
    ''' The timer works as a three-stage sequence. Stage 0 fills the form with the splash, plays the
    ''' intro and waits 4000 ms. Stage 1 hides the splash and waits 1250 ms. Stage 2 starts the
    ''' title music, reveals the menu and stops the timer.
    ''' </summary>
    Private Sub FadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FadeIn.Tick
        'Start the Vairous Timings and Music switches for the splash screen
        Select Case FadeTracker
            'Start the Fade In Process
            Case 0
                ' Docking to Fill and bringing the splash to the front covers the whole form while
                ' it shows.
                LZSplash.Dock = DockStyle.Fill
                LZSplash.BringToFront()
                LZSplash.Visible = True
                ' The intro effect is skipped when MuteAll is set, but the timing of later stages
                ' is unchanged.
                If modPublic.MuteAll = True Then
                Else
                    SoundEffect2(Environment.CurrentDirectory & "\Assets\Sound\Introw.mp3", -200)
                End If
                FadeTracker += 1
                ' The 4000 ms interval is how long the splash stays on screen before stage 1 runs.
                FadeIn.Interval = 4000
                'Start the Fade Out Process
            Case 1
                FadeIn.Interval = 1250
                ' Undocking and hiding the splash leaves a 1250 ms gap before the menu appears.
                LZSplash.Dock = DockStyle.None
                LZSplash.Visible = False
                FadeTracker += 1
                'Start the Transition up to the Title Menu
            Case 2
                BackgroundMusic0(Environment.CurrentDirectory & "\Assets\Sound\Adventurer.mp3", -1000)
                'We are Done Fading In'
                Play.Visible = True
                Options.Visible = True
                Credits.Visible = True
                ExitGame.Visible = True
                ' Disabling the timer ends the sequence. FadeTracker stays at 2, so Select never
                ' runs stage 0 again on this form instance.
                FadeIn.Enabled = False

                'Set the Background and Misc...
                Me.BackgroundImage = My.Resources.TitleLayers
                HairAnim.BackgroundImage = My.Resources.Hair__1_
                HairWave.Enabled = True

                'Show the Options Menu'
                MenuShow.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Clicking the splash skips the rest of the sequence. It stops the intro effect and performs
    ''' stage 2's work at once, then disables FadeIn so stages 1 and 2 never run.
    ''' </summary>
    Private Sub LZSplash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LZSplash.Click
        EndSoundEffect2()
        ' The new interval has no effect here, because the timer is disabled a few lines below.
        FadeIn.Interval = 500
        LZSplash.Visible = False
        LZSplash.Dock = DockStyle.None
        BackgroundMusic0(Environment.CurrentDirectory & "\Assets\Sound\Adventurer.mp3", -1000)
        'We are Done Fading In'
        Play.Visible = True
        Options.Visible = True
        Credits.Visible = True
        ExitGame.Visible = True
        FadeIn.Enabled = False

        'Set the Background and Misc...
        Me.BackgroundImage = My.Resources.TitleLayers
        HairAnim.BackgroundImage = My.Resources.Hair__1_
        HairWave.Enabled = True

        'Show the Options Menu'
        MenuShow.Enabled = True
    End Sub
#End Region

End Class
