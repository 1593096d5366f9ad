''' <summary>
''' Runs a timed arithmetic treasure hunt across nine desert and sphinx scenes. Each correct answer
''' to a clue's problem earns gold and counts toward the current scene's quota. Load draws per-scene
''' quotas from the difficulty, then NextTimer hides a clue at a random spot. Hovering over that
''' spot reveals the clue, clicking it builds a problem in NewProblem, and Enter or the Done button
''' grades it through CheckProblem. When a quota is met, FadeOut darkens an overlay, ChangeArea
''' swaps the scene and FadeIn lightens it again before NextTimer restarts. After the last scene,
''' FadeIn opens the results form with the shared answer totals.
''' </summary>
Public Class frmEgypt
    Public MyMathType As Integer = 0
    Public MyDifficulty As Integer = 0
    Public CurrentClue As Int16 = 0
    Public CurrentStage As Int16 = 0
    Public CurrentLevel As Int16 = 0
    ''' <summary>
    ''' Gold paid for the next correct answer; NextTimer redraws it with RandomNumber(10, 1) for
    ''' each clue it places, and btnDone_Click passes it to the gold counter.
    ''' </summary>
    Public ValueToUpdate As Int16 = 5
    ''' <summary>
    ''' Number in the current black overlay frame's file name, moved in steps of 5. FadeOut raises
    ''' it from 5 to 100 and FadeIn lowers it back to 5, so it is 5 again when the next fade-out
    ''' begins.
    ''' </summary>
    Public FadeTracker As Int16 = 5

    ''' <summary>
    ''' Quota of correct answers for scenes 0, 2, 3, 5 and 6. Scenes 1, 4, 7 and 8 use
    ''' CluesPerStage1 to CluesPerStage4 in that order (see NextTimer_Tick).
    ''' </summary>
    Public CluesPerStageRoads As Int16 = 0
    Public CluesPerStage1 As Int16 = 0
    Public CluesPerStage2 As Int16 = 0
    Public CluesPerStage3 As Int16 = 0
    Public CluesPerStage4 As Int16 = 0
    ''' <summary>
    ''' Correct answers in the current scene; btnDone_Click raises it on a correct answer and
    ''' FadeIn_Tick sets it back to 0 for the next scene.
    ''' </summary>
    Public StageTracker As Int16 = 0

    ''' <summary>
    ''' Bounds passed to RandomNumber when drawing operands; NewProblem sets HighRange per
    ''' difficulty, while LowRange stays 1 except during the multiplication draw.
    ''' </summary>
    Dim HighRange As Long = 0
    Dim LowRange As Long = 1
    ''' <summary>
    ''' Answer that CheckProblem compares with the typed text; NewProblem sets it.
    ''' </summary>
    Dim ExpectedAnswer As Int32 = 0
    Public MyAnswer As String = Nothing
    ''' <summary>
    ''' False from the moment a clue is placed until it is clicked; while False, hovering over the
    ''' hidden clue reveals it.
    ''' </summary>
    Public ProblemInSession As Boolean = False
    ''' <summary>
    ''' Operand count of the problem on screen, copied from NewProblem's local of the same name;
    ''' CheckProblem uses it to choose how the problem text is built.
    ''' </summary>
    Dim Numbers As Int32 = 0
    ''' <summary>
    ''' Grading result from CheckProblem, "Correct" or "Incorrect", read by btnDone_Click right
    ''' after the call.
    ''' </summary>
    Dim strResponse As String = Nothing
    ''' <summary>
    ''' When True, the next correct answer goes through the bonus branch in btnDone_Click, which
    ''' then clears it.
    ''' </summary>
    Public BonusValueActive As Boolean = False
    ''' <summary>
    ''' Set to "Moving" on every FadeOut tick and cleared when FadeIn finishes; NextTimer_Tick shows
    ''' the find-another-clue message only when it is not "Moving".
    ''' </summary>
    Public MessageOption As String = Nothing
    ''' <summary>
    ''' 1 during fade-out and 0 during fade-in; ChangeFaderForeGround uses it to choose the leaving
    ''' scene's finish caption or the coming scene's start caption.
    ''' </summary>
    Dim Fading As Int16 = 0
    ''' <summary>
    ''' Counts finished fade-ins. During fade-out it equals CurrentStage, and during fade-in it is
    ''' one lower, because FadeOut raises CurrentStage first and this only rises when the fade-in
    ''' ends.
    ''' </summary>
    Private StageTrackerForInfo As Int16 = 0
    ''' <summary>
    ''' Animation steps of the three flames; starting them at 0, 1 and 2 keeps the flames out of
    ''' step with each other.
    ''' </summary>
    Dim Flame01Step As Int16 = 0
    Dim Flame02Step As Int16 = 1
    Dim Flame03Step As Int16 = 2
    ''' <summary>
    ''' Seconds spent on the current problem; SecondHand_Tick counts them and CheckProblem records
    ''' them with the problem and resets them.
    ''' </summary>
    Dim SecondsPassed As Int32 = 0
    ''' <summary>
    ''' Enter while the problem panel shows submits the answer as if Done were clicked. Arrow and
    ''' Enter keys reach this handler through ProcessCmdKey even when the answer box has focus.
    ''' </summary>
    Private Sub frmMain2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.PanelProblem.Visible = True Then
            If txtAnswer.Text Is Nothing = False Then
                ' 13 is the key code for Enter.
                If e.KeyValue = 13 Then
                    Me.btnDone_Click(Me, Nothing)
                    Exit Sub
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets up drawing, cursors and sound, then draws every scene's quota from MyDifficulty and
    ''' starts NextTimer to place the first clue. MyDifficulty has to be set before the form loads,
    ''' because the quotas are drawn only here.
    ''' </summary>
    Private Sub frmMain2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Double buffering and painting only in WM_PAINT reduce flicker when the backgrounds,
        ' flames and overlay repaint after the many Invalidate calls.
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.UpdateStyles()

        ' KeyPreview lets the form's KeyDown handler see keys typed into txtAnswer.
        Me.KeyPreview = True
        NewUser = True
        Me.Cursor = MainCursor
        For Each FormControl As Control In Me.Controls
            FormControl.Cursor = MainCursor
        Next
        Me.Elsa.Visible = False
        Me.Mouth.Visible = False
        Me.FlapTheJaw.Enabled = False
        Me.Flame_01.BackgroundImageLayout = ImageLayout.None
        Me.Flame_02.BackgroundImageLayout = ImageLayout.None
        Me.Flame_03.BackgroundImageLayout = ImageLayout.None
        Me.BackgroundImage = My.Resources.Eqypt_Desert_Road1
        Me.CtlGoldCounter.UpdateGoldCount(Me.ValueToUpdate)

        If Me.CurrentClue = 0 Then
            Me.CtlclueCounter.UpdateClueCount(0)
        End If

        ' Gold value for the first clue; NextTimer draws a new value for each later clue.
        Me.ValueToUpdate = RandomNumber(10, 1)
        If MuteAll = False Then
            BackgroundAmbience1(Environment.CurrentDirectory & "\Assets\Sound\wind.wav", -2800)
        End If

        txtAnswer.Cursor = MainCursor
        Me.Cursor = LookCursor()
        For Each FormControl As Control In Me.Controls
            FormControl.Cursor = LookCursor()
        Next

        ' Higher difficulty raises both bounds of every quota. For example, at difficulty 0 the
        ' road-scene quota comes from RandomNumber(20, 5) and the others from RandomNumber(15, 5).
        Select Case MyDifficulty
            Case 0
                Me.MyMathType = MathType.Addition
                Me.CluesPerStageRoads = RandomNumber(20, 5)
                Me.CluesPerStage1 = RandomNumber(15, 5)
                Me.CluesPerStage2 = RandomNumber(15, 5)
                Me.CluesPerStage3 = RandomNumber(15, 5)
                Me.CluesPerStage4 = RandomNumber(15, 5)
            ' No math type is set here for this difficulty or those after it; NewProblem chooses
            ' the type for each problem from the difficulty level.
            Case 1
                Me.CluesPerStageRoads = RandomNumber(25, 10)
                Me.CluesPerStage1 = RandomNumber(20, 10)
                Me.CluesPerStage2 = RandomNumber(20, 10)
                Me.CluesPerStage3 = RandomNumber(20, 10)
                Me.CluesPerStage4 = RandomNumber(20, 10)
            Case 2
                Me.CluesPerStageRoads = RandomNumber(30, 15)
                Me.CluesPerStage1 = RandomNumber(25, 15)
                Me.CluesPerStage2 = RandomNumber(25, 15)
                Me.CluesPerStage3 = RandomNumber(25, 15)
                Me.CluesPerStage4 = RandomNumber(25, 15)
            ' Difficulty 1982 uses tiny quotas and then resets MyDifficulty to 0, so its problems
            ' are generated at the easiest level.
            Case 1982
                Me.MyMathType = MathType.Addition
                Me.CluesPerStageRoads = RandomNumber(2, 1)
                Me.CluesPerStage1 = RandomNumber(2, 1)
                Me.CluesPerStage2 = RandomNumber(2, 1)
                Me.CluesPerStage3 = RandomNumber(2, 1)
                Me.CluesPerStage4 = RandomNumber(2, 1)
                MyDifficulty = 0
            Case Else
                Me.CluesPerStageRoads = RandomNumber(35, 20)
                Me.CluesPerStage1 = RandomNumber(30, 20)
                Me.CluesPerStage2 = RandomNumber(30, 20)
                Me.CluesPerStage3 = RandomNumber(30, 20)
                Me.CluesPerStage4 = RandomNumber(30, 20)
        End Select

            ' Done stays hidden until NewProblem shows a problem.
            Me.btnDone.Visible = False
            Me.NextTimer.Enabled = True
        Clue.Cursor = GrabCursor
    End Sub

    ''' <summary>
    ''' Stops every music channel and the second effect channel so sounds from the previous scene do
    ''' not overlap, then sets the background and sounds for scene NewArea. Scene 7 starts the flame
    ''' animation and scene 8 stops it. Any other value, such as 9 after the last scene, shows the
    ''' all-black frame.
    ''' </summary>
    Public Sub ChangeArea(ByRef NewArea As Int16)
        EndMusic0()
        EndMusic1()
        EndMusic2()
        EndMusic3()
        EndMusic4()
        EndMusic5()
        EndMusic6()
        EndSoundEffect2()

        Select Case NewArea
            Case 0
                Me.BackgroundImage = My.Resources.Eqypt_Desert_Road1
                If MuteAll = False Then
                    SoundEffect2(Environment.CurrentDirectory & "\Assets\Sound\Afrika.mp3", -1250)
                End If
                If MuteAll = False Then
                    BackgroundAmbience1(Environment.CurrentDirectory & "\Assets\Sound\wind.wav", -2800)
                End If

            Case 1
                Me.BackgroundImage = My.Resources.Eqypt_Desert_Road2
                If MuteAll = False Then
                    BackgroundAmbience1(Environment.CurrentDirectory & "\Assets\Sound\wind.wav", -2800)
                End If
            Case 2
                Me.BackgroundImage = My.Resources.Eqypt_Shanty_CloseUp
                If MuteAll = False Then
                    BackgroundAmbience1(Environment.CurrentDirectory & "\Assets\Sound\wind.wav", -2800)
                End If
            Case 3
                Me.BackgroundImage = My.Resources.Eqypt_Desert_Road3
                If MuteAll = False Then
                    BackgroundAmbience1(Environment.CurrentDirectory & "\Assets\Sound\wind.wav", -2800)
                End If
            Case 4
                Me.BackgroundImage = My.Resources.Eqypt_Spinx_Distance
                If MuteAll = False Then
                    SoundEffect2(Environment.CurrentDirectory & "\Assets\Sound\BuildingCloseUp.mp3", -1250)
                End If
                If MuteAll = False Then
                    BackgroundAmbience1(Environment.CurrentDirectory & "\Assets\Sound\wind.wav", -2800)
                End If
            Case 5
                Me.BackgroundImage = My.Resources.Eqypt_Desert_Road1
                If MuteAll = False Then
                    SoundEffect2(Environment.CurrentDirectory & "\Assets\Sound\wind.wav", -2800)
                End If

            Case 6
                Me.BackgroundImage = My.Resources.Eqypt_Spinx_CloseUp
                If MuteAll = False Then
                    SoundEffect2(Environment.CurrentDirectory & "\Assets\Sound\wind.wav", -2800)
                End If

            Case 7

                Me.Flame_01.Visible = True
                Me.Flame_02.Visible = True
                Me.Flame_03.Visible = True
                Me.AnimateFlames.Enabled = True


                Me.BackgroundImage = My.Resources.Eqypt_Spinx_Interior
                If MuteAll = False Then
                    SoundEffect2(Environment.CurrentDirectory & "\Assets\Sound\SandTemple.mp3", -1250)
                End If

            Case 8
                Me.Flame_01.Visible = False
                Me.Flame_02.Visible = False
                Me.Flame_03.Visible = False
                Me.AnimateFlames.Enabled = False

                Me.BackgroundImage = My.Resources.Eqypt_Spinx_Tomb
                If MuteAll = False Then
                    SoundEffect2(Environment.CurrentDirectory & "\Assets\Sound\DesertBattle.mp3", -1250)
                End If
            Case Else

                ' The frame is read from disk relative to the current directory, as the sound
                ' files are, so the working directory has to hold the Assets folder or the Bitmap
                ' constructor throws.
                Dim Fade As New Bitmap(Environment.CurrentDirectory & "/Assets/Images/FadeToBlack/Black_100.png")
                Me.BackgroundImage = Fade

        End Select

    End Sub
    ''' <summary>
    ''' Picks the caption drawn in the overlay's foreground from StageTrackerForInfo and Fading. On
    ''' the first scene change StageTrackerForInfo is 0, so fade-out shows Desert_Finish and fade-in
    ''' shows Desert_More_Desert_Start. Transition 8 shows Desert_Thats_A_Wrap in both directions.
    ''' </summary>
    Private Sub ChangeFaderForeGround()
        Select Case StageTrackerForInfo
            Case 0
                If Fading = 1 Then
                    Me.Fader.Image = My.Resources.Desert_Finish
                Else
                    Me.Fader.Image = My.Resources.Desert_More_Desert_Start
                End If
            Case 1
                If Fading = 1 Then
                    Me.Fader.Image = My.Resources.Desert_Finish
                Else
                    Me.Fader.Image = My.Resources.Desert_Found_Camp_Start
                End If
            Case 2
                If Fading = 1 Then
                    Me.Fader.Image = My.Resources.Desert_Outside_Camp_Finish
                Else
                    Me.Fader.Image = My.Resources.Desert_More_Desert_Start
                End If
            Case 3
                If Fading = 1 Then
                    Me.Fader.Image = My.Resources.Desert_Finish
                Else
                    Me.Fader.Image = My.Resources.Desert_Sphinx_Distance_Start
                End If
            Case 4
                If Fading = 1 Then
                    Me.Fader.Image = My.Resources.Desert_Outside_Sphinx_Distance_Finish
                Else
                    Me.Fader.Image = My.Resources.Desert_More_Desert_Start
                End If
            Case 5
                If Fading = 1 Then
                    Me.Fader.Image = My.Resources.Desert_Finish
                Else
                    Me.Fader.Image = My.Resources.Desert_Outside_Sphinx_Start
                End If
            Case 6
                If Fading = 1 Then
                    Me.Fader.Image = My.Resources.Desert_Outside_Sphinx_Finish
                Else
                    Me.Fader.Image = My.Resources.Desert_Sphinx_Just_Got_In
                End If
            Case 7
                If Fading = 1 Then
                    Me.Fader.Image = My.Resources.Desert_Inside_Sphinx_Finish
                Else
                    Me.Fader.Image = My.Resources.Desert_Sphinx_Tomb_Start
                End If
            Case 8
                Me.Fader.Image = My.Resources.Desert_Thats_A_Wrap
            Case Else
                Me.Fader.Image = Nothing

        End Select
        Me.Invalidate(True)
    End Sub
    ''' <summary>
    ''' Each tick darkens the overlay by one step and raises FadeTracker by 5. The first tick shows
    ''' Black_5 and the nineteenth shows Black_95. When FadeTracker reaches 100, it advances
    ''' CurrentStage, changes the scene behind the overlay and hands control to FadeIn.
    ''' </summary>
    Private Sub FadeOut_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FadeOut.Tick
        MessageOption = "Moving"
        If Me.FadeTracker = 100 Then
            Me.FadeOut.Enabled = False
            Me.CurrentStage = CurrentStage + 1
            Me.ChangeArea(Me.CurrentStage)
            ' Past the last scene, FadeIn's first tick opens the results. The 15000 ms interval
            ' keeps the closing caption on screen for about 15 seconds before that.
            If Me.CurrentStage = 9 Then
                Me.FadeIn.Interval = 15000
            End If
            Me.FadeIn.Enabled = True
        Else
            Fading = 1
            Me.ChangeFaderForeGround()
            Me.Fader.BringToFront()
            Me.Fader.Dock = DockStyle.Fill
            Me.Fader.BackgroundImageLayout = ImageLayout.Tile
            ' The frame file is named after FadeTracker; for example, Black_35.png is loaded when
            ' FadeTracker is 35.
            Me.Fader.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/FadeToBlack/Black_" & Me.FadeTracker & ".png")
            Me.Fader.Visible = True
            Me.FadeTracker = Me.FadeTracker + 5
        End If
        Me.Invalidate(True)

    End Sub
    ''' <summary>
    ''' Lightens the overlay one step per tick, from Black_100 down to Black_10, and lowers
    ''' FadeTracker by 5. When FadeTracker reaches 5, it hides the overlay, counts the transition
    ''' and restarts NextTimer. If CurrentStage has moved past the last scene, it instead stops the
    ''' timers and sounds, passes the shared totals to the results form and closes this form.
    ''' </summary>
    Private Sub FadeIn_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FadeIn.Tick
        If CurrentStage = 9 Then
            Dim ResultsForm As New frmResults
            ResultsForm.NumberRight = CorrectAnswers
            ResultsForm.NumberWrong = IncorrectAnswers
            ResultsForm.TotalQuestions = TotalAnswers
            Me.NextTimer.Enabled = False
            Me.Clue.Visible = False
            Me.FadeIn.Enabled = False
            EndAmbience0()
            EndAmbience1()

            EndMusic0()
            EndMusic1()
            EndMusic2()
            EndMusic3()
            EndMusic4()
            EndMusic5()
            EndMusic6()

            Me.Cursor = MainCursor
            For Each FormControl As Control In Me.Controls
                FormControl.Cursor = MainCursor
            Next

            ResultsForm.Show()
            Me.Close()
        Else

            ' At 15 only two more overlay frames remain, so the look cursor replaces the wait
            ' cursor shortly before play resumes.
            If FadeTracker = 15 Then
                Me.Cursor = LookCursor()
                For Each FormControl As Control In Me.Controls
                    FormControl.Cursor = LookCursor()
                Next
            End If
            ' Cleared on every fade-in tick so the new scene's quota counts from zero.
            Me.StageTracker = 0
            If Me.FadeTracker = 5 Then
                Me.FadeIn.Enabled = False
                Me.Fader.Dock = DockStyle.None
                Me.Fader.BackgroundImageLayout = ImageLayout.Tile
                Me.Fader.BackgroundImage = Nothing
                Me.Fader.Visible = False
                Me.FadeIn.Enabled = False
                Me.StageTrackerForInfo += 1
                Me.NextTimer.Enabled = True
                MessageOption = Nothing
            Else
                Fading = 0
                Me.ChangeFaderForeGround()
                Me.Fader.BringToFront()
                Me.Fader.Dock = DockStyle.Fill
                Me.Fader.BackgroundImageLayout = ImageLayout.Tile
                Me.Fader.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "/Assets/Images/FadeToBlack/Black_" & Me.FadeTracker & ".png")
                Me.Fader.Visible = True
                Me.FadeTracker = Me.FadeTracker - 5
            End If
            Me.Invalidate(True)
        End If
    End Sub
    ''' <summary>
    ''' Runs once per clue and then turns itself off, after either starting a scene change or
    ''' placing the next hidden clue. It first checks the current scene's quota against StageTracker
    ''' and starts FadeOut if the quota is met.
    ''' </summary>
    Private Sub NextTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextTimer.Tick
        ' The problem panel gets its fixed size, position and scroll background before each clue.
        PanelProblem.Size = New Size(377, 314)
        PanelProblem.Location = New Point(305, 179)
        PanelProblem.BackgroundImage = My.Resources.ProblemScroll
        Select Case Me.CurrentStage
            Case 0
                If Me.StageTracker = Me.CluesPerStageRoads Then
                    Me.Cursor = WaitCursor()
                    For Each FormControl As Control In Me.Controls
                        FormControl.Cursor = WaitCursor()
                    Next
                    ' NextTimer is turned off before FadeOut starts, so no clue is placed during
                    ' the scene change.
                    Me.NextTimer.Enabled = False
                    Me.FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 1
                If Me.StageTracker = Me.CluesPerStage1 Then
                    Me.Cursor = WaitCursor()
                    For Each FormControl As Control In Me.Controls
                        FormControl.Cursor = WaitCursor()
                    Next
                    Me.NextTimer.Enabled = False
                    Me.FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 2
                If Me.StageTracker = Me.CluesPerStageRoads Then
                    Me.Cursor = WaitCursor()
                    For Each FormControl As Control In Me.Controls
                        FormControl.Cursor = WaitCursor()
                    Next
                    Me.NextTimer.Enabled = False
                    Me.FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 3
                If Me.StageTracker = Me.CluesPerStageRoads Then
                    Me.Cursor = WaitCursor()
                    For Each FormControl As Control In Me.Controls
                        FormControl.Cursor = WaitCursor()
                    Next
                    Me.NextTimer.Enabled = False
                    Me.FadeOut.Enabled = True
                    Exit Sub
                End If

            Case 4
                If Me.StageTracker = Me.CluesPerStage2 Then
                    Me.Cursor = WaitCursor()
                    For Each FormControl As Control In Me.Controls
                        FormControl.Cursor = WaitCursor()
                    Next
                    Me.NextTimer.Enabled = False
                    Me.FadeOut.Enabled = True
                    Exit Sub

                End If
            Case 5
                If Me.StageTracker = Me.CluesPerStageRoads Then
                    Me.Cursor = WaitCursor()
                    For Each FormControl As Control In Me.Controls
                        FormControl.Cursor = WaitCursor()
                    Next
                    Me.NextTimer.Enabled = False
                    Me.FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 6
                If Me.StageTracker = Me.CluesPerStageRoads Then
                    Me.Cursor = WaitCursor()
                    For Each FormControl As Control In Me.Controls
                        FormControl.Cursor = WaitCursor()
                    Next
                    Me.NextTimer.Enabled = False
                    Me.FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 7
                If Me.StageTracker = Me.CluesPerStage3 Then
                    Me.Cursor = WaitCursor()
                    For Each FormControl As Control In Me.Controls
                        FormControl.Cursor = WaitCursor()
                    Next
                    Me.NextTimer.Enabled = False
                    Me.FadeOut.Enabled = True
                    Exit Sub
                End If
            Case 8
                If Me.StageTracker = Me.CluesPerStage4 Then
                    Me.Cursor = WaitCursor()
                    For Each FormControl As Control In Me.Controls
                        FormControl.Cursor = WaitCursor()
                    Next
                    Me.NextTimer.Enabled = False
                    Me.FadeOut.Enabled = True
                    Exit Sub
                End If
        End Select

        ' Gold for this clue is drawn fresh, so each find can pay a different amount.
        Me.ValueToUpdate = RandomNumber(10, 1)
        ' The clue stays at least 15 pixels inside the right and bottom edges and no nearer the
        ' top than y = 146. For a 1000-pixel-wide form and a 100-pixel clue, x comes from
        ' RandomNumber(885, 0).
        Me.Clue.Location = New Point(RandomNumber(Me.Width - (Me.Clue.Width + 15), 0), RandomNumber(Me.Height - (Me.Clue.Height + 15), 146))
        ' The clue is kept hidden; frmMain2_MouseMove shows it once the pointer passes over this
        ' spot.
        Me.Clue.Visible = False

        ' Re-arms the hover check in frmMain2_MouseMove for the new clue.
        Me.ProblemInSession = False
        Me.NextTimer.Enabled = False

        If MessageOption <> "Moving" Then
            Me.SliderMessage.NewMessage(My.Resources.smFindAnotherClue, 4500, False, False)
        End If
        Me.Cursor = LookCursor()
        For Each FormControl As Control In Me.Controls
            FormControl.Cursor = LookCursor()
        Next
    End Sub
    ''' <summary>
    ''' Builds and shows one problem from DifficultyLevel; Type is used only in the error text.
    ''' Level 0 is always addition, level 1 draws the type with RandomNumber(3, 1) and levels 2 to 5
    ''' with RandomNumber(4, 1); any other level keeps the previous MyMathType. The Finally block
    ''' always opens the panel, starts SecondHand and focuses the answer box, even if generation
    ''' throws.
    ''' </summary>
    Public Sub NewProblem(ByRef ParentForm As Object, Optional ByRef Type As Int16 = -1, Optional ByRef DifficultyLevel As Int16 = -1)
        If MuteAll = False Then
            SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\usepaper2.mp3", -1750)
        End If
        Me.PanelProblem.Visible = False
        Me.txtAnswer.Clear()
        Me.MyAnswer = Nothing
        Me.btnDone.Visible = True

        Me.ProblemInSession = True

        Me.Clue.Visible = False

        Me.Invalidate()
        ' This local shadows the Numbers field and is drawn with RandomNumber(4, 2). For addition
        ' at levels 2 to 5 it decides whether a third operand is shown; the other branches set it
        ' to 2. Finally copies it to the field.
        Dim Numbers As Int32 = RandomNumber(4, 2)

        Select Case DifficultyLevel
            Case 0
                Me.MyMathType = MathType.Addition
            Case 1
                Me.MyMathType = RandomNumber(3, 1)
            Case 2
                Me.MyMathType = RandomNumber(4, 1)
            Case 3
                Me.MyMathType = RandomNumber(4, 1)
            Case 4
                Me.MyMathType = RandomNumber(4, 1)
            Case 5
                Me.MyMathType = RandomNumber(4, 1)
        End Select


        Try
            Select Case Me.MyMathType

                Case MathType.Addition
                    Me.lblProblemType.Text = "+"
                    ' Levels 0 and 1 always use two operands. Levels 2 to 5 raise HighRange to 30,
                    ' 75, 100 and 1000 and show a third operand when Numbers is 3.
                    Select Case DifficultyLevel

                        Case 0
                            Me.HighRange = 9
                            Me.Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(HighRange, LowRange)
                            Me.Value3.Visible = False
                            Numbers = 2

                        Case 1
                            Me.HighRange = 15
                            Me.Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(HighRange, LowRange)
                            Me.Value3.Visible = False
                            Numbers = 2

                        Case 2
                            Me.HighRange = 30
                            Me.Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(HighRange, LowRange)
                            Select Case Numbers
                                Case 2
                                    Me.Value3.Visible = False
                                Case 3
                                    Me.Value3.Visible = True
                                    Me.Value3.Text = RandomNumber(HighRange, LowRange)
                                Case 4

                            End Select
                        Case 3
                            Me.HighRange = 75
                            Me.Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(HighRange, LowRange)
                            Select Case Numbers
                                Case 2
                                    Me.Value3.Visible = False
                                Case 3
                                    Me.Value3.Visible = True
                                    Me.Value3.Text = RandomNumber(HighRange, LowRange)
                                Case 4

                            End Select
                        Case 4
                            Me.HighRange = 100
                            Me.Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(HighRange, LowRange)
                            Select Case Numbers
                                Case 2
                                    Me.Value3.Visible = False
                                Case 3
                                    Me.Value3.Visible = True
                                    Me.Value3.Text = RandomNumber(HighRange, LowRange)
                                Case 4

                            End Select

                        Case 5
                            Me.HighRange = 1000
                            Me.Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Me.Value2.Text = RandomNumber(HighRange, LowRange)
                            Select Case Numbers
                                Case 2
                                    Me.Value3.Visible = False
                                Case 3
                                    Me.Value3.Visible = True
                                    Me.Value3.Text = RandomNumber(HighRange, LowRange)
                                Case 4

                            End Select

                        Case Else
                            Me.HighRange = 999999999999999999

                    End Select
                    If Me.Value2.Text = Me.Value1.Text Then
                        Dim RandomValue As Int32 = RandomNumber(10, 1)
                        If CBool(RandomValue >= 1) <= 7 Then
                            Me.Value2.Text = RandomNumber(HighRange, LowRange)
                        End If
                    End If
                    ' The sum uses as many operands as Numbers says; for example, 12, 7 and 30
                    ' with Numbers at 3 give an ExpectedAnswer of 49.
                    Select Case Numbers
                        Case 2
                            Me.ExpectedAnswer = Convert.ToInt64(Me.Value2.Text) + Convert.ToInt64(Me.Value1.Text)

                        Case 3
                            Me.ExpectedAnswer = Convert.ToInt64(Me.Value3.Text) + Convert.ToInt64(Me.Value2.Text) + Convert.ToInt64(Me.Value1.Text)

                        Case 4

                    End Select

                ' Subtraction always has two operands. Value2 is the minuend, and CheckProblem
                ' records the problem as Value2 - Value1.
                Case MathType.Subtraction
                    Me.lblProblemType.Text = "-"
                    Numbers = 2
                    Me.Value3.Visible = False
                    Select Case DifficultyLevel
                        Case 0
                            Me.HighRange = 10
                        Case 1
                            Me.HighRange = 15
                        Case 2
                            Me.HighRange = 30
                        Case 3
                            Me.HighRange = 75
                        Case 4
                            Me.HighRange = 101
                        Case 5
                            Me.HighRange = 250
                    End Select
                    Me.Value1.Text = RandomNumber(HighRange, LowRange)
                    Threading.Thread.Sleep(100)
                    Me.Value2.Text = RandomNumber(HighRange, LowRange)
                    ' A minuend of 1 is redrawn from 5 upward, so the redraw below always has room
                    ' for a smaller subtrahend.
                    If Me.Value2.Text = 1 Then
                        Me.Value2.Text = RandomNumber(HighRange, 5)
                    End If

                    ' If the minuend is smaller, the subtrahend is redrawn below it. For example,
                    ' Value2 = 6 and Value1 = 9 leads to a new Value1 from RandomNumber(5, 1).
                    ' Equal values are kept and give an answer of 0.
                    If Convert.ToInt64(Me.Value2.Text) < Convert.ToInt64(Me.Value1.Text) Then
                        Me.Value1.Text = RandomNumber(Convert.ToInt64(Me.Value2.Text) - 1, LowRange)
                    End If
                    Me.ExpectedAnswer = Convert.ToInt64(Me.Value2.Text) - Convert.ToInt64(Me.Value1.Text)

                Case MathType.Multiplication
                    Me.lblProblemType.Text = "x"
                    Numbers = 2
                    Me.Value3.Visible = False
                    ' LowRange is a field, so it is set back to 1 once both factors are drawn, and
                    ' later addition and subtraction problems still draw from 1 upward.
                    Me.LowRange = 0
                    ' Factor bounds grow from 5 at levels 0 and 1 to 30 at level 5; for example,
                    ' level 2 draws both factors with RandomNumber(9, 0).
                    Select Case DifficultyLevel
                        Case 0
                            Me.HighRange = 5
                        Case 1
                            Me.HighRange = 5
                        Case 2
                            Me.HighRange = 9
                        Case 3
                            Me.HighRange = 10
                        Case 4
                            Me.HighRange = 20
                        Case 5
                            Me.HighRange = 30
                    End Select
                    Me.Value1.Text = RandomNumber(HighRange, LowRange)
                    Threading.Thread.Sleep(100)
                    Me.Value2.Text = RandomNumber(HighRange, LowRange)
                    Me.LowRange = 1
                    Me.ExpectedAnswer = Convert.ToInt64(Me.Value2.Text) * Convert.ToInt64(Me.Value1.Text)

                Case MathType.Division

                Case MathType.Geometry

                Case MathType.Algebra
            End Select
        Catch ex As Exception
            MessageBox.Show("ctlVerticalMathProblem : Public Sub New(ByRef " & Type.ToString & " As Int16, ByRef " & DifficultyLevel.ToString & " As Int16) : [ " & ex.Message & " ]")
        Finally
            Me.Clue.Visible = False
            Me.PanelProblem.Visible = True
            Me.SecondHand.Enabled = True
            Me.Invalidate(True)
            Me.txtAnswer.Select()
            ' Copies the local operand count into the field that CheckProblem reads.
            Me.Numbers = Numbers
        End Try
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Grades the typed answer against ExpectedAnswer. SecondHand is stopped first so the recorded
    ''' time ends at submission. The problem is logged to QuestionArray and SessionProblems before
    ''' grading, then to the correct or incorrect list.
    ''' </summary>
    Private Sub CheckProblem()
        Me.CurrentClue += 1
        TotalAnswers += 1

        Me.SecondHand.Enabled = False
        Try
            Select Case Me.Numbers
                Case 2
                    ' Each entry reads like "9+4=13" followed by a row of dots and "12 seconds to
                    ' complete"; for subtraction the operands appear as Value2-Value1.
                    QuestionArray.Add(Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " + SecondsPassed.ToString + " seconds to complete")
                    SessionProblems.Add(Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " + SecondsPassed.ToString + " seconds to complete")
                Case 3
                    QuestionArray.Add(Me.Value3.Text & Me.lblProblemType.Text & Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " + SecondsPassed.ToString + " seconds to complete")
                    SessionProblems.Add(Me.Value3.Text & Me.lblProblemType.Text & Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " + SecondsPassed.ToString + " seconds to complete")
                Case 4
            End Select

            ' A non-numeric answer makes Convert.ToInt64 throw here. The catch shows a message
            ' box and counts the answer as incorrect, and SecondsPassed is still cleared after it.
            If Convert.ToInt64(Me.txtAnswer.Text) = Me.ExpectedAnswer Then
                strResponse = "Correct"
                Select Case Me.Numbers
                    Case 2
                        ResponseArrayCorrect.Add(Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " + SecondsPassed.ToString + " seconds to complete")
                    Case 3
                        ResponseArrayCorrect.Add(Me.Value3.Text & Me.lblProblemType.Text & Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " + SecondsPassed.ToString + " seconds to complete")
                    Case 4
                End Select
            Else
                strResponse = "Incorrect"
                Select Case Me.Numbers
                    Case 2
                        ResponseArrayIncorrect.Add(Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " + SecondsPassed.ToString + " seconds to complete")
                    Case 3
                        ResponseArrayIncorrect.Add(Me.Value3.Text & Me.lblProblemType.Text & Me.Value2.Text & Me.lblProblemType.Text & Me.Value1.Text & "=" & Me.txtAnswer.Text & "     ............................     " + SecondsPassed.ToString + " seconds to complete")
                    Case 4
                End Select
            End If

        Catch ex As Exception
            MessageBox.Show("Public Sub CheckAnswer() : [ " & ex.Message & " ]")
            strResponse = "Incorrect"
        End Try
        Me.SecondsPassed = 0

    End Sub
    ''' <summary>
    ''' Opens the revealed clue's problem. ProblemInSession is set first, so the hover check does
    ''' not reveal the clue again while the problem is open.
    ''' </summary>
    Private Sub Clue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clue.Click
        Me.ProblemInSession = True
        Me.Clue.Visible = False
        ' MyDifficulty chooses the problem level; MyMathType only fills NewProblem's Type
        ' argument.
        Me.NewProblem(Me, Me.MyMathType, Me.MyDifficulty)
        Me.Clue.Visible = False
        Me.SliderMessage.AbortMessage()
        Me.Invalidate(True)
    End Sub
    ''' <summary>
    ''' Grades a non-empty answer through CheckProblem and acts on strResponse; an empty box only
    ''' plays a sound and leaves the problem open. A correct answer raises StageTracker, the shared
    ''' CorrectAnswers and the gold total. An incorrect answer only counts IncorrectAnswers, so a
    ''' scene's quota needs that many correct answers. Both outcomes restart NextTimer, which places
    ''' another clue or starts the scene change.
    ''' </summary>
    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        If Me.txtAnswer.Text = Nothing Or Me.txtAnswer.Text = "" Then
            If MuteAll = False Then
                SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\desertbird.mp3", -1750)
            End If
        Else
            Me.CheckProblem()
            Me.btnDone.Visible = False
            Select Case strResponse
                Case "Correct"
                    Me.SliderMessage.NewMessage(My.Resources.smCorrect2, 4500, False, False)
                    Me.StageTracker += 1
                    Me.CurrentClue += 1
                    CorrectAnswers += 1
                    ' The clue counter shows the session's total of correct answers, not just this
                    ' scene's.
                    Me.CtlclueCounter.UpdateClueCount(CorrectAnswers)
                    If MuteAll = False Then
                        SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\CashRing.mp3", -1100)
                    End If
                    If Me.BonusValueActive = True Then
                        Me.CtlGoldCounter.UpdateGoldCount(Me.ValueToUpdate)
                        Me.ValueToUpdate -= (Me.ValueToUpdate - 10)
                        Me.BonusValueActive = False
                    Else
                        Me.CtlGoldCounter.UpdateGoldCount(Me.ValueToUpdate)
                    End If
                    Me.Flame_03.SendToBack()
                    Me.PanelProblem.Visible = False
                    Me.NextTimer.Enabled = True
                    Me.Invalidate(True)
                Case "Incorrect"
                    Me.NextTimer.Enabled = True
                    Me.SliderMessage.NewMessage(My.Resources.smIncorrect2, 4500, False, False)
                    IncorrectAnswers += 1
                    If MuteAll = False Then
                        SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\desertbird.mp3", -1750)
                    End If
                    Me.PanelProblem.Visible = False

                Case "You must provide an answer."
                    If MuteAll = False Then
                        SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\answer.wav", -1750)
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Arrow and Enter keys are sent to OnKeyDown, which raises the form's KeyDown handler.
    ''' Returning True keeps the focused control from also handling them, so arrows do not move the
    ''' caret in txtAnswer.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal KeyData As Keys) As Boolean
        If KeyData = Keys.Right Or KeyData = Keys.Left Or KeyData = Keys.Up Or KeyData = Keys.Down Or KeyData = Keys.Enter Then
            Me.OnKeyDown(New KeyEventArgs(KeyData))
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, KeyData)
    End Function
    ''' <summary>
    ''' The form's MouseMove fires only over the form's own surface, not over visible child
    ''' controls. Because the clue is hidden, this bounds test on its rectangle is what finds it.
    ''' While ProblemInSession is False, a move inside the rectangle shows the clue, brings the
    ''' flames in front of it, and plays the found-clue message and sound. After that, moves over
    ''' that area go to the clue control itself.
    ''' </summary>
    Private Sub frmMain2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        If e.X > Me.Clue.Location.X And e.X < Me.Clue.Location.X + Me.Clue.Width Then
            If e.Y > Me.Clue.Location.Y And e.Y < Me.Clue.Location.Y + Me.Clue.Height Then
                If Me.ProblemInSession = False Then
                    Me.Clue.Visible = True
                    Me.Flame_01.BringToFront()
                    Me.Flame_02.BringToFront()
                    Me.Flame_03.BringToFront()
                    Me.SliderMessage.NewMessage(My.Resources.smYouFoundAClue, 4500, False, False)
                    If MuteAll = False Then
                        SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\NewBlingChing2.mp3", -2500)
                    End If
                    Me.Cursor = MainCursor
                    For Each FormControl As Control In Me.Controls
                        FormControl.Cursor = MainCursor
                    Next
                    Me.Clue.Cursor = GrabCursor
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Swaps the clue's image while the pointer is over it; Clue_MouseLeave restores the normal
    ''' image.
    ''' </summary>
    Private Sub clue_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clue.MouseEnter
        Me.Clue.BackgroundImage = My.Resources.ClueHover
    End Sub
    Private Sub Clue_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clue.MouseLeave
        Me.Clue.BackgroundImage = My.Resources.ClueNormal
    End Sub

    ''' <summary>
    ''' Swaps the Done button's image while the pointer is over it; btnDone_MouseLeave restores the
    ''' normal image.
    ''' </summary>
    Private Sub btnDone_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.MouseEnter
        Me.btnDone.BackgroundImage = My.Resources.AnswerHover
    End Sub
    Private Sub btnDone_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.MouseLeave
        Me.btnDone.BackgroundImage = My.Resources.Answer

    End Sub

    ''' <summary>
    ''' Moves each flame through its four frames on every tick, wrapping a step from 4 back to 0
    ''' before its image is chosen. With starting steps 0, 1 and 2, the first tick shows frame 01 of
    ''' the first flame, 02 of the second and 03 of the third. DoEvents lets queued painting and
    ''' input run between ticks.
    ''' </summary>
    Private Sub AnimateFlames_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnimateFlames.Tick
        Me.Invalidate(True)
        If Flame01Step = 4 Then Flame01Step = 0
        If Flame02Step = 4 Then Flame02Step = 0
        If Flame03Step = 4 Then Flame03Step = 0

        Select Case Flame01Step
            Case 0
                Me.Flame_01.BackgroundImage = My.Resources.Flame_01_01
            Case 1
                Me.Flame_01.BackgroundImage = My.Resources.Flame_01_02
            Case 2
                Me.Flame_01.BackgroundImage = My.Resources.Flame_01_03
            Case 3
                Me.Flame_01.BackgroundImage = My.Resources.Flame_01_04
        End Select
        Select Case Flame02Step
            Case 0
                Me.Flame_02.BackgroundImage = My.Resources.Flame_02_01
            Case 1
                Me.Flame_02.BackgroundImage = My.Resources.Flame_02_02
            Case 2
                Me.Flame_02.BackgroundImage = My.Resources.Flame_02_03
            Case 3
                Me.Flame_02.BackgroundImage = My.Resources.Flame_02_04

        End Select
        Select Case Flame03Step
            Case 0
                Me.Flame_03.BackgroundImage = My.Resources.Flame_03_01
            Case 1
                Me.Flame_03.BackgroundImage = My.Resources.Flame_03_02
            Case 2
                Me.Flame_03.BackgroundImage = My.Resources.Flame_03_03
            Case 3
                Me.Flame_03.BackgroundImage = My.Resources.Flame_03_04
        End Select
        Flame01Step += 1
        Flame02Step += 1
        Flame03Step += 1
        Me.Invalidate(True)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Toggles Mouth visibility and draws a new interval with RandomNumber(500, 10) milliseconds on
    ''' each tick, so the jaw flaps unevenly.
    ''' </summary>
    Private Sub FlapTheJaw_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlapTheJaw.Tick
        Me.Invalidate(True)
        Me.FlapTheJaw.Interval = RandomNumber(500, 10)
        If Me.Mouth.Visible = True Then
            Me.Mouth.Visible = False
        Else
            Me.Mouth.Visible = True
        End If
        Me.Invalidate(True)
    End Sub

    ''' <summary>
    ''' Runs between NewProblem, which starts it, and CheckProblem, which stops it. Each tick adds
    ''' one to SecondsPassed, which CheckProblem records as seconds.
    ''' </summary>
    Private Sub SecondHand_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondHand.Tick
        Me.SecondsPassed += 1
    End Sub
End Class
