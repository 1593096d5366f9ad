''' <summary>
''' Runs a clue-hunt arithmetic challenge on a WinForms form. The player moves the mouse to find a
''' hidden clue, clicks it to get an addition, subtraction or multiplication problem, and types an
''' answer. A timer tick places each clue, ends the stage once enough correct answers are counted,
''' and starts the next clue after each answer. NewProblem builds the operands and the expected
''' answer, CheckProblem scores the typed answer and logs it, and btnDone_Click updates the counters
''' and restarts the cycle. Shared fields such as ProblemInSession, StageTracker, Numbers and
''' ValueToUpdate carry state between these handlers, so the order load → tick → hover → click →
''' done matters.
''' </summary>
Public Class frmArcadeTestChallenge

#Region "Declarations"

    ''' <summary>
    ''' Compared with MathType members in NewProblem. It is forced to addition at load for
    ''' difficulty 0 and re-chosen from DifficultyLevel on every new problem.
    ''' </summary>
    Public MyMathType As Int32 = 0
    ''' <summary>
    ''' Picks the clue counts in frmMain_Load (0, 1, 2, anything else) and is passed as
    ''' DifficultyLevel to NewProblem. There only 0 to 5 select operand ranges and a math type.
    ''' </summary>
    Public MyDifficulty As Int32 = 0

    'Clues
        Public CurrentClue As Int16 = 0
        ''' <summary>
        ''' Compared with nothing in this form; NextTimer_Tick only reads it to pick which stage's
        ''' clue count applies.
        ''' </summary>
        Public CurrentStage As Int16 = 0
        Public CurrentLevel As Int16 = 0
        ''' <summary>
        ''' Gold paid for the next correct answer. The starting 5 is shown on the gold counter at
        ''' load, and it is then re-rolled from RandomNumber(10, 1) at load and on each NextTimer
        ''' tick.
        ''' </summary>
        Public ValueToUpdate As Int16 = 5
        Public FadeTracker As Int16 = 5
        ''' <summary>
        ''' Correct answers needed on the road stages. NextTimer_Tick checks it for CurrentStage 0,
        ''' 2, 3, 5 and 6.
        ''' </summary>
        Public CluesPerStageRoads As Int16 = 0
        ''' <summary>
        ''' Needed for CurrentStage 1. CluesPerStage2, 3 and 4 serve stages 4, 7 and 8 in
        ''' NextTimer_Tick.
        ''' </summary>
        Public CluesPerStage1 As Int16 = 0
        Public CluesPerStage2 As Int16 = 0
        Public CluesPerStage3 As Int16 = 0
        Public CluesPerStage4 As Int16 = 0
        ''' <summary>
        ''' Counts correct answers only; btnDone_Click raises it and NextTimer_Tick compares it with
        ''' the current stage's clue count to trigger FadeOut.
        ''' </summary>
        Public StageTracker As Int16 = 0

    'Problem
        'Define variables for the difficulty of the current problem
        Dim HighRange As Int64 = 0
        ''' <summary>
        ''' Lower bound for operand draws, passed second to RandomNumber. Multiplication drops it to
        ''' 0 briefly, so every other math type draws with it at 1.
        ''' </summary>
        Dim LowRange As Int64 = 1
        ''' <summary>
        ''' Set by the math-type branch in NewProblem and compared by CheckProblem with the typed
        ''' answer converted to Int64.
        ''' </summary>
        Dim ExpectedAnswer As Int32 = Nothing


        'Public variable for holding the answer the user selects
        Public MyAnswer As String = Nothing

        'Public variable for holding whether or not the problem is active or not
        Public ProblemInSession As Boolean = False

    'Variables to hold pertinent information about specific challenge
        Dim Numbers As Int32 = Nothing
        ''' <summary>
        ''' Holds "Correct" or "Incorrect" after CheckProblem; btnDone_Click branches on it.
        ''' </summary>
        Dim strResponse As String = Nothing


    'Bonus variables
        Public BonusValueActive As Boolean = False

    'Options for slider message
        Public MessageOption As String = Nothing

    'Fader 
        Dim Fading As Int16 = Nothing
        ''' <summary>
        ''' Together with Fading, chooses the foreground picture in ChangeFaderForeGround.
        ''' </summary>
        Dim StageTrackerForInfo As Int16 = Nothing

    'Timers
        Dim SecondsPassed As Int32 = Nothing

#End Region

#Region "Form Load"

    'Keyboard shortcut
    Private Sub frmMain_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter only counts while a problem is showing. ProcessCmdKey forwards Enter here even
        ' when a child control has focus.
        If PanelProblem.Visible = True Then
            If txtAnswer.Text IsNot Nothing Then
                ' Calling the click handler directly keeps one path for submitting, so the
                ' empty-answer check in btnDone_Click also guards the keyboard.
                If e.KeyValue = Keys.Enter Then btnDone_Click(Me, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prepares the first stage: painting styles, cursors, ambience, the starting gold count and
    ''' the per-stage clue counts. It then starts NextTimer, which places the first hidden clue.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Set double buffering to prevent flickering
        Me.DoubleBuffered = True
        ' Double buffering together with user painting keeps the frequent Invalidate(True) calls
        ' from flickering the background image and its child controls.
        Me.SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint, True)
        Me.UpdateStyles()
        ' Lets the form see key presses before the focused text box does, so frmMain_KeyDown can
        ' react to Enter.
        Me.KeyPreview = True

        ' NewUser is set but not read anywhere in this form.
        NewUser = True


        'The users cursor
        Me.Cursor = MainCursor

        'Assign each control on the form the users cursor
        For Each ctl As Control In Me.Controls
            ctl.Cursor = MainCursor
        Next

        'Hide Elsa till needed
        Elsa.Visible = False
        ' The mouth starts hidden and its toggle timer off. FlapTheJaw_Tick only animates once
        ' something enables that timer.
        Mouth.Visible = False
        FlapTheJaw.Enabled = False

        'Set starting backgound image
        Me.BackgroundImage = My.Resources.Aztec_Jungle_Road4_Scene

        'Update the Gold Counter to reflect bonus points if any or add in starting gold pieces if any
        CtlGoldCounter.UpdateGoldCount(ValueToUpdate)
        ' Shows zero clues on the counter before the first correct answer. btnDone_Click later
        ' feeds it CorrectAnswers rather than CurrentClue.
        If CurrentClue = 0 Then CtlclueCounter.UpdateClueCount(0)
        ' Replaces the starting 5, which has just been shown, with the payout for the first clue.
        ' Going by its other uses, RandomNumber takes the upper value first, so this is drawn
        ' between 1 and 10.
        ValueToUpdate = RandomNumber(10, 1)

        'Play jungle ambience
        If MuteAll = False Then BackgroundAmbience1(Environment.CurrentDirectory & "\Assets\Sound\rainforestambience.wav", -3500)

        'Set cursor off the answering box
        txtAnswer.Cursor = MainCursor

        'The users cursor on hover of each control
        Me.Cursor = LookCursor()
        ' Overrides the MainCursor set a few lines above, so the player starts with the looking
        ' cursor while searching for the clue.
        For Each ctl As Control In Me.Controls
            ctl.Cursor = LookCursor()
        Next

        'Hove the done button
        btnDone.Visible = False

        'Set clues per stage
            Select Case MyDifficulty
                Case 0
                ' Difficulty 0 always means addition and only one or two clues per stage. The
                ' harder levels leave the math type to NewProblem.
                MyMathType = MathType.Addition
                    CluesPerStageRoads = RandomNumber(2, 1)
                    CluesPerStage1 = RandomNumber(2, 1)
                    CluesPerStage2 = RandomNumber(2, 1)
                    CluesPerStage3 = RandomNumber(2, 1)
                    CluesPerStage4 = RandomNumber(2, 1)
                Case 1
                    ' Road stages get a larger draw than the numbered stages at each difficulty,
                    ' for example 10–25 against 10–20 at difficulty 1.
                    CluesPerStageRoads = RandomNumber(25, 10)
                    CluesPerStage1 = RandomNumber(20, 10)
                    CluesPerStage2 = RandomNumber(20, 10)
                    CluesPerStage3 = RandomNumber(20, 10)
                    CluesPerStage4 = RandomNumber(20, 10)
                Case 2
                    CluesPerStageRoads = RandomNumber(30, 15)
                    CluesPerStage1 = RandomNumber(25, 15)
                    CluesPerStage2 = RandomNumber(25, 15)
                    CluesPerStage3 = RandomNumber(25, 15)
                    CluesPerStage4 = RandomNumber(25, 15)
                Case Else
                    CluesPerStageRoads = RandomNumber(35, 20)
                    CluesPerStage1 = RandomNumber(30, 20)
                    CluesPerStage2 = RandomNumber(30, 20)
                    CluesPerStage3 = RandomNumber(30, 20)
                    CluesPerStage4 = RandomNumber(30, 20)
            End Select

        'Hide done button
        btnDone.Visible = False

        'Start subject timer for next stage (so user can see message after picking clue before entering program)
        NextTimer.Enabled = True

        'Set clue cursor
        Clue.Cursor = GrabCursor

    End Sub

