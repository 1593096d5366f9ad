''' <summary>
''' Runs a clue-hunt math game across a series of scenes: a timer hides a clue at a random spot,
''' moving the pointer over that spot reveals it, clicking it opens an arithmetic problem, and the
''' typed answer is graded, logged and rewarded with gold. Control cycles from NextTimer through
''' frmMain_MouseMove and Clue_Click into NewProblem, then through btnDone_Click into CheckProblem,
''' and back to NextTimer for the next clue. When the correct answers in a stage (StageTracker)
''' reach that stage's count, NextTimer hands off to FadeOut. FadeOut darkens the screen in steps,
''' advances CurrentStage and swaps the scene through ChangeArea, and FadeIn then brightens it and
''' restarts NextTimer. When CurrentStage reaches 9, FadeIn stops all sound and closes the form,
''' first travelling on or showing a results form depending on CompiledExpansion.
''' </summary>
Public Class frmAztecs
    Public MyMathType As Integer = 0 'Stores the math type for the current problem (multiplication, addition, etc)
    Public MyDifficulty As Integer = 0
    Public CurrentClue As Int16 = 0 'This variable hold the current clue number.
    Public CurrentStage As Int16 = 0 'This variable holds what stage the player is in.
    Public CurrentLevel As Int16 = 0 'This variable holds what stage the player is in.
    ''' <summary>
    ''' Gold paid for the current clue; it starts at 5 for the counter shown at load and is then
    ''' redrawn between 1 and 10 for every new clue.
    ''' </summary>
    Public ValueToUpdate As Int16 = 5
    ''' <summary>
    ''' Darkness step of the fade overlay, from 5 to 100 in steps of 5; its value also names the
    ''' Black_N.png frame that is loaded.
    ''' </summary>
    Public FadeTracker As Int16 = 5
    ''' <summary>
    ''' Correct answers needed to leave a stage; stages 0, 2, 3, 5 and 6 all share the Roads count,
    ''' and stages 1, 4, 7 and 8 use counts 1 to 4 in that order.
    ''' </summary>
    Public CluesPerStageRoads As Int16 = 0
    Public CluesPerStage1 As Int16 = 0
    Public CluesPerStage2 As Int16 = 0
    Public CluesPerStage3 As Int16 = 0
    Public CluesPerStage4 As Int16 = 0
    ''' <summary>
    ''' Correct answers given in the current stage; FadeIn resets it to 0 so each stage counts from
    ''' zero.
    ''' </summary>
    Public StageTracker As Int16 = 0
    Dim HighRange As Long = 0 'Used to set the high end of a random range
    ''' <summary>
    ''' Multiplication lowers this to 0 for its own draws and sets it back to 1, so the other
    ''' problem types draw from 1 upward.
    ''' </summary>
    Dim LowRange As Long = 1 'Used to set the low end of a random range
    Dim ExpectedAnswer As Integer = 0 'Used to store our expected answer.
    Public MyAnswer As String = Nothing 'Used to store the player's entered answer
    Public ProblemInSession As Boolean = False 'Is there a pending question?
    ''' <summary>
    ''' Operand count of the problem on screen (2 or 3); NewProblem writes it only in its Finally
    ''' block, and CheckProblem reads it to build the logged expression.
    ''' </summary>
    Dim Numbers As Integer = 0
    ''' <summary>
    ''' Set by CheckProblem to "Correct" or "Incorrect" and read by btnDone_Click to choose the
    ''' feedback.
    ''' </summary>
    Dim strResponse As String = Nothing
    Public BonusValueActive As Boolean = False
    ''' <summary>
    ''' FadeOut sets this to "Moving" and FadeIn clears it; NextTimer skips its "find another clue"
    ''' message while it holds "Moving".
    ''' </summary>
    Public MessageOption As String = Nothing
    ''' <summary>
    ''' 1 while fading out and 0 while fading in; ChangeFaderForeGround uses it to pick a stage's
    ''' finishing or starting picture.
    ''' </summary>
    Dim Fading As Int16 = 0
    ''' <summary>
    ''' Lags CurrentStage during a transition: it still holds the old stage through FadeOut and
    ''' FadeIn and goes up by one only when FadeIn ends, so the pictures shown match the stage being
    ''' left.
    ''' </summary>
    Dim StageTrackerForInfo As Int16 = 0
    ''' <summary>
    ''' Counted up by SecondHand while a problem is open, written into the log by CheckProblem, then
    ''' reset to 0.
    ''' </summary>
    Dim SecondsPassed As Integer = 0

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If PanelProblem.Visible = True Then
            ' Enter only submits while the problem panel is shown; btnDone_Click itself rejects an
            ' empty answer.
            If txtAnswer.Text Is Nothing = False Then
                'Handles an enter press after an answer entry
                If e.KeyValue = Keys.Enter Then btnDone_Click(Me, Nothing)
            End If
        End If
    End Sub

    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'STANDARD CODE TO MAKE FORMS DOUBLE BUFFERED FOR SMOOTH SCROLLING AND BETTER GRAPHIC PERFORMANCE (FLICKER NOT PRESENT)
        Me.DoubleBuffered = True
        ' Asks the form to do all painting itself into a back buffer, which together with
        ' DoubleBuffered keeps the many Invalidate calls below from flickering.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        UpdateStyles()
        'Allows form to see what is typed in a textbox
        Me.KeyPreview = True
        ' Cursors are set to MainCursor here and replaced by LookCursor further down, so
        ' LookCursor is what the player sees once loading ends.
        NewUser = True
        Cursor = MainCursor
        For Each cntrl As Control In Me.Controls
            cntrl.Cursor = MainCursor
        Next
        Elsa.Visible = False
        Mouth.Visible = False
        FlapTheJaw.Enabled = False
        BackgroundImage = My.Resources.Aztec_Jungle_Road4_Scene
        ' The counter is updated with the starting value of 5 before ValueToUpdate is redrawn for
        ' the first clue on the next line.
        Me.CtlGoldCounter.UpdateGoldCount(Me.ValueToUpdate)
        If Me.CurrentClue = 0 Then
            Me.CtlclueCounter.UpdateClueCount(0)
        End If

        ' RandomNumber is called throughout with the high bound first and the low bound second, as
        ' the HighRange and LowRange calls in NewProblem show.
        Me.ValueToUpdate = RandomNumber(10, 1)
        'Based on the adventure and the number of questions at which it was defined to complete(5,10,15,20,25,30) randomize the clue locations
        'Initialize Music
        If MuteAll = False Then BackgroundAmbience1(System.Environment.CurrentDirectory & "\Assets\Sound\rainforestambience.wav", -3500)
        'INITIALIZE CURSORS
        txtAnswer.Cursor = MainCursor
        Me.Cursor = LookCursor()
        For Each cntrl As Control In Me.Controls
            cntrl.Cursor = LookCursor()
        Next
        ' These totals are reset on every load so the results form only reports this run.
        TotalAnswers = 0
        CorrectAnswers = 0
        IncorrectAnswers = 0
        btnDone.Visible = False
        ' Difficulty sets how many correct answers each stage needs; for example, difficulty 0
        ' gives the road stages between 5 and 20 and the other stages between 5 and 15, while any
        ' value not listed falls into Case Else with the largest counts.
        Select Case MyDifficulty
            Case 0
                MyMathType = MathType.Addition
                CluesPerStageRoads = RandomNumber(20, 5)
                CluesPerStage1 = RandomNumber(15, 5)
                CluesPerStage2 = RandomNumber(15, 5)
                CluesPerStage3 = RandomNumber(15, 5)
                CluesPerStage4 = RandomNumber(15, 5)
            Case 1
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
            ' Difficulty 1982 needs only one or two answers per stage and is then treated as
            ' difficulty 0, so its problems are the easiest addition sums.
            Case 1982
                MyMathType = MathType.Addition
                CluesPerStageRoads = RandomNumber(2, 1)
                CluesPerStage1 = RandomNumber(2, 1)
                CluesPerStage2 = RandomNumber(2, 1)
                CluesPerStage3 = RandomNumber(2, 1)
                CluesPerStage4 = RandomNumber(2, 1)
                MyDifficulty = 0
            Case Else
                CluesPerStageRoads = RandomNumber(35, 20)
                CluesPerStage1 = RandomNumber(30, 20)
                CluesPerStage2 = RandomNumber(30, 20)
                CluesPerStage3 = RandomNumber(30, 20)
                CluesPerStage4 = RandomNumber(30, 20)
        End Select
        btnDone.Visible = False 'Hide button
        ' Starting NextTimer begins the clue loop: its first tick places the first hidden clue.
        Me.NextTimer.Enabled = True
        Me.Clue.Cursor = GrabCursor
    End Sub
    ''' <summary>
    ''' Stops every music track and the area sound effect before choosing the new background and
    ''' sound, so sounds from two areas never overlap; NewArea is CurrentStage as just advanced by
    ''' FadeOut.
    ''' </summary>
    Public Sub ChangeArea(ByRef NewArea As Int16)
        'Used to control the background graphic of the adventure based on the area the player is in.
        'End all music
        EndMusic0() 'Shocking, new adventure, used to start area
        EndMusic1() 'Out temple
        EndMusic2() 'Road1
        EndMusic3() 'Road2
        EndMusic4() 'Buildingclose up
        EndMusic5() 'Road3
        EndMusic6() 'rood4
        EndSoundEffect2() 'dependent upon area set at end of routine
        Select Case NewArea
            Case 0
                Me.BackgroundImage = My.Resources.Aztec_Jungle_Road4_Scene
                'STARTING SCENE
                If MuteAll = False Then SoundEffect2(System.Environment.CurrentDirectory & "\Assets\Sound\Shocking.mp3", -1250)
                ' Only area 0 restarts the rainforest ambience; area 8 stops it, and the areas in
                ' between leave whatever ambience is already playing.
                If MuteAll = False Then BackgroundAmbience1(System.Environment.CurrentDirectory & "\Assets\Sound\rainforestambience.wav", -3500)
            Case 1
                Me.BackgroundImage = My.Resources.Aztec_Temple_Courtyard_Scene
                'OUTSIDE TEMPLE AFTER KEY IS COLLECTED
                If MuteAll = False Then SoundEffect2(System.Environment.CurrentDirectory & "\Assets\Sound\OutTemple.mp3", -1250)
            Case 2
                Me.BackgroundImage = My.Resources.Aztec_Jungle_Road2_Scene
                'GOING INTO RUINS 2ND TIME
                If MuteAll = False Then SoundEffect2(System.Environment.CurrentDirectory & "\Assets\Sound\jungle1.wav", -1250)
            Case 3
                Me.BackgroundImage = My.Resources.Aztec_Jungle_Road3_Scene
                'GOING INTO RUINS (1ST TIME)
                If MuteAll = False Then SoundEffect2(System.Environment.CurrentDirectory & "\Assets\Sound\jungle1.wav", -1250)
            Case 4
                Me.BackgroundImage = My.Resources.Aztec_Building_CloseUp
                'IN RUINS, WALKING TO TEMPLE
                If MuteAll = False Then SoundEffect2(System.Environment.CurrentDirectory & "\Assets\Sound\BuildingCloseUp.mp3", -1250)
            Case 5
                Me.BackgroundImage = My.Resources.Aztec_Jungle_Road_Scene
                If MuteAll = False Then SoundEffect2(System.Environment.CurrentDirectory & "\Assets\Sound\jungle1.wav", -1250)
            Case 6
                Me.BackgroundImage = My.Resources.Aztec_Jungle_Road5_Scene
                'GOING INTO RUINS (1ST TIME)
                If MuteAll = False Then SoundEffect2(System.Environment.CurrentDirectory & "\Assets\Sound\jungle1.wav", -1250)
            Case 7
                Me.BackgroundImage = My.Resources.Aztec_Temple_Base_Scene
                If MuteAll = False Then SoundEffect2(System.Environment.CurrentDirectory & "\Assets\Sound\InTemple.mp3", -1250)
            Case 8
                Me.BackgroundImage = My.Resources.Aztec_Temple_Interior_Scene
                EndAmbience1()
                If MuteAll = False Then SoundEffect2(System.Environment.CurrentDirectory & "\Assets\Sound\InTemple.mp3", -1250)
            Case Else
                ' Area 9 and any later value get a plain black picture, which is the backdrop for
                ' the end sequence in FadeIn.
                Me.BackgroundImage = New Bitmap(System.Environment.CurrentDirectory & "/Assets/Images/FadeToBlack/Black_100.png")

        End Select
    End Sub
    ''' <summary>
    ''' Picks the picture drawn over the black fade frames for the stage in StageTrackerForInfo: the
    ''' stage's finishing picture while fading out (Fading = 1) and the next stage's starting
    ''' picture while fading in.
    ''' </summary>
    Private Sub ChangeFaderForeGround()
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
                    Fader.Image = My.Resources.ChangeSeqTempleIntoView

                End If
            Case 7
                If Fading = 1 Then
                    Fader.Image = My.Resources.Jungle_Outside_Temple_Finish
                Else
                    Fader.Image = My.Resources.Jungle_Temple_Inside_Start
                End If
            Case 8
                ' Stage 8 ignores Fading; the Aztec_Only build shows no picture here, while other
                ' builds show a closing picture that stays up during the long pause set in
                ' FadeOut_Tick.
                If CompiledExpansion = "Aztec_Only" Then
                    Fader.Image = Nothing
                Else
                    Fader.Image = My.Resources.Jungle_Thats_A_Wrap
                End If
            Case Else
                Fader.Image = Nothing
        End Select
        Me.Invalidate(True)
    End Sub
    Private Sub FadeOut_Tick(sender As Object, e As EventArgs) Handles FadeOut.Tick
        MessageOption = "Moving"
        ' FadeTracker climbs 5, 10 … 95, one black frame per tick (19 ticks), and the scene is
        ' swapped only once it reaches 100, behind a fully dark screen.
        If FadeTracker = 100 Then
            FadeOut.Enabled = False
            ' CurrentStage is what NextTimer uses to pick the next stage's clue count, so it must
            ' be advanced before NextTimer runs again in FadeIn.
            CurrentStage += 1
            ChangeArea(CurrentStage)
            If CompiledExpansion <> "Aztec_Only" Then
                ' Delays the first FadeIn tick by 13 seconds after the last stage, which keeps the
                ' closing picture from ChangeFaderForeGround on screen before FadeIn ends the
                ' game.
                If CurrentStage = 9 Then
                    FadeIn.Interval = 13000
                End If
            End If
            FadeIn.Enabled = True
        Else
            Fading = 1
            Me.ChangeFaderForeGround()
            Fader.BringToFront()
            Fader.Dock = DockStyle.Fill
            Fader.BackgroundImageLayout = ImageLayout.Tile
            ' The Black_N.png file must exist for every multiple of 5 from 5 to 100, because
            ' FadeTracker picks the file name directly.
            Fader.BackgroundImage = New Bitmap(System.Environment.CurrentDirectory & "/Assets/Images/FadeToBlack/Black_" & FadeTracker & ".png")
            Fader.Visible = True
            FadeTracker += 5
        End If
        Me.Invalidate(True)
    End Sub
    Private Sub FadeIn_Tick(sender As Object, e As EventArgs) Handles FadeIn.Tick
        ' Stage 9 means every stage is done, so FadeIn's first tick ends the game instead of
        ' fading back in.
        If CurrentStage = 9 Then
            NextTimer.Enabled = False
            Clue.Visible = False
            FadeIn.Enabled = False
            EndAmbience0()
            EndAmbience1()
            EndMusic0()
            EndMusic1()
            EndMusic2()
            EndMusic3()
            EndMusic4()
            EndMusic5()
            EndMusic6()
            Cursor = MainCursor
            For Each cntrl As Control In Me.Controls
                cntrl.Cursor = MainCursor
            Next
            ' The Aztec_Egypt_Only build moves on to travel and the Aztec_Only build shows the
            ' results form; with any other CompiledExpansion value the form just closes.
            If CompiledExpansion = "Aztec_Egypt_Only" Then
                frmTravel.GoingToEgypt()
            ElseIf CompiledExpansion = "Aztec_Only" Then
                Dim FinalResults As New frmResults
                FinalResults.NumberRight = CorrectAnswers
                FinalResults.NumberWrong = IncorrectAnswers
                FinalResults.TotalQuestions = TotalAnswers
                FinalResults.Show()

            End If
            FlushMemory()
            Me.Close()
        Else
            ' FadeTracker starts at 100 here and falls by 5 each tick, so this branch runs at 15,
            ' near the end of the fade-in, and restores the look cursor before play resumes.
            If FadeTracker = 15 Then
                Cursor = LookCursor()
                For Each cntrl As Control In Me.Controls
                    cntrl.Cursor = LookCursor()
                Next
            End If
            ' Reset on every fade-in tick so the new stage counts its correct answers from zero.
            StageTracker = 0
            '0 = Outside the ruins while being chased
            '1 = Inside the ruins
            '2 = Hidden Temple
            '3 = Temple entrance with doors and keyhole


            If FadeTracker = 5 Then
                FadeIn.Enabled = False
                Fader.Dock = DockStyle.None
                Fader.BackgroundImageLayout = ImageLayout.Tile
                Fader.BackgroundImage = Nothing
                Fader.Visible = False
                FadeIn.Enabled = False
                ' Incremented only here, so from now on ChangeFaderForeGround's pictures follow
                ' the new stage.
                StageTrackerForInfo += 1
                NextTimer.Enabled = True
                MessageOption = Nothing
            Else
                Fading = 0
                Me.ChangeFaderForeGround()
                Fader.BringToFront()
                Fader.Dock = DockStyle.Fill
                Fader.BackgroundImageLayout = ImageLayout.Tile
                Fader.BackgroundImage = New Bitmap(System.Environment.CurrentDirectory & "/Assets/Images/FadeToBlack/Black_" & FadeTracker & ".png")
                Fader.Visible = True
                FadeTracker -= 5

            End If
            Me.Invalidate(True)
        End If

    End Sub
    Private Sub NextTimer_Tick(sender As Object, e As EventArgs) Handles NextTimer.Tick
        ' The problem panel is resized and moved back to the same place and scroll picture on
        ' every tick, before each clue.
        Me.PanelProblem.Size = New Size(377, 314)
        Me.PanelProblem.Location = New Point(305, 179)
        PanelProblem.BackgroundImage = My.Resources.ProblemScroll
        ' Ends the stage once StageTracker equals the stage's count; with exact equality, a count
        ' of 5 moves on right after the fifth correct answer, and wrong answers never add to
        ' StageTracker.
        Select Case CurrentStage
            Case 0
                If StageTracker = CluesPerStageRoads Then
                    Cursor = WaitCursor()
                    For Each cntrl As Control In Me.Controls
                        cntrl.Cursor = WaitCursor()
                    Next
                    NextTimer.Enabled = False
                    ' Exits before placing a clue, so nothing can be found while FadeOut runs;
                    ' FadeIn re-enables this timer later.
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 1
                If StageTracker = CluesPerStage1 Then
                    Cursor = WaitCursor()
                    For Each cntrl As Control In Me.Controls
                        cntrl.Cursor = WaitCursor()
                    Next
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 2
                If StageTracker = CluesPerStageRoads Then
                    Cursor = WaitCursor()
                    For Each cntrl As Control In Me.Controls
                        cntrl.Cursor = WaitCursor()
                    Next
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 3
                If StageTracker = CluesPerStageRoads Then
                    Cursor = WaitCursor()
                    For Each cntrl As Control In Me.Controls
                        cntrl.Cursor = WaitCursor()
                    Next
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 4
                If StageTracker = CluesPerStage2 Then
                    Cursor = WaitCursor()
                    For Each cntrl As Control In Me.Controls
                        cntrl.Cursor = WaitCursor()
                    Next
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 5
                If StageTracker = CluesPerStageRoads Then
                    Cursor = WaitCursor()
                    For Each cntrl As Control In Me.Controls
                        cntrl.Cursor = WaitCursor()
                    Next
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 6
                If StageTracker = CluesPerStageRoads Then
                    Cursor = WaitCursor()
                    For Each cntrl As Control In Me.Controls
                        cntrl.Cursor = WaitCursor()
                    Next
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 7
                If StageTracker = CluesPerStage3 Then
                    Cursor = WaitCursor()
                    For Each cntrl As Control In Me.Controls
                        cntrl.Cursor = WaitCursor()
                    Next
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 8
                If StageTracker = CluesPerStage4 Then
                    Cursor = WaitCursor()
                    For Each cntrl As Control In Me.Controls
                        cntrl.Cursor = WaitCursor()
                    Next
                    NextTimer.Enabled = False
                    FadeOut.Enabled = True
                    Exit Sub
                End If
        End Select
        ValueToUpdate = RandomNumber(10, 1)
        ' The clue's top-left corner is drawn so the clue stays 15 pixels inside the form's right
        ' and bottom edges and no higher than y = 146; for example, a 1000 pixel wide form and a
        ' 100 pixel wide clue give x between 0 and 885.
        Me.Clue.Location = New Point(RandomNumber(Me.Width - (Me.Clue.Width + 15), 0), RandomNumber(Me.Height - (Me.Clue.Height + 15), 146))
        Me.Clue.Visible = False
        ' Clearing this lets frmMain_MouseMove reveal the new clue when the pointer passes over
        ' its hidden spot.
        ProblemInSession = False
        ' The timer turns itself off after one placement and is turned back on only after an
        ' answer or a fade-in, so one tick places one clue.
        Me.NextTimer.Enabled = False
        If MessageOption <> "Moving" Then
            Me.SliderMessage.NewMessage(My.Resources.smFindAnotherClue, 4500, False, False)
        End If
        'INITILIZE SWITCH TO MAIN CURSOR & MOUSE
        Me.Cursor = LookCursor()
        For Each cntrl As Control In Me.Controls
            cntrl.Cursor = LookCursor()
        Next
    End Sub
    ''' <summary>
    ''' Generates a new math problem.
    ''' </summary>
    ''' <param name="ParentForm">A reference to the frmMain form.</param>
    ''' <param name="Type">Addition, Subtraction, Multiplication, Division</param>
    ''' <param name="DifficultyLevel">Easy, medium or difficult.</param>
    ''' <remarks></remarks>
    Public Sub NewProblem(ByRef ParentForm As Object, Optional ByRef Type As Int16 = -1, Optional ByRef DifficultyLevel As Int16 = -1)

        ' Opening a problem resets the answer box, shows the Done button and marks a problem as
        ' open before any numbers are drawn.
        If MuteAll = False Then SoundEffect(System.Environment.CurrentDirectory & "\Assets\Sound\usepaper2.mp3", -1750)
        PanelProblem.Visible = False
        txtAnswer.Clear()
        MyAnswer = Nothing
        btnDone.Visible = True
        ProblemInSession = True
        Clue.Visible = False
        Me.Invalidate()

        ' This local Numbers hides the field of the same name; the field is only updated from it
        ' in the Finally block.
        Dim Numbers As Int32 = RandomNumber(4, 2) 'How many numbers will be used for the math problem.
        ' The math type comes from the difficulty, not from the Type argument: level 0 is always
        ' addition, level 1 draws one of three types, and levels 2 to 5 draw one of four; any
        ' other level keeps the type already in MyMathType.
        Select Case DifficultyLevel
            Case 0
                MyMathType = MathType.Addition
            Case 1
                MyMathType = RandomNumber(3, 1) ' Case (1 = Addition, two, 2 = Subtraction, two, 3 = Multiplication two)
            Case 2
                MyMathType = RandomNumber(4, 1)
            Case 3
                MyMathType = RandomNumber(4, 1)
            Case 4
                MyMathType = RandomNumber(4, 1)
            Case 5
                MyMathType = RandomNumber(4, 1)
        End Select

        Try
            Select Case MyMathType


                Case MathType.Addition
                    lblProblemType.Text = "+" ' Sets the mathematical sign
                    ' Each addition level sets the upper bound for the operands; level 0 and level
                    ' 1 always use two operands, while levels 2 to 5 use the random operand count
                    ' drawn above.
                    Select Case DifficultyLevel
                        Case 0
                            HighRange = 9
                            Me.Value1.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Me.Value3.Visible = False
                            Numbers = 2
                        Case 1
                            HighRange = 15
                            Me.Value1.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Me.Value3.Visible = False
                            Numbers = 2
                        Case 2
                            HighRange = 30
                            Me.Value1.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Select Case Numbers
                                Case 2
                                    Me.Value3.Visible = False
                                Case 3
                                    Me.Value3.Visible = True
                                    Me.Value3.Text = RandomNumber(Me.HighRange, Me.LowRange)
                                Case 4
                            End Select
                        Case 3
                            HighRange = 75
                            Me.Value1.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Select Case Numbers
                                Case 2
                                    Me.Value3.Visible = False
                                Case 3
                                    Me.Value3.Visible = True
                                    Me.Value3.Text = RandomNumber(Me.HighRange, Me.LowRange)
                                Case 4
                            End Select
                        Case 4
                            HighRange = 100
                            Me.Value1.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Select Case Numbers
                                Case 2
                                    Me.Value3.Visible = False
                                Case 3
                                    Me.Value3.Visible = True
                                    Me.Value3.Text = RandomNumber(Me.HighRange, Me.LowRange)
                                Case 4
                            End Select
                        Case 5
                            HighRange = 1000
                            Me.Value1.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(Me.HighRange, Me.LowRange)
                            Select Case Numbers
                                Case 2
                                    Me.Value3.Visible = False
                                Case 3
                                    Me.Value3.Visible = True
                                    Me.Value3.Text = RandomNumber(Me.HighRange, Me.LowRange)
                                Case 4
                            End Select
                        Case Else
                            HighRange = 999999999999999999
                    End Select

                    ' A duplicate pair such as 6 + 6 is redrawn when a second draw from 1 to 10
                    ' lands between 1 and 7; a draw of 8 or more keeps the pair, and the redraw
                    ' itself may match again.
                    If Me.Value2.Text = Me.Value1.Text Then
                        Dim Change As Int32 = RandomNumber(10, 1)
                        If Change >= 1 And Change <= 7 Then
                            Me.Value2.Text = RandomNumber(Me.HighRange, Me.LowRange)
                        End If
                    End If

                    Select Case Numbers
                        Case 2
                            ' For example, Value1 = 4 and Value2 = 7 give ExpectedAnswer = 11.
                            ExpectedAnswer = Convert.ToInt64(Me.Value2.Text) + Convert.ToInt64(Me.Value1.Text)
                        Case 3
                            ExpectedAnswer = Convert.ToInt64(Me.Value3.Text) + Convert.ToInt64(Me.Value2.Text) + Convert.ToInt64(Me.Value1.Text)
                        Case 4
                    End Select

                Case MathType.Subtraction
                    lblProblemType.Text = "-"
                    ' Subtraction always uses two operands, with Value2 as the number subtracted
                    ' from.
                    Numbers = 2
                    Me.Value3.Visible = False
                    Select Case DifficultyLevel
                        Case 0
                            HighRange = 10
                        Case 1
                            HighRange = 15
                        Case 2
                            HighRange = 30
                        Case 3
                            HighRange = 75
                        Case 4
                            HighRange = 101
                        Case 5
                            HighRange = 250
                    End Select


                    Me.Value1.Text = RandomNumber(Me.HighRange, Me.LowRange)
                    Threading.Thread.Sleep(100)
                    Me.Value2.Text = RandomNumber(Me.HighRange, Me.LowRange)

                    ' A Value2 of 1 would leave no value below it for the redraw of Value1 further
                    ' down, so it is redrawn from 5 upward.
                    If Me.Value2.Text = 1 Then
                        Me.Value2.Text = RandomNumber(Me.HighRange, 5)
                    End If
                    'Easy
                    If Convert.ToInt64(Me.Value2.Text) < Convert.ToInt64(Me.Value1.Text) Then
                        ' When Value2 is the smaller value, Value1 is redrawn below it so the
                        ' answer is never negative; for example, Value1 = 8 and Value2 = 5 redraw
                        ' Value1 from 1 to 4, and a 3 gives 5 - 3 = 2, while equal values give 0.
                        Me.Value1.Text = RandomNumber(Convert.ToInt64(Me.Value2.Text) - 1, Me.LowRange)
                    End If
                    ExpectedAnswer = Convert.ToInt64(Me.Value2.Text) - Convert.ToInt64(Me.Value1.Text)

                Case MathType.Multiplication
                    lblProblemType.Text = "x"
                    Numbers = 2
                    Me.Value3.Visible = False
                    ' Zero is allowed as a factor only here, and LowRange is put back to 1 right
                    ' after the draws because later problems reuse the field.
                    LowRange = 0
                    Select Case DifficultyLevel
                        Case 0
                            HighRange = 5
                        Case 1
                            HighRange = 5
                        Case 2
                            HighRange = 9
                        Case 3
                            HighRange = 10
                        Case 4
                            HighRange = 20
                        Case 5
                            HighRange = 30
                    End Select

                    Me.Value1.Text = RandomNumber(Me.HighRange, Me.LowRange)
                    Threading.Thread.Sleep(100)
                    Me.Value2.Text = RandomNumber(Me.HighRange, Me.LowRange)
                    LowRange = 1
                    ' For example, 3 and 4 give 12, and any draw of 0 gives 0.
                    ExpectedAnswer = Convert.ToInt64(Me.Value2.Text) * Convert.ToInt64(Me.Value1.Text)

                Case MathType.Division
                Case MathType.Geometry

                Case MathType.Algebra

            End Select
        Catch ex As Exception
            ' Any failure while building the problem is shown in a message box; the Finally block
            ' still opens the panel so play can go on.
            MessageBox.Show("ctlVerticalMathProblem : Public Sub New(ByRef " & Type.ToString & " As Int16, ByRef " & DifficultyLevel.ToString & " As Int16) : [ " & ex.Message & " ]")
        Finally
            Clue.Visible = False
            PanelProblem.Visible = True
            ' Starts the seconds count for this problem; CheckProblem stops it when the answer is
            ' submitted.
            SecondHand.Enabled = True
            Me.Invalidate(True)
            txtAnswer.Select()
            ' Copies the operand count of this problem into the field so CheckProblem logs the
            ' same number of operands that were shown.
            Me.Numbers = Numbers
        End Try
        Me.Refresh() 'Ensures that the image is fully drawn and seen.
    End Sub

    ''' <summary>
    ''' Logs the expression, grades it and sets strResponse for btnDone_Click; it also stops the
    ''' seconds count and resets it afterwards, so every answer is timed from when its own problem
    ''' opened.
    ''' </summary>
    Private Sub CheckProblem()
        'SUB ROUTINE USED TO ACTUALLY CHECK THE ANSWER AGAINST THE PROBLEM, PROBLEM HANDLER CALLS THIS ROUTINE AND CHECKS FOR RESPONSE OF INCORRECT OR CORRECT
        CurrentClue += 1
        TotalAnswers += 1
        SecondHand.Enabled = False
        Try
            Select Case Numbers
                Case 2
                    ' Entries read Value2, the sign, Value1, "=", the typed answer and the time;
                    ' for example, 7 + 4 answered 11 after 6 seconds is logged as 7+4=11 followed
                    ' by dots and "6 seconds to complete".
                    QuestionArray.Add(Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                    SessionProblems.Add(Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                Case 3
                    QuestionArray.Add(Me.Value3.Text & Me.lblProblemType.Text & Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                    SessionProblems.Add(Me.Value3.Text & Me.lblProblemType.Text & Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                Case 4
            End Select
            'Check for correctness
            If Convert.ToInt64(Me.txtAnswer.Text) = ExpectedAnswer Then
                strResponse = "Correct"
                Select Case Numbers
                    Case 2
                        ResponseArrayCorrect.Add(Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                    Case 3
                        ResponseArrayCorrect.Add(Me.Value3.Text & Me.lblProblemType.Text & Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                    Case 4
                End Select
            Else
                strResponse = "Incorrect"
                Select Case Numbers
                    Case 2
                        ResponseArrayIncorrect.Add(Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                    Case 3
                        ResponseArrayIncorrect.Add(Me.Value3.Text & Me.lblProblemType.Text & Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
                    Case 4
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show("Public Sub CheckAnswer() : [ " & ex.Message & " ]")
            strResponse = "Incorrect"
        End Try
        SecondsPassed = 0
    End Sub
    Private Sub Clue_Click(sender As System.Object, e As System.EventArgs) Handles Clue.Click
        ProblemInSession = True
        Clue.Visible = False
        Me.NewProblem(Me, MyMathType, MyDifficulty)
        Clue.Visible = False
        SliderMessage.AbortMessage()
        Me.Invalidate(True)
    End Sub

    Private Sub btnDone_Click(sender As System.Object, e As System.EventArgs) Handles btnDone.Click
        'Check answer, give feedback then calculate new coordinates for clue and finally close the panel
        If Me.txtAnswer.Text = Nothing Or Me.txtAnswer.Text = "" Then
            If MuteAll = False Then SoundEffect(System.Environment.CurrentDirectory & "\Assets\Sound\junglebird.wav", -1750)
            Exit Sub
        End If
        CheckProblem() 'Check to see what type of response result.

        Me.btnDone.Visible = False

        Select Case strResponse

            Case "Correct"
                Me.SliderMessage.NewMessage(My.Resources.smCorrect2, 4500, False, False)
                ' Only correct answers advance StageTracker, which NextTimer compares with the
                ' stage's clue count.
                Me.StageTracker += 1
                CurrentClue += 1
                CorrectAnswers += 1
                CtlclueCounter.UpdateClueCount(CorrectAnswers)
                If MuteAll = False Then SoundEffect(System.Environment.CurrentDirectory & "\Assets\Sound\CashRing.mp3", -1100)

                If BonusValueActive = True Then
                    Me.CtlGoldCounter.UpdateGoldCount(ValueToUpdate)
                    ' This expression always comes to 10 whatever ValueToUpdate held: for example,
                    ' 7 - (7 - 10) = 10.
                    Me.ValueToUpdate = Me.ValueToUpdate - (Me.ValueToUpdate - 10)
                    BonusValueActive = False
                Else
                    Me.CtlGoldCounter.UpdateGoldCount(ValueToUpdate)
                End If

                Me.PanelProblem.Visible = False
                ' Re-enabling NextTimer hides the panel's clue, clears ProblemInSession and places
                ' the next clue on its next tick.
                Me.NextTimer.Enabled = True
                Me.Invalidate(True)

            Case "Incorrect"

                ' A wrong answer also moves on to a new clue, but without counting toward the
                ' stage.
                Me.NextTimer.Enabled = True

                Me.SliderMessage.NewMessage(My.Resources.smIncorrect2, 4500, False, False)
                IncorrectAnswers += 1
                If MuteAll = False Then SoundEffect(System.Environment.CurrentDirectory & "\Assets\Sound\junglebird.wav", -1750)
                Me.PanelProblem.Visible = False
            Case "You must provide an answer."
                If MuteAll = False Then SoundEffect(System.Environment.CurrentDirectory & "\Assets\Sound\answer.wav", -1750)

            Case Else

        End Select

    End Sub
    ''' <summary>
    ''' Arrow keys and Enter are caught before child controls can act on them and are sent through
    ''' OnKeyDown instead, so Enter reaches frmMain_KeyDown and submits the answer; returning True
    ''' stops the default handling, and keys with modifiers such as Shift+Enter do not match and go
    ''' to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        'CODE ALLOWS FOR OVER-RIDE OF KEY DETECTION TO RESPOND TO ARROW KEYS OVER USER CONTROLS
        If (KeyData = Keys.Right) Or (KeyData = Keys.Left) Or (KeyData = Keys.Up) Or (KeyData = Keys.Down) Or (KeyData = Keys.Enter) Then
            Me.OnKeyDown(New KeyEventArgs(KeyData))
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, KeyData)
    End Function
    Private Sub frmMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Uses strict bounds on both axes, so the pointer must be inside the clue's rectangle and
        ' not on its edge.
        If e.X > Me.Clue.Location.X And e.X < (Me.Clue.Location.X + Me.Clue.Width) Then
            If e.Y > Me.Clue.Location.Y And e.Y < (Me.Clue.Location.Y + Me.Clue.Height) Then
                ' Found only while no problem is open; the reveal, message and sound repeat on
                ' each mouse move the form receives inside the rectangle.
                If ProblemInSession = False Then
                    'Do the new problem here
                    Me.Clue.Visible = True 'Layer or shocking if first time
                    Me.SliderMessage.NewMessage(My.Resources.smYouFoundAClue, 4500, False, False)
                    If MuteAll = False Then SoundEffect(System.Environment.CurrentDirectory & "\Assets\Sound\NewBlingChing2.mp3", -2500)
                    Me.Cursor = MainCursor
                    For Each cntrl As Control In Me.Controls
                        cntrl.Cursor = MainCursor
                    Next
                    Me.Clue.Cursor = GrabCursor
                End If
            End If
        End If
        Me.Invalidate(True)
    End Sub
    ''' <summary>
    ''' The four handlers below swap between the hover and normal pictures of the clue and the Done
    ''' button.
    ''' </summary>
    Private Sub clue_MouseEnter(sender As Object, e As EventArgs) Handles Clue.MouseEnter
        Me.Clue.BackgroundImage = My.Resources.ClueHover
    End Sub
    Private Sub Clue_MouseLeave(sender As Object, e As EventArgs) Handles Clue.MouseLeave
        Me.Clue.BackgroundImage = My.Resources.ClueNormal
    End Sub
    Private Sub btnDone_MouseEnter(sender As Object, e As EventArgs) Handles btnDone.MouseEnter
        Me.btnDone.BackgroundImage = My.Resources.AnswerHover
    End Sub
    Private Sub btnDone_MouseLeave(sender As Object, e As EventArgs) Handles btnDone.MouseLeave
        Me.btnDone.BackgroundImage = My.Resources.Answer
    End Sub

    Private Sub txtAnswer_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAnswer.TextChanged
        ' Empty text is allowed so the player can clear the box.
        If Me.txtAnswer.Text = "" Then
            Exit Sub
        End If
        If Not IsNumeric(Me.txtAnswer.Text) Then
            ' Removes only the last character, but setting Text raises this event again, so the
            ' text is trimmed until it is numeric or empty; for example, 12a3 becomes 12a and then
            ' 12.
            Me.txtAnswer.Text = Me.txtAnswer.Text.Substring(0, (Me.txtAnswer.Text.Length - 1))
        End If
    End Sub
    ''' <summary>
    ''' Toggles the mouth picture at a random interval from 10 to 500 ms; Load leaves this timer
    ''' turned off.
    ''' </summary>
    Private Sub FlapTheJaw_Tick(sender As Object, e As EventArgs) Handles FlapTheJaw.Tick
        Me.Invalidate(True)
        FlapTheJaw.Interval = RandomNumber(500, 10)
        If Me.Mouth.Visible = True Then
            Me.Mouth.Visible = False
        Else
            Me.Mouth.Visible = True
        End If
        Me.Invalidate(True)

    End Sub
    ''' <summary>
    ''' Runs while a problem is open, from NewProblem's Finally block until CheckProblem, and each
    ''' tick adds one to the seconds written into the log.
    ''' </summary>
    Private Sub SecondHand_Tick(sender As Object, e As EventArgs) Handles SecondHand.Tick
        SecondsPassed += 1
    End Sub

End Class
