' Plays the animated introduction that runs before the Aztecs math board: a timed run of chapter
' cards, narration lines from Elsa, and prompts for the player's name and age. StepTimer drives it
' through CurrentStep, running one Select Case branch per tick and setting the delay before the
' next. The name, age and clue steps switch the timer off and wait for btnContinue_Click or
' Clue_Click to restart it. FadeIn, FlapTheJaw, ShrinkClue and MoveGoldPiece are side timers that
' steps switch on, and MoveGoldPiece hands control back to StepTimer when the clue reaches its
' corner. The age sets the difficulty on the frmAztecs instance built at load, which is shown when
' this form closes.
Option Explicit On
Imports LorlaLor.modSound

Public Class frmAztecsIntro
    ''' <summary>
    ''' Index of the StepTimer branch to run next; each branch increments it, and Clue_Click sets it
    ''' straight to 16.
    ''' </summary>
    Dim CurrentStep As Short = 0
    ''' <summary>
    ''' Fade frame counter for FadeIn_Tick, starting at 1 and advancing one per tick.
    ''' </summary>
    Dim FrameStep As Short = 1
    ''' <summary>
    ''' Created in the Load handler, given its difficulty after the age entry, and shown by step 22
    ''' before this form closes.
    ''' </summary>
    Dim MathBoard As frmAztecs = Nothing

    ''' <summary>
    ''' Runs for real key presses and for the arrow and Enter keys that ProcessCmdKey forwards;
    ''' Enter only submits while the Input box is showing, which is during the name and age prompts,
    ''' and it passes Nothing for the event args.
    ''' </summary>
    Private Sub frmIntroduction_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Enter key (for submitting name, age, answers, etc.)
        If Input.Visible AndAlso Input.Text IsNot Nothing Then
            If e.KeyValue = Keys.Enter Then btnContinue_Click(Me, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Arrow keys and Enter are normally consumed by the focused control before KeyDown fires;
    ''' raising OnKeyDown here sends them to the form's handler, and returning True stops any
    ''' further processing of them.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        ' KeyData carries modifier bits, so Shift+Enter, for example, equals none of these and
        ' takes the base path.
        If (KeyData = Keys.Right Or KeyData = Keys.Left Or KeyData = Keys.Up Or KeyData = Keys.Down Or KeyData = Keys.Enter) Then
            Me.OnKeyDown(New KeyEventArgs(KeyData))
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, KeyData)
    End Function

    Private Sub frmIntroduction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Double buffering and full user painting keep the many Invalidate(True) repaints during
        ' fades and moves from flickering.
        DoubleBuffered = True
        SetStyle(ControlStyles.UserPaint Or ControlStyles.DoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)
        UpdateStyles()

        BackgroundImageLayout = ImageLayout.None
        Elsa.BackgroundImageLayout = ImageLayout.None

        ' The input controls and the clue stay hidden until steps 5, 7 and 13 show them.
        btnContinue.Visible = False
        Input.Visible = False
        Clue.Visible = False

        Elsa.BackColor = Color.Transparent

        ' The board is built now, with addition as its type, so the age step can set its
        ' difficulty before it is shown.
        MathBoard = New frmAztecs
        MathBoard.MyMathType = MathType.Addition
        Me.Cursor = MainCursor
        ' Only the form's direct Controls are covered by this loop; txtAnswer and Clue get their
        ' cursors separately.
        For Each MyControl As Control In Me.Controls
            MyControl.Cursor = MainCursor
        Next
        txtAnswer.Cursor = MainCursor
        Clue.Cursor = GrabCursor

        Show()
        If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\Shocking.mp3", -2500)
        If MuteAll = False Then BackgroundAmbience0(Environment.CurrentDirectory & "\Assets\Sound\rainforestambience.wav", -3000)
        ' The first step comes a quarter second after load.
        StepTimer.Interval = 250
        StepTimer.Enabled = True
    End Sub

    Private Sub StepTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StepTimer.Tick
        Invalidate(True)
        ' Each branch does one step's work, sets the wait until the next tick and advances
        ' CurrentStep; steps 5, 7 and 15 also switch the timer off, pausing the sequence until a
        ' handler restarts it.
        Select Case CurrentStep
            ' Step 0 shows the chapter card and starts the background fade, which runs on its own
            ' timer while the card stays up for 3.5 s.
            Case 0

                ChapterMessage.BackgroundImage = My.Resources.Chapter_One
                FadeIn.Enabled = True

                StepTimer.Interval = 3500
                CurrentStep += 1 'increment current step
            Case 1
                ' Steps 1 and 3 clear the cards for a short gap before the next one.
                ChapterMessage.BackgroundImage = Nothing
                StepTimer.Interval = 750
                CurrentStep += 1 'increment current step
            Case 2

                ChapterMessage.BackgroundImage = My.Resources.TheAztecsGold
                StepTimer.Interval = 4500
                CurrentStep += 1 'increment current step
            Case 3

                ChapterMessage.BackgroundImage = Nothing
                BigInputMessage.BackgroundImage = Nothing
                StepTimer.Interval = 750
                CurrentStep += 1 'increment current step
            Case 4
                'Begining of game - enter age, name, and other information.
                SliderMessage.Visible = True
                ' Each later step calls AbortMessage before its own NewMessage, so lines change on
                ' the StepTimer schedule, here 7.5 s.
                SliderMessage.NewMessage(My.Resources.IntroTalk_1b, 25000, False, False)

                Elsa.Visible = True
                Mouth.BringToFront()
                FlapTheJaw.Enabled = True

                StepTimer.Interval = 7500
                CurrentStep += 1 'increment current step
            ' Step 5 hides Elsa, asks for the name and stops; btnContinue_Click restarts the timer
            ' at step 6 once a name is entered.
            Case 5
                SliderMessage.AbortMessage()

                SliderMessage.Visible = False
                ' Mouth is hidden as well as FlapTheJaw being stopped, since the last toggle may
                ' have left it showing.
                Mouth.Visible = False
                FlapTheJaw.Enabled = False
                Elsa.Visible = False

                BigInputMessage.BackgroundImage = My.Resources.IntroEnterName
                BigInputMessage.Visible = True
                btnContinue.Visible = True
                Input.Visible = True
                Input.Select()
                CurrentStep += 1 'increment current step
                StepTimer.Enabled = False
            Case 6
                'Begining of game - enter age, name, and other information.
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_Talk_2, 25000, False, False)

                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                CurrentStep += 1 'increment current step
            ' Step 7 asks for the age the same way; btnContinue_Click checks it and resumes at
            ' step 8.
            Case 7
                'Begining of game - enter age, name, and other information.
                SliderMessage.AbortMessage()
                SliderMessage.Visible = False
                BigInputMessage.Visible = True
                BigInputMessage.BackgroundImage = Nothing

                Mouth.Visible = False
                FlapTheJaw.Enabled = False
                Elsa.Visible = False

                BigInputMessage.BackgroundImage = My.Resources.Intro_EnterYourAge
                BigInputMessage.Visible = True
                btnContinue.Visible = True
                Input.Visible = True
                Input.Select()
                CurrentStep += 1 'increment current step
                StepTimer.Enabled = False
            Case 8
                'Begining of game - enter age, name, and other information.
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_Talk_Supp_3a, 25000, False, False)

                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                CurrentStep += 1 'increment current step
            ' Step 9 only clears the message, and with a 1 ms interval step 10 follows almost at
            ' once.
            Case 9
                SliderMessage.AbortMessage()
                StepTimer.Interval = 1
                CurrentStep += 1 'increment current step
            Case 10
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_Talk_5, 25000, False, False)

                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                CurrentStep += 1 'increment current step
            Case 11
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_Talk_6, 25000, False, False)

                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 10000
                CurrentStep += 1 'increment current step
            Case 12


                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_Talk_7, 25000, False, False)

                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                CurrentStep += 1 'increment current step
            Case 13
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_Talk_8, 25000, False, False)

                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                ' The clue becomes clickable from here; clicking it sets CurrentStep to 16
                ' whatever step is running, so any narration still before step 16 is skipped.
                Clue.Visible = True
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\NewBlingChing2.mp3", -2500)
                StepTimer.Interval = 7500

                CurrentStep += 1 'increment current step
            Case 14
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_Talk_9, 25000, False, False)

                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                CurrentStep += 1 'increment current step
            ' Step 15 shows the instruction to grab the clue and stops the timer, waiting for
            ' Clue_Click.
            Case 15
                Mouth.Visible = False
                SliderMessage.AbortMessage()
                SliderMessage.Visible = False

                FlapTheJaw.Enabled = False
                Elsa.Visible = False

                BigInputMessage.BackgroundImage = My.Resources.TuteToGrabClue
                BigInputMessage.Visible = True

                StepTimer.Enabled = False
                CurrentStep += 1 'increment current step
            Case 16
                'Bla bla with Elsa.
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_talk_10, 25000, False, False)

                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 12000
                CurrentStep += 1 'increment current step
            Case 17
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_Talk_11, 25000, False, False)

                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                CurrentStep += 1 'increment current step
            Case 18
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_Talk_12, 25000, False, False)

                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                txtAnswer.Text = "8"
                CurrentStep += 1 'increment current step
            Case 19
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_Talk_13, 25000, False, False)

                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                txtAnswer.Text = "8"
                CurrentStep += 1 'increment current step
            ' Step 20 hides the problem panel's child controls, swaps its image and starts
            ' ShrinkClue, with 15 s until the next tick.
            Case 20
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro_Talk_14, 8000, False, False)

                PanelProblem.BackgroundImage = My.Resources.ClueAfterBling
                For Each MyControl As Control In PanelProblem.Controls
                    MyControl.Visible = False
                Next
                PanelProblem.BackgroundImage = My.Resources._30458
                ShrinkClue.Enabled = True
                StepTimer.Interval = 15000
                CurrentStep += 1 'increment current step
            ' Step 21 clears Elsa and starts MoveGoldPiece; step 22 runs after 3.5 s, or sooner
            ' once MoveGoldPiece reaches its target and sets the interval to 10 ms.
            Case 21
                Mouth.Visible = False
                SliderMessage.AbortMessage()
                SliderMessage.Visible = False

                Elsa.Visible = False
                FlapTheJaw.Enabled = False
                StepTimer.Interval = 3500

                CurrentStep += 1 'increment current step
                MoveGoldPiece.Enabled = True
            ' Step 22 ends the ambience, shows the math board and closes this form.
            Case 22
                EndAmbience0()
                MathBoard.Show()
                FlushMemory()
                Me.Close()
        End Select
        ' DoEvents lets queued repaints and other messages run before the final Invalidate.
        Application.DoEvents()
        Invalidate(True)
    End Sub

    Private Sub btnContinue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        Select Case CurrentStep
            Case 6
                ' An empty or whitespace-only box is ignored.
                If Input.Text.Trim <> "" Then
                    BigInputMessage.Visible = False
                    ' The name is stored trimmed, and the timer restarts at 250 ms to run step 6.
                    MyName = Input.Text.Trim
                    Input.Clear()
                    StepTimer.Interval = 250
                    StepTimer.Enabled = True

                    Input.Visible = False
                    btnContinue.Visible = False
                End If
            Case 8
                ' Unlike the name check, an all-space entry passes here and is then turned away by
                ' TryParse, since trimming leaves an empty string.
                If Input.Text <> "" Then
                    BigInputMessage.Visible = False
                    ' Text that is not a whole number an age can hold clears the box and leaves
                    ' CurrentStep at 8, so the age prompt is shown again.
                    If Not Short.TryParse(Input.Text.Trim, Nothing) Then
                        BigInputMessage.Visible = True
                        Input.Text = Nothing
                        Input.Select()
                        Exit Sub
                    Else
                        MyAge = Input.Text.Trim
                    End If
                    Input.Clear()
                    ' Difficulty goes onto MathBoard here, before step 22 shows it.
                    MathBoard.MyDifficulty = GetAppropriateGrade(MyAge)
                    StepTimer.Interval = 250
                    StepTimer.Enabled = True

                    Input.Visible = False
                    btnContinue.Visible = False
                End If
            ' Input and btnContinue show only at steps 6 and 8, so this branch runs only if the
            ' button is clicked at some other step.
            Case Else
                MathBoard.Show()
        End Select
    End Sub
    ''' <summary>
    ''' Ages 1 to 5 give 0, then one level a year from 6 (1) to 9 (4); 10, 11 and every other value,
    ''' such as 0 or 15, give 5, so age 8 gives 3. Age 1982 gives 1982 only when MyName is exactly
    ''' "testmode", otherwise 5.
    ''' </summary>
    Private Function GetAppropriateGrade(ByRef OurAge As Short) As Integer
        'Sets the difficulty level based on age.
        Dim MyDifficulty As Integer = 0
        Select Case OurAge
            Case 1
                MyDifficulty = 0
            Case 2
                MyDifficulty = 0
            Case 3
                MyDifficulty = 0
            Case 4
                MyDifficulty = 0
            Case 5
                MyDifficulty = 0
            Case 6
                MyDifficulty = 1
            Case 7
                MyDifficulty = 2
            Case 8
                MyDifficulty = 3
            Case 9
                MyDifficulty = 4
            Case 10
                MyDifficulty = 5
            Case 11
                MyDifficulty = 5
            Case 1982
                If MyName = "testmode" Then
                    MyDifficulty = 1982
                Else
                    MyDifficulty = 5
                End If
            Case Else
                MyDifficulty = 5
        End Select
        Return MyDifficulty
    End Function

    ''' <summary>
    ''' Clicking Elsa, the message, the mouth or the form fast-forwards: the timer is stopped and
    ''' restarted at 10 ms, so the current wait is cut short and the next step runs almost at once.
    ''' </summary>
    Private Sub Elsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Elsa.Click, SliderMessage.Click, Mouth.Click, Me.Click
        ' Steps 6 and 8 wait for the name and age, and step 16 for the clue while the timer is off,
        ' so a click must not restart the timer and skip past the Input box or the clue.
        If CurrentStep = 6 Then Exit Sub
        If CurrentStep = 8 Then Exit Sub
        If CurrentStep = 16 And StepTimer.Enabled = False Then Exit Sub
        StepTimer.Enabled = False
        StepTimer.Interval = 10
        StepTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Frames 1 to 8 load files _1 to _8 from the current directory, frames 9 to 13 load only the
    ''' even files _10 to _18, and frame 14 sets the final scene resource and stops the timer; a
    ''' missing file makes the Bitmap constructor throw.
    ''' </summary>
    Private Sub FadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FadeIn.Tick
        Invalidate(True)
        Dim LastFrame As Image = BackgroundImage
        Select Case FrameStep
            Case 1
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_1.jpg")
            Case 2
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_2.jpg")
            Case 3
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_3.jpg")
            Case 4
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_4.jpg")
            Case 5
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_5.jpg")
            Case 6
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_6.jpg")
            Case 7
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_7.jpg")
            Case 8
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_8.jpg")
            Case 9
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_10.jpg")
            Case 10
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_12.jpg")
            Case 11
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_14.jpg")
            Case 12
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_16.jpg")
            Case 13
                BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/IntroFade/IntroFadeIn_18.jpg")
            Case 14
                BackgroundImage = My.Resources.Aztec_Jungle_Road4_Scene
                FadeIn.Enabled = False
        End Select
        ' Each replaced frame is disposed so bitmaps read from disk do not pile up; on the first
        ' tick this disposes whatever background the form started with.
        If LastFrame IsNot BackgroundImage AndAlso LastFrame IsNot Nothing Then LastFrame.Dispose()


        ' FrameStep keeps climbing past 14, but the timer is already off, so no further case runs.
        FrameStep += 1
        Invalidate(True)
    End Sub

    ''' <summary>
    ''' Clicking the clue opens the problem panel and jumps to step 16, restarting the timer at 100
    ''' ms, which ends the wait set at step 15.
    ''' </summary>
    Private Sub Clue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clue.Click
        'Enter Math Board
        Clue.Visible = False
        BigInputMessage.BackgroundImage = Nothing
        BigInputMessage.Visible = False

        PanelProblem.Visible = True

        CurrentStep = 16 'Go to next step (step after blingchingging)
        StepTimer.Interval = 100
        StepTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Each tick takes 60 off the width and 75 off the height; once the width is 64 or less the
    ''' panel snaps to 64 by 64 with its image centred and the timer stops. A 424-wide panel, for
    ''' example, takes six ticks.
    ''' </summary>
    Private Sub ShrinkClue_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShrinkClue.Tick
        Invalidate(True)
        PanelProblem.BackgroundImageLayout = ImageLayout.Stretch
        PanelProblem.Width -= 60
        PanelProblem.Height -= 75
        If PanelProblem.Width <= 64 Then
            PanelProblem.BackgroundImage = My.Resources._30458
            PanelProblem.BackgroundImageLayout = ImageLayout.Center
            PanelProblem.Width = 64
            PanelProblem.Height = 64
            ShrinkClue.Enabled = False
            Invalidate(True)
        End If
        Invalidate(True)
    End Sub

    Private Sub Skip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Each tick draws a new interval from RandomNumber and toggles Mouth, so the jaw opens and
    ''' closes at an uneven pace while a line is shown.
    ''' </summary>
    Private Sub FlapTheJaw_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlapTheJaw.Tick
        Invalidate(True)
        FlapTheJaw.Interval = RandomNumber(500, 10)
        'Randomly in between each letter, flap her mouth.
        If Mouth.Visible = True Then
            Mouth.Visible = False
        Else
            Mouth.Visible = True
        End If
        Invalidate(True)
    End Sub

    ''' <summary>
    ''' Moves the panel toward (54, 72) by 60 left and 30 up a tick, clamping each axis at the
    ''' target. From (234, 132) it goes to (174, 102), (114, 72), then (54, 72), and the next tick
    ''' finds it there, stops this timer and restarts StepTimer at 10 ms for step 22. A panel
    ''' already left of or above the target snaps to it on the first tick.
    ''' </summary>
    Private Sub MoveGoldPiece_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveGoldPiece.Tick
        Invalidate(True)
        If PanelProblem.Location <> New Point(54, 72) Then

            Invalidate(True)
            If PanelProblem.Left <= 54 Then
                PanelProblem.Left = 54
            Else
                PanelProblem.Left -= 60
            End If
            If PanelProblem.Top <= 72 Then
                PanelProblem.Top = 72
            Else
                PanelProblem.Top -= 30
            End If

            Invalidate(True)
        Else
            PanelProblem.Location = New Point(54, 72)
            Invalidate(True)
            MoveGoldPiece.Enabled = False
            StepTimer.Interval = 10
            StepTimer.Enabled = True
        End If
        Invalidate(True)
    End Sub

#Region "HoverStuff"
    ''' <summary>
    ''' The hover handlers swap the clue and Continue button images on mouse enter and restore them
    ''' on leave.
    ''' </summary>
    Private Sub Clue_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clue.MouseEnter
        Clue.BackgroundImage = My.Resources.ClueHover
    End Sub

    Private Sub Clue_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clue.MouseLeave
        Clue.BackgroundImage = My.Resources.ClueNormal
    End Sub

    Private Sub btnContinue_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContinue.MouseEnter
        btnContinue.BackgroundImage = My.Resources.btnContinueHover
    End Sub

    Private Sub btnContinue_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContinue.MouseLeave
        btnContinue.BackgroundImage = My.Resources.btnContinue
    End Sub
#End Region

End Class