#End Region

#Region "Set Scene"

#Region "Change area"

    ''' <summary>
    ''' Swaps the scene: stops every ambience and music loop first, so sounds from the old area
    ''' never overlap the new one, then sets the background and plays one sound effect for areas 0
    ''' to 8.
    ''' </summary>
    Public Sub ChangeArea(ByRef NewArea As Int16)

        'Turn off all music and ambience loops
        EndAmbience0()
        EndAmbience1()
        EndMusic0()
        EndMusic1()
        EndMusic2()
        EndMusic3()
        EndMusic4()
        EndMusic5()
        EndMusic6()

        'Set background image
        Select Case NewArea
            Case 0
                Me.BackgroundImage = My.Resources.Aztec_Jungle_Road4_Scene
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\Shocking.mp3", -1250)
            Case 1
                Me.BackgroundImage = My.Resources.Aztec_Temple_Courtyard_Scene
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\OutTemple.mp3", -1250)
            Case 2
                Me.BackgroundImage = My.Resources.Aztec_Jungle_Road2_Scene
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\jungle1.wav", -1250)
            Case 3
                Me.BackgroundImage = My.Resources.Aztec_Jungle_Road3_Scene
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\jungle1.wav", -1250)
            Case 4
                Me.BackgroundImage = My.Resources.Aztec_Building_CloseUp
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\BuildingCloseUp.mp3", -1250)
            Case 5
                Me.BackgroundImage = My.Resources.Aztec_Jungle_Road_Scene
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\jungle1.wav", -1250)
            Case 6
                Me.BackgroundImage = My.Resources.Aztec_Jungle_Road5_Scene
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\jungle1.wav", -1250)
            Case 7
                Me.BackgroundImage = My.Resources.Aztec_Temple_Base_Scene
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\InTemple.mp3", -1250)
            Case 8
                Me.BackgroundImage = My.Resources.Aztec_Temple_Interior_Scene
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\InTemple.mp3", -1250)
            Case Else
                ' Any area number outside 0–8 shows a black image loaded from disk instead of a
                ' resource, and plays no sound.
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\FadeToBlack\Black_100.png")
        End Select

    End Sub

#End Region

#Region "Change Fader Foreground image"

    'Changes the image on what the user clicked
    Private Sub ChangeFaderForeGround()
        ' Each stage has a pair of pictures: Fading = 1 picks the picture that finishes that
        ' stage, and any other value picks the one that starts the next. Stage 8 ignores Fading,
        ' and any other stage clears the picture.
        Select Case StageTrackerForInfo
            Case 0
                If Fading = 1 Then
                    Fader.Image = My.Resources.Jungle_Finish
                Else
                    Fader.Image = My.Resources.Jungle_Outside_Ruins_Start
                End If
            Case 1
                If Fading = 1 Then
                    Fader.Image = My.Resources.Jungle_Ruins_Finish
                Else
                    Fader.Image = My.Resources.Jungle_More_Jungle_Start
                End If
            Case 2
                If Fading = 1 Then
                    Fader.Image = My.Resources.Jungle_Finish
                Else
                    Fader.Image = My.Resources.Jungle_More_Jungle_Start
                End If
            Case 3
                If Fading = 1 Then
                    Fader.Image = My.Resources.Jungle_Finish
                Else
                    Fader.Image = My.Resources.Jungle_Outside_Ruins_Start
                End If
            Case 4
                If Fading = 1 Then
                    Fader.Image = My.Resources.Jungle_Ruins_Finish
                Else
                    Fader.Image = My.Resources.Jungle_More_Jungle_Start
                End If
            Case 5
                If Fading = 1 Then
                    Fader.Image = My.Resources.Jungle_Finish
                Else
                    Fader.Image = My.Resources.Jungle_More_Jungle_Start
                End If
            Case 6
                If Fading = 1 Then
                    Fader.Image = My.Resources.Jungle_Finish
                Else
                    Fader.Image = My.Resources.Jungle_Outside_Temple_Start
                End If
            Case 7
                If Fading = 1 Then
                    Fader.Image = My.Resources.Jungle_Outside_Temple_Finish
                Else
                    Fader.Image = My.Resources.Jungle_Temple_Inside_Start
                End If
            Case 8
                Fader.Image = My.Resources.Jungle_Thats_A_Wrap
            Case Else
                Fader.Image = Nothing
        End Select
        ' Passing True repaints the child controls too, so the Fader picture box shows its new
        ' image right away.
        Me.Invalidate(True)
    End Sub

#End Region

#Region "Next Timer"

    'Get a new problem
    Private Sub NextTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextTimer.Tick

        'Set default settings for showing new problem - This corrects the PanelProblem from being resized by the Challenge Message
        PanelProblem.Size = New Size(377, 314)
        ' The size, location and scroll image are restored on every tick because a challenge
        ' message can resize PanelProblem between problems.
        PanelProblem.Location = New Point(305, 179)
        PanelProblem.BackgroundImage = My.Resources.ProblemScroll

        'Set Stage
        Select Case CurrentStage
            Case 0
                ' When StageTracker reaches the current stage's clue count, the tick stops itself
                ' and hands control to FadeOut before any new clue is placed. For example, with
                ' CluesPerStageRoads = 2 the third clue on stage 0 is never placed.
                If StageTracker = CluesPerStageRoads Then
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 1
                If StageTracker = CluesPerStage1 Then
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 2
                ' Stages 2, 3, 5 and 6 reuse the road count, so every road stage needs the same
                ' number of correct answers.
                If StageTracker = CluesPerStageRoads Then
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 3
                If StageTracker = CluesPerStageRoads Then
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 4
                If StageTracker = CluesPerStage2 Then
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 5
                If StageTracker = CluesPerStageRoads Then
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 6
                If StageTracker = CluesPerStageRoads Then
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 7
                If StageTracker = CluesPerStage3 Then
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 8
                If StageTracker = CluesPerStage4 Then
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
        End Select

        Dim Left As Int32 = Nothing
        Dim Top As Int32 = Nothing
        Dim Right As Int32 = Nothing
        Dim Bottom As Int32 = Nothing

        'Reset the change value
        ValueToUpdate = RandomNumber(10, 1)


        'Place the clue in a random location
        Top = 146
        ' The clue is kept 15 pixels inside the right and bottom edges and below y = 146. For
        ' example, a 1000-pixel-wide form with a 100-pixel clue allows x up to 885.
        Bottom = Me.Height - (Clue.Height + 15)
        Left = 0
        Right = Me.Width - (Clue.Width + 15)
        Me.Clue.Location = New Point(RandomNumber(Right, Left), RandomNumber(Bottom, Top))
        ' The clue stays hidden at its new spot until frmMain_MouseMove finds the pointer over it.
        Clue.Visible = False

        'Set as no clue in session
        ProblemInSession = False

        'Stop this timer - let the last message show till it can be replaced by the next message
        NextTimer.Enabled = False

        'Set slider message
        If MessageOption <> "Moving" Then
            ' MessageOption "Moving" suppresses this prompt; any other value, including Nothing,
            ' shows it.
            SliderMessage.NewMessage(My.Resources.smFindAnotherClue, 4500)
        End If


        'Set new cursor
        Me.Cursor = LookCursor()
        For Each ctl As Control In Me.Controls
            ctl.Cursor = LookCursor()
        Next

    End Sub

#End Region

#End Region

#Region "Wait For Mouse Move - Find Clue"

    ''' <summary>
    ''' The clue is hidden while the player searches, so the form itself gets these move events. A
    ''' pointer strictly inside the clue's bounds reveals it, but only while ProblemInSession is
    ''' False.
    ''' </summary>
    Private Sub frmMain_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        'If the user hovers the clue then
        If e.X > Clue.Location.X And e.X < Clue.Location.X + Clue.Width Then
            ' The comparisons are strict, so a pointer exactly on the clue's edge does not count
            ' as finding it.
            If e.Y > Clue.Location.Y And e.Y < Clue.Location.Y + Clue.Height Then
                If ProblemInSession = False Then

                    'Show clue
                    Clue.Visible = True

                    'Show message
                    SliderMessage.NewMessage(My.Resources.smYouFoundAClue, 4500)

                    'Play sound of new math problem
                    If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\NewBlingChing2.mp3", -2500)
                    ' Switching to MainCursor everywhere, then GrabCursor on the clue, tells the
                    ' player the clue can now be clicked.
                    Me.Cursor = MainCursor
                    For Each ctl As Control In Me.Controls
                        ctl.Cursor = MainCursor
                    Next
                    Clue.Cursor = GrabCursor

                End If
            End If

        End If

        ' Runs on every mouse move, found clue or not, so the whole form and its children repaint
        ' continually while the mouse moves.
        Me.Invalidate(True)

    End Sub

#End Region

#Region "New Math Problem"

    ''' <summary>
    ''' Builds one problem. DifficultyLevel picks the math type and operand range, the operands go
    ''' into the Value labels, and ExpectedAnswer is set. The Finally block shows the panel and
    ''' starts timing even if building failed.
    ''' </summary>
    Public Sub NewProblem(ByRef ParentForm As Object, Optional ByRef Type As Int16 = -1, Optional ByRef DifficultyLevel As Int16 = -1)

        'Play sound of new math problem
        If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\usepaper2.mp3", -1750)

        'Hide problem
        PanelProblem.Visible = False

        'Clear the answer box
        txtAnswer.Clear()
        MyAnswer = Nothing

        'Show the done button again
        btnDone.Visible = True

        'Looking good, time to show the problem
        'Set bool so the clue and done button can not be exposed again till problem is closed
        ProblemInSession = True

        'Hide clue
        Clue.Visible = False

        'Redraw screen
        Me.Invalidate()

        'Define variables for this particular problem
        Dim CurrentLevelToUse As Int32 = RandomNumber(4, 2)


        ' Levels outside 0–5 keep the previous MyMathType.
        Select Case DifficultyLevel

            Case 0
                MyMathType = MathType.Addition

            Case 1 'level 1
                MyMathType = RandomNumber(3, 1)

            Case 2 'level 2
                MyMathType = RandomNumber(4, 1)

            Case 3 'level 3
                MyMathType = RandomNumber(4, 1)

            Case 4 'level 4
                MyMathType = RandomNumber(4, 1)

            Case 5 'level 5
                MyMathType = RandomNumber(4, 1)
        End Select


        'Try
        Try

            'Build each level - defining part...etc
            Select Case MyMathType

                Case MathType.Addition
                    lblProblemType.Text = "+"
                    Select Case DifficultyLevel


                        Case 0 'level 0
                            HighRange = 9
                            Value1.Text = RandomNumber(HighRange, LowRange)
                            ' Pauses the UI thread for 100 ms between operand draws, so each
                            ' problem takes at least 100 ms to build.
                            Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)
                            Value3.Visible = False
                            ' Levels 0 and 1 always use two addends, whatever was drawn above.
                            CurrentLevelToUse = 2

                        Case 1 'level 1
                            HighRange = 15
                            Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)
                            Value3.Visible = False
                            CurrentLevelToUse = 2

                        Case 2 'level 2
                            HighRange = 30
                            Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)
                            Select Case CurrentLevelToUse
                                ' At level 2 a draw of 3 shows Value3 as a third addend. For
                                ' example, 12 + 7 + 25 gives ExpectedAnswer 44.
                                Case 2
                                    Value3.Visible = False
                                Case 3
                                    Value3.Visible = True
                                    Value3.Text = RandomNumber(HighRange, LowRange)
                                Case 4
                                    'Do nothing here - just to surpress rarely condition
                            End Select

                        Case 3 'level 3
                            HighRange = 75
                            Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)
                            Select Case CurrentLevelToUse
                                Case 2
                                    Value3.Visible = False
                                Case 3
                                    Value3.Visible = True
                                    Value3.Text = RandomNumber(HighRange, LowRange)
                                Case 4
                                    'Do nothing here - just to surpress rarely condition
                            End Select

                        Case 4 'level 4
                            HighRange = 100
                            Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)
                            Select Case CurrentLevelToUse
                                Case 2
                                    Value3.Visible = False
                                Case 3
                                    Value3.Visible = True
                                    Value3.Text = RandomNumber(HighRange, LowRange)
                                Case 4
                                    'Do nothing here - just to surpress rarely condition
                            End Select

                        Case 5 'level 5
                            HighRange = 1000
                            Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)
                            Select Case CurrentLevelToUse
                                Case 2
                                    Value3.Visible = False
                                Case 3
                                    Value3.Visible = True
                                    Value3.Text = RandomNumber(HighRange, LowRange)
                                Case 4
                                    'Do nothing here - just to surpress rarely condition
                            End Select

                        Case Else
                            ' This range is set for unknown levels, but no operands are drawn, so
                            ' the labels keep the previous problem's values.
                            HighRange = 999999999999999999
                    End Select


                    'Define the answer
                    Select Case CurrentLevelToUse
                        Case 2
                            ' The sum is computed in Int64 and stored in the Int32 ExpectedAnswer.
                            ' The largest case, three operands at level 5, stays within a few
                            ' thousand.
                            ExpectedAnswer = (Convert.ToInt64(Value2.Text) + Convert.ToInt64(Value1.Text))
                        Case 3
                            ExpectedAnswer = (Convert.ToInt64(Value3.Text) + Convert.ToInt64(Value2.Text) + Convert.ToInt64(Value1.Text))
                        Case 4
                            'Do nothing here - just to surpress rarely condition
                    End Select

                    Exit Select


                Case MathType.Subtraction
                    lblProblemType.Text = "-"
                    ' Subtraction always uses two operands, so CheckProblem logs it as Value2 -
                    ' Value1.
                    CurrentLevelToUse = 2
                    Value3.Visible = False
                    'Choose difficulty
                    Select Case DifficultyLevel
                        Case 0 'level 0
                            HighRange = 10
                        Case 1 'level 1
                            HighRange = 15
                        Case 2 'level 2
                            HighRange = 30
                        Case 3 'level 3
                            HighRange = 75
                        Case 4 'level 4
                            HighRange = 101
                        Case 5 'level 5
                            HighRange = 250
                    End Select
                    'Generate numbers for display
                    Value1.Text = RandomNumber(HighRange, LowRange)
                    Threading.Thread.Sleep(100)
                    Value2.Text = RandomNumber(HighRange, LowRange)
                    ' A minuend of 1 is redrawn with a lower value of 5, so it is not left at 1.
                    If Value2.Text = 1.0 Then Value2.Text = RandomNumber(HighRange, 5)

                    'Build ExpectedAnswer
                    If Convert.ToInt64(Value2.Text) < Convert.ToInt64(Value1.Text) Then Value1.Text = RandomNumber(Convert.ToInt64(Value2.Text) - 1, LowRange)
                    ExpectedAnswer = (Convert.ToInt64(Value2.Text) - Convert.ToInt64(Value1.Text))

                    Exit Select


                Case MathType.Multiplication
                    lblProblemType.Text = "x"
                    CurrentLevelToUse = 2
                    Value3.Visible = False
                    ' LowRange is a field, so it goes back to 1 once both factors are drawn, for the
                    ' addition and subtraction problems after this one.
                    LowRange = 0
                    ' Levels outside 0–5 keep the HighRange left by the previous problem.
                    Select Case DifficultyLevel

                        Case 0 'level 0
                            HighRange = 5
                        Case 1 'level 1
                            HighRange = 5
                        Case 2 'level 2
                            HighRange = 9
                        Case 3 'level 3
                            HighRange = 10
                        Case 4 'level 4
                            HighRange = 20
                        Case 5 'level 5
                            HighRange = 30
                    End Select
                    'Generate numbers for display
                    Value1.Text = RandomNumber(HighRange, LowRange)
                    Threading.Thread.Sleep(100)
                    Value2.Text = RandomNumber(HighRange, LowRange)
                    LowRange = 1

                    'Build ExpectedAnswer

                    ExpectedAnswer = (Convert.ToInt64(Value2.Text) * Convert.ToInt64(Value1.Text))

                    Exit Select

                Case MathType.Division



                Case MathType.Geometry 'square

                Case MathType.Algebra 'exponents

            End Select


        Catch ex As Exception
            ' Shows the error text and carries on into Finally, so the panel still opens with
            ' whatever the labels hold.
            MessageBox.Show("ctlVerticalMathProblem : Public Sub New(ByRef " & Type.ToString & " As Int16, ByRef " & DifficultyLevel.ToString & " As Int16) : [ " & ex.Message & " ]")
        Finally
            Clue.Visible = False
            ' Shows the problem, starts the seconds counter and focuses the answer box, whatever
            ' the branch above did.
            PanelProblem.Visible = True
            SecondHand.Enabled = True
            Me.Invalidate(True)
            txtAnswer.Select()
            ' Saves the operand count so CheckProblem knows whether to log two or three values.
            Numbers = CurrentLevelToUse
        End Try
        Me.Refresh()

    End Sub

#End Region

#Region "Responses"

    ''' <summary>
    ''' Scores the typed answer against ExpectedAnswer and logs the problem with its solve time to
    ''' QuestionArray and SessionProblems. It then logs it to ResponseArrayCorrect or
    ''' ResponseArrayIncorrect and sets strResponse for btnDone_Click.
    ''' </summary>
    Private Sub CheckProblem()

        'Advance Clue count
        CurrentClue = CurrentClue + 1

        'Stop timer being the user hits 1st button
        TotalAnswers = TotalAnswers + 1
        ' Stopping SecondHand first freezes SecondsPassed at the value written into the log lines
        ' below.
        SecondHand.Enabled = False

        'Add the problem to the SessionProblems and QuestionArray for future record keeping
        Try
            Select Case Numbers
                Case 2
                    ' Each entry reads like "12+7=19" followed by dots and the time. Value2 comes
                    ' first, matching the subtraction order minuend - subtrahend.
                    QuestionArray.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                    SessionProblems.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                Case 3
                    ' A three-operand entry repeats the operator between each value, for example
                    ' "25+7+12=44".
                    QuestionArray.Add(Value3.Text & lblProblemType.Text & Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                    SessionProblems.Add(Value3.Text & lblProblemType.Text & Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                Case 4

            End Select

            'Check to see if answer given by user matches expected answer
            If Convert.ToInt64(txtAnswer.Text) = ExpectedAnswer Then
                strResponse = "Correct"

                'Add the problem to the ResponseArrayCorrect for future record keeping
                Select Case Numbers
                    Case 2
                        ResponseArrayCorrect.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                    Case 3
                        ResponseArrayCorrect.Add(Value3.Text & lblProblemType.Text & Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                    Case 4

                End Select
            Else
                strResponse = "Incorrect"

                'Add the problem to the ResponseArrayIncorrect for future record keeping
                Select Case Numbers
                    Case 4
                    Case 2
                        ResponseArrayIncorrect.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                    Case 3
                        ResponseArrayIncorrect.Add(Value3.Text & lblProblemType.Text & Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")

                End Select

            End If
        Catch ex As Exception
            MessageBox.Show("Public Sub CheckAnswer() : [ " & ex.Message & " ]")
            ' On a conversion error the answer is marked Incorrect, and the log entries added
            ' before the error are kept.
            strResponse = "Incorrect"
        End Try

        'Reset the Seconds Passed
        SecondsPassed = 0


    End Sub
#End Region

#Region "Events"

#Region "Clue  Events"
    ''' <summary>
    ''' Opens the problem for the clicked clue, passing the form's difficulty, and removes the
    ''' "found a clue" message so it does not cover the problem.
    ''' </summary>
    Private Sub Clue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clue.Click

        'Set as in session
        ProblemInSession = True

        'Hide clue
        Clue.Visible = False

        'Provide question and req. controls
        Me.NewProblem(Me, MyMathType, MyDifficulty)

        'Hide clue
        Clue.Visible = False

        'Remove slider message object
        SliderMessage.AbortMessage()

        'Redraw screen
        Me.Invalidate(True)

    End Sub

    Private Sub clue_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clue.MouseEnter
        Clue.BackgroundImage = My.Resources.ClueHover
    End Sub

    Private Sub Clue_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clue.MouseLeave
        Clue.BackgroundImage = My.Resources.ClueNormal
    End Sub

#End Region

#Region "Done Button"

    ''' <summary>
    ''' Ignores empty input with a sound; otherwise scores the answer, pays gold and advances the
    ''' stage on a correct answer, and always re-enables NextTimer so the next clue gets placed.
    ''' </summary>
    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click

        'If no answer was entered then
        If txtAnswer.Text = Nothing Or txtAnswer.Text = "" Then
            If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\junglebird.wav", -1750)
            Exit Sub
        End If

        ' Must run before the Select below, because it sets strResponse.
        CheckProblem()

        'Hide Done button
        btnDone.Visible = False

        'Check the response
        Select Case strResponse

            Case "Correct"


                'Show success slider message
                SliderMessage.NewMessage(My.Resources.smCorrect2, 4500)

                'Advance stage
                StageTracker = StageTracker + 1

                'Update the counter
                CurrentClue = CurrentClue + 1

                'Update the counter
                CorrectAnswers = CorrectAnswers + 1
                CtlclueCounter.UpdateClueCount(CorrectAnswers)

                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\CashRing.mp3", -1100)

                'See if a bonus is active
                If BonusValueActive = True Then

                    'Do NOT draw gold at this time - it will counted at the end of this challenge in frmAttempt...
                    'But do update the GoldCount to show payout
                    CtlGoldCounter.UpdateGoldCount(ValueToUpdate)

                    'Now set BonusValueActive back to default
                    ValueToUpdate = ValueToUpdate - (ValueToUpdate - 10)
                    BonusValueActive = False
                Else
                    CtlGoldCounter.UpdateGoldCount(ValueToUpdate)
                End If


                'Hide the problem
                PanelProblem.Visible = False

                ' Draw a gold piece
                NextTimer.Enabled = True

                'Redraw the screen
                Invalidate(True)

            Case "Incorrect"

                'Start timer to present the correct answer for the user
                NextTimer.Enabled = True

                'Show failure slider message
                SliderMessage.NewMessage(My.Resources.smIncorrect2, 4500)

                'Update the counter for happiness
                IncorrectAnswers = IncorrectAnswers + 1
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\junglebird.wav", -1750)

                'Hide problem
                PanelProblem.Visible = False


            Case "You must provide an answer."

                ' CheckProblem only ever sets "Correct" or "Incorrect", so this branch is reached
                ' only if strResponse gets this exact text some other way.
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\answer.wav", -1750)
                Exit Sub

        End Select

    End Sub

    Private Sub btnDone_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.MouseEnter
        btnDone.BackgroundImage = My.Resources.AnswerHover
    End Sub
    Private Sub btnDone_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.MouseLeave
        btnDone.BackgroundImage = My.Resources.Answer
    End Sub

#End Region

#Region "Text Changed"

    ''' <summary>
    ''' Drops the last typed character when the text stops being numeric. For example, "12a" becomes
    ''' "12". Setting Text raises this event again, and the shorter text is checked again.
    ''' </summary>
    Private Sub txtAnswer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnswer.TextChanged
        If txtAnswer.Text = "" Then Exit Sub

        If IsNumeric(txtAnswer.Text) = False Then txtAnswer.Text = txtAnswer.Text.Substring(0, txtAnswer.Text.Length - 1)
    End Sub
#End Region

#Region "Flap the jaw"
    Private Sub FlapTheJaw_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlapTheJaw.Tick
        Invalidate(True)
        ' Each tick picks a new interval, drawn between 10 and 500 ms, so the mouth opens and
        ' closes at an uneven pace.
        FlapTheJaw.Interval = RandomNumber(500, 10)
        If Mouth.Visible = True Then
            Mouth.Visible = False
        Else
            Mouth.Visible = True
        End If
        Me.Invalidate(True)
    End Sub
#End Region

#End Region

#Region "Enable From Anywhere"

    'By doing this you are basically able to put SendKeys into your form.
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal KeyData As Keys) As Boolean
        ' Arrow keys and Enter would normally be consumed by the focused control before KeyDown.
        ' Raising KeyDown directly and returning True marks them handled, so Enter reaches
        ' frmMain_KeyDown from any control.
        If KeyData = Keys.Right Or KeyData = Keys.Left Or KeyData = Keys.Up Or KeyData = Keys.Down Or KeyData = Keys.Enter Then
            Me.OnKeyDown(New KeyEventArgs(KeyData))
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, KeyData)
    End Function

#End Region

#Region "Timers"

    ''' <summary>
    ''' Counts whole seconds while a problem is open. NewProblem starts the timer, CheckProblem
    ''' stops it and zeroes the count after logging it.
    ''' </summary>
    Private Sub SecondHand_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondHand.Tick
        SecondsPassed = SecondsPassed + 1
    End Sub

#End Region

End Class
