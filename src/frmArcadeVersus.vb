''' <summary>
''' Runs a timed arithmetic race between the player and a computer opponent called Elsa. btnGo
''' checks the name, the upper number bound and the ticked problem types, then starts StepTimer,
''' which fires once and starts NextTimer. Each NextTimer tick picks a ticked problem type, sets
''' Elsa's speed from the bound and builds one problem per side through NewProblemMe and
''' NewProblemElsa. The player answers through btnDone or Enter, and CheckProblem scores the answer,
''' while ElsaThink fills a bar and gives Elsa the point when it is full. Either outcome re-enables
''' NextTimer for the next round, and the session is saved once TotalAnswers reaches
''' TotalProblemsToDo.
''' </summary>
Public Class frmArcadeVersus
    'Variables
    Public MyMathType As Integer = 0
    Public MyDifficulty As Integer = 0
    Public CurrentClue As Int16 = 0
    Public CurrentStage As Int16 = 0
    Public CurrentLevel As Int16 = 0
    Public ValueToUpdate As Int16 = 5
    Public FadeTracker As Int16 = 5
    Public CluesPerStageRoads As Int16 = 0
    Public CluesPerStage1 As Int16 = 0
    Public CluesPerStage2 As Int16 = 0
    Public CluesPerStage3 As Int16 = 0
    Public CluesPerStage4 As Int16 = 0
    Public StageTracker As Int16 = 0
    Private HighRange As Long = 0
    Private LowRange As Long = 1
    Private ExpectedAnswer As Long = 0
    Private ExpectedAnswer2 As Long = 0
    Public MyAnswer As String = Nothing
    Public MyAnswer2 As String = Nothing
    Public ProblemInSession As Boolean = False
    Private Numbers As Integer = 0
    Private Numbers2 As Integer = 0
    Private strResponse As String = Nothing
    Public BonusValueActive As Boolean = False
    Public MessageOption As String = Nothing
    Private Fading As Int16 = 0
    Private StageTrackerForInfo As Int16 = 0
    Private SecondsPassed As Integer = 0
    Private ElsaPoints As Integer = 0
    Private MyPoints As Integer = 0
    Private DifficultyByAgeTimer As Integer = 5
    Private ClockStep As Integer = 0
    Private HairStep As Integer = 0
    Public TotalProblemsToDo As Integer = 0
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The player's PanelProblem2 is hidden after any answer or an Elsa win, which stops Enter
        ' from submitting again in that round.
        If PanelProblem2.Visible = True Then
            If txtAnswer.Text Is Nothing = False Then                   'IF answer is not nothing
                ' KeyValue 13 reaches this handler only because ProcessCmdKey forwards Enter here.
                If e.KeyValue = 13 Then 'enter          'IF enter was pressed
                    ' btnDone_Click never reads its event arguments, so passing Nothing is
                    ' harmless.
                    btnDone_Click(Me, Nothing)              'Check answer
                End If
            End If
        End If
    End Sub

    Private Sub frmMain_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Double buffering keeps the frequent redraws from the hair and clock animations from
        ' flickering.
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer _
        Or ControlStyles.SupportsTransparentBackColor, True)
        Me.UpdateStyles()
        ' KeyPreview lets the form's KeyDown see keys before the focused text box does.
        KeyPreview = True
        NewUser = True
        SecondHand.Enabled = True
        HairWave.Enabled = True
        ' These totals are shared with other code and feed the session report, so they start at
        ' zero for each visit to this form.
        TotalAnswers = 0
        CorrectAnswers = 0
        IncorrectAnswers = 0
        Me.Cursor = MainCursor
        Dim ctrl As Control
        ' Me.Controls holds only direct children, so controls inside containers keep their own
        ' cursor unless they are set one by one below.
        For Each ctrl In Me.Controls
            ctrl.Cursor = MainCursor
        Next
        MyCount.UpdateCount(0)
        ElsaCount.UpdateCount(0)

        If MuteAll = False Then
            BackgroundAmbience1(Environment.CurrentDirectory & "\Assets\Sound\wind.wav", -4000)
        End If

        txtAnswer.Cursor = MainCursor
        txtAnswer2.Cursor = MainCursor
        ' The answer button and vs marker stay hidden until NextTimer builds the first round.
        btnDone.Visible = False
        vs.Visible = False

        Input.Cursor = MainCursor
        Input2.Cursor = MainCursor

        btnGo.Cursor = MainCursor

        PanelProblem.Visible = False
        PanelProblem2.Visible = False

        Input.Select()

    End Sub

    ''' <summary>
    ''' Builds Elsa's problem into Value1, Value2 and ExpectedAnswer, using the operation in
    ''' MyMathType rather than Type; Type and DifficultyLevel appear only in the error message.
    ''' </summary>
    Public Sub NewProblemElsa(ByRef ParentForm As Object, Optional ByRef Type As Int16 = -1, Optional ByRef DifficultyLevel As Int16 = -1)
        'Get the problem.
        PanelProblem.Visible = False
        txtAnswer.Clear()
        MyAnswer = Nothing
        btnDone.Visible = True
        ProblemInSession = True
        Me.Invalidate()

        Dim NumbersTemp As Integer = 2

        ' This conversion sits outside the Try, so a non-integer would throw out of the method;
        ' btnGo's TryParse check keeps Input2 a whole number.
        Me.HighRange = Convert.ToInt32(Me.Input2.Text) + 1
        Dim Check As Integer
        Try
            Select Case MyMathType
                Case MathType.Addition
                    Me.lblProblemType.Text = "+"
                    Me.Value1.Text = RandomNumber(HighRange, LowRange) '        First value.

                    ' This blocks the UI thread for 100 ms between the two draws, so building both
                    ' sides stalls the form for about 200 ms.
                    Threading.Thread.Sleep(100)


                    Me.Value2.Text = RandomNumber(HighRange, LowRange)

                    ' On a tie, a second draw decides whether to redraw Value2, and the redraw can
                    ' tie again.
                    If Me.Value2.Text = Me.Value1.Text Then
                        Check = RandomNumber(10, 1)
                        If Check >= 1 And Check <= 7 Then
                            'NOT ALLOWED.
                            Me.Value2.Text = RandomNumber(HighRange, LowRange)
                        End If
                    End If

                    Me.ExpectedAnswer = Convert.ToInt64(Me.Value2.Text) + Convert.ToInt64(Me.Value1.Text)
                Case MathType.Subtraction
                    Me.lblProblemType.Text = "-"
                    NumbersTemp = 2
                    Me.Value1.Text = RandomNumber(HighRange, LowRange) '        First value.

                    Threading.Thread.Sleep(100)

                    Me.Value2.Text = RandomNumber(HighRange, LowRange)

                    'IF OHTER NUMBER IS 1, CHANGE IT
                    If Me.Value2.Text = 1 Then
                        Me.Value2.Text = RandomNumber(HighRange, 5)
                    End If

                    '-------
                    If Convert.ToInt64(Me.Value2.Text) < Convert.ToInt64(Me.Value1.Text) Then
                        Me.Value1.Text = RandomNumber(Convert.ToInt64(Me.Value2.Text) - 1, LowRange)
                    End If

                    Me.ExpectedAnswer = Convert.ToInt64(Me.Value2.Text) - Convert.ToInt64(Me.Value1.Text)

                Case MathType.Multiplication
                    Me.lblProblemType.Text = "x"
                    Me.Value1.Text = RandomNumber(HighRange, LowRange) '        First Value.

                    Threading.Thread.Sleep(100)

                    Me.Value2.Text = RandomNumber(HighRange, LowRange) '        Second Value.

                    Me.ExpectedAnswer = Convert.ToInt64(Me.Value2.Text) * Convert.ToInt64(Me.Value1.Text)

            End Select

        Catch ex As Exception
            MessageBox.Show("ctlVerticalMathProblem : Public Sub New(ByRef " & Type.ToString & " As Int16, ByRef " & DifficultyLevel.ToString & " As Int16) : [ " & ex.Message & " ]")
        Finally
            ' Resetting the bar here restarts Elsa's race for each round; NextTimer calls this
            ' method right after NewProblemMe has enabled ElsaThink, within one handler, so no
            ' tick runs between the two calls.
            CtlStatusBar.Progression = 0
            PanelProblem.Visible = True
            Me.Invalidate(True)
            Numbers = NumbersTemp
        End Try
        ' Refresh repaints at once, instead of waiting for the queued invalidation.
        Me.Refresh()  '                                   Used to update UI.

    End Sub

    ''' <summary>
    ''' Mirrors NewProblemElsa for the player's side, into Value1a, Value2a, ExpectedAnswer2 and
    ''' txtAnswer2. Both sides draw independently, so the two problems usually differ.
    ''' </summary>
    Public Sub NewProblemMe(ByRef ParentForm As Object, Optional ByRef Type As Int16 = -1, Optional ByRef DifficultyLevel As Int16 = -1)
        'Get the problem.

        PanelProblem2.Visible = False
        txtAnswer2.Clear()
        MyAnswer2 = Nothing
        btnDone.Visible = True
        ProblemInSession = True
        Me.Invalidate()

        Dim NumbersTemp As Integer = 2

        ' Same Input2 rule as NewProblemElsa: an integer is required before the Try.
        Me.HighRange = Convert.ToInt32(Me.Input2.Text) + 1
        Dim Check As Integer
        Try
            Select Case MyMathType
                Case MathType.Addition
                    Me.lblProblemType2.Text = "+"
                    Me.Value1a.Text = RandomNumber(HighRange, LowRange) '        First value.

                    Threading.Thread.Sleep(100)


                    Me.Value2a.Text = RandomNumber(HighRange, LowRange)

                    If Me.Value2a.Text = Me.Value1a.Text Then
                        Check = RandomNumber(10, 1)
                        If Check >= 1 And Check <= 7 Then
                            'NOT ALLOWED.
                            Me.Value2a.Text = RandomNumber(HighRange, LowRange)
                        End If
                    End If

                    Me.ExpectedAnswer2 = Convert.ToInt64(Me.Value2a.Text) + Convert.ToInt64(Me.Value1a.Text)
                Case MathType.Subtraction
                    Me.lblProblemType2.Text = "-"
                    NumbersTemp = 2
                    Me.Value1a.Text = RandomNumber(HighRange, LowRange) '        First value.

                    Threading.Thread.Sleep(100)

                    Me.Value2a.Text = RandomNumber(HighRange, LowRange)

                    'IF OHTER NUMBER IS 1, CHANGE IT
                    If Me.Value2a.Text = 1 Then
                        Me.Value2a.Text = RandomNumber(HighRange, 5)
                    End If

                    '-------
                    If Convert.ToInt64(Me.Value2a.Text) < Convert.ToInt64(Me.Value1a.Text) Then
                        Me.Value1a.Text = RandomNumber(Convert.ToInt64(Me.Value2a.Text) - 1, LowRange)
                    End If

                    Me.ExpectedAnswer2 = Convert.ToInt64(Me.Value2a.Text) - Convert.ToInt64(Me.Value1a.Text)

                Case MathType.Multiplication
                    Me.lblProblemType2.Text = "x"
                    Me.Value1a.Text = RandomNumber(HighRange, LowRange) '        First Value.

                    Threading.Thread.Sleep(100)

                    Me.Value2a.Text = RandomNumber(HighRange, LowRange) '        Second Value.

                    Me.ExpectedAnswer2 = Convert.ToInt64(Me.Value2a.Text) * Convert.ToInt64(Me.Value1a.Text)

            End Select

        Catch ex As Exception
            MessageBox.Show("ctlVerticalMathProblem : Public Sub New(ByRef " & Type.ToString & " As Int16, ByRef " & DifficultyLevel.ToString & " As Int16) : [ " & ex.Message & " ]")
        Finally
            PanelProblem2.Visible = True
            Me.Invalidate(True)
            ' Focus goes to the answer box, so typing and Enter apply to the player's problem.
            txtAnswer2.Select()
            Numbers2 = NumbersTemp
            ' Enabled in Finally, so Elsa still races even when the draw threw.
            ElsaThink.Enabled = True

            ClockAnim.Visible = True
        End Try
        Me.Refresh()  '                                   Used to update UI.

    End Sub

    ''' <summary>
    ''' Scores txtAnswer2 against ExpectedAnswer2, logs the attempt and leaves the outcome in
    ''' strResponse for btnDone_Click to act on.
    ''' </summary>
    Private Sub CheckProblem()
        CurrentClue += 1
        ' Only the player's answers count here, and NextTimer compares this count with
        ' TotalProblemsToDo; rounds that Elsa wins first do not add to it.
        TotalAnswers += 1
        Try
            ' A logged line reads, e.g., "7-3=4", then the dots and the seconds count; the order
            ' is Value2a, operator, Value1a, the same order used for the subtraction rule.
            QuestionArray.Add(Value2a.Text & lblProblemType2.Text & Value1a.Text & "=" & txtAnswer2.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
            SessionProblems.Add(Value2a.Text & lblProblemType2.Text & Value1a.Text & "=" & txtAnswer2.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
            ' Convert.ToInt64 throws on text that IsNumeric allows but is not a whole number, such
            ' as "1.5".
            If Convert.ToInt64(txtAnswer2.Text) = ExpectedAnswer2 Then
                strResponse = "Correct"
                ResponseArrayCorrect.Add(Value2a.Text & lblProblemType2.Text & Value1a.Text & "=" & txtAnswer2.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
            Else
                strResponse = "Incorrect" '               Let me know that the answer was not correct.
                ResponseArrayIncorrect.Add(Value2a.Text & lblProblemType2.Text & Value1a.Text & "=" & txtAnswer2.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")

            End If

        Catch ex As Exception
            MessageBox.Show("Public Sub CheckAnswer() : [ " & ex.Message & " ]")
            strResponse = "Incorrect"
        End Try

        SecondsPassed = 0
    End Sub

    ''' <summary>
    ''' Both the button and Enter (through frmMain_KeyDown) lead here.
    ''' </summary>
    Private Sub btnDone_Click(sender As System.Object, e As System.EventArgs) Handles btnDone.Click
        ' An empty box only plays a sound, so no answer is counted and the round goes on.
        If txtAnswer2.Text = Nothing Or txtAnswer2.Text = "" Then   '   Check if they entered anything in to the answer box.
            If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\junglebird.wav", -1750)
            '   Run sound effect.
            Exit Sub
        End If

        CheckProblem()               '             Check the problem.
        ' Hiding the button and vs at once stops a second submission for the same round.
        vs.Visible = False
        btnDone.Visible = False
        Select Case strResponse     '               What was the result.
            Case "Correct"          '               The answer was correct.

                SliderMessage.NewMessage(My.Resources.Resources.smCorrect2, 4500, False, False)
                StageTracker += 1
                CurrentClue += 1
                CorrectAnswers += 1
                If MuteAll = False Then Call SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\CashRing.mp3", -1500)

                ' MyPoints is the player's score shown by MyCount, and btnBack compares that count
                ' with ElsaCount.
                MyPoints += 1
                MyCount.UpdateCount(MyPoints)

                PanelProblem.Visible = False
                PanelProblem2.Visible = False
                ' NextTimer's interval was set to 5000 in its last tick, so the next round starts
                ' about five seconds later.
                NextTimer.Enabled = True
                CtlStatusBar.Progression = 0
                ' Stopping ElsaThink here stops Elsa from also scoring this round.
                ElsaThink.Enabled = False

                ClockAnim.Visible = False

                Call SliderMessage.NewMessage(My.Resources.Resources.youwin, 4500, False, False)

                Me.Invalidate(True)

            Case "Incorrect"
                ' ElsaThink keeps running after a wrong answer, so Elsa can still take the point
                ' before the next round, while the hidden panel blocks a retry.
                NextTimer.Enabled = True
                Call SliderMessage.NewMessage(My.Resources.Resources.smIncorrect2, 4500, False, False)
                IncorrectAnswers += 1
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\junglebird.wav", -1750)
                PanelProblem2.Visible = False
            Case "You must provide an answer."
                If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\answer.wav", -1750)
        End Select

    End Sub
    ''' <summary>
    ''' Arrow keys and Enter are normally handled by the focused control before KeyDown; rerouting
    ''' them to OnKeyDown and returning True lets the form handle Enter and keeps the text box from
    ''' handling it too. KeyData includes modifiers, so Shift+Enter does not match and takes the
    ''' normal path.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        If KeyData = Keys.Right Or KeyData = Keys.Left Or KeyData = Keys.Up Or KeyData = Keys.Down Or KeyData = Keys.Enter Then
            Me.OnKeyDown(New KeyEventArgs(KeyData))
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, KeyData)
        End If
    End Function
    Private Sub btnDone_MouseEnter(sender As Object, e As System.EventArgs) Handles btnDone.MouseEnter
        ' Hover swaps the button image, and MouseLeave below restores it.
        btnDone.BackgroundImage = My.Resources.Resources.AnswerHover
    End Sub

    Private Sub btnDone_MouseLeave(sender As Object, e As System.EventArgs) Handles btnDone.MouseLeave
        btnDone.BackgroundImage = My.Resources.Resources.Answer
    End Sub

    ''' <summary>
    ''' Handles txtAnswer2 despite its name, and drops the last character whenever the text stops
    ''' being numeric. Setting Text raises this event again, so pasting "a1" gives "a" and then "",
    ''' while "12a" becomes "12". IsNumeric accepts text such as "-3" or "1.5", so those stay.
    ''' </summary>
    Private Sub txtAnswer_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAnswer2.TextChanged
        'If the input is not a number, don't let them type it.
        If txtAnswer2.Text = "" Then
        Else
            If IsNumeric(txtAnswer2.Text) = False Then
                txtAnswer2.Text = txtAnswer2.Text.Substring(0, txtAnswer2.Text.Length - 1)
            End If
        End If
    End Sub

    Private Sub SecondHand_Tick(sender As System.Object, e As System.EventArgs) Handles SecondHand.Tick
        ' Nine frames, clock0 to clock8, then back to 0; only these nine values of ClockStep are
        ' handled.
        Select Case ClockStep
            Case 0
                ClockAnim.BackgroundImage = My.Resources.Resources.clock0
                ClockStep += 1
            Case 1
                ClockAnim.BackgroundImage = My.Resources.Resources.clock1
                ClockStep += 1
            Case 2
                ClockAnim.BackgroundImage = My.Resources.Resources.clock2
                ClockStep += 1
            Case 3
                ClockAnim.BackgroundImage = My.Resources.Resources.clock3
                ClockStep += 1
            Case 4
                ClockAnim.BackgroundImage = My.Resources.Resources.clock4
                ClockStep += 1
            Case 5
                ClockAnim.BackgroundImage = My.Resources.Resources.clock5
                ClockStep += 1
            Case 6
                ClockAnim.BackgroundImage = My.Resources.Resources.clock6
                ClockStep += 1
            Case 7
                ClockAnim.BackgroundImage = My.Resources.Resources.clock7
                ClockStep += 1
            Case 8
                ClockAnim.BackgroundImage = My.Resources.Resources.clock8
                ClockStep = 0
        End Select

    End Sub

    Private Sub HairWave_Tick(sender As System.Object, e As System.EventArgs) Handles HairWave.Tick

        ' The form is invalidated before and after the frame change, so the new hair image is
        ' drawn.
        Me.Invalidate(True)

        ' Five frames run in the order 2, 3, 4, 5, 1, and any unexpected value restarts at frame
        ' 1.
        Select Case HairStep
            Case 0
                Me.Hair.BackgroundImage = My.Resources.Resources.Hair__2_
                HairStep += 1
            Case 1
                Me.Hair.BackgroundImage = My.Resources.Resources.Hair__3_
                HairStep += 1
            Case 2
                Me.Hair.BackgroundImage = My.Resources.Resources.Hair__4_
                HairStep += 1
            Case 3
                Me.Hair.BackgroundImage = My.Resources.Resources.Hair__5_
                HairStep += 1
            Case 4
                Me.Hair.BackgroundImage = My.Resources.Resources.Hair__1_
                HairStep = 0

            Case Else
                Me.Hair.BackgroundImage = My.Resources.Resources.Hair__1_
                HairStep = 0

        End Select

        Me.Invalidate(True)

    End Sub

    ''' <summary>
    ''' Each tick adds 1 to the bar, so Elsa needs 329 ticks, which at the interval set in NextTimer
    ''' is about 4.9 s at 15 ms, 9.9 s at 30 ms and 19.7 s at 60 ms.
    ''' </summary>
    Private Sub ElsaThink_Tick(sender As System.Object, e As System.EventArgs) Handles ElsaThink.Tick

        If CtlStatusBar.Progression >= 329 Then
            CtlStatusBar.Progression = 329          '       Max the bar.
            If MuteAll = False Then Call SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\CashRing.mp3", -1500)

            PanelProblem.Visible = False
            PanelProblem2.Visible = False
            ElsaThink.Enabled = False

            ClockAnim.Visible = False

            ' Shows Elsa's answer in her box, as if she had typed it.
            Me.txtAnswer.Text = ExpectedAnswer
            ' Elsa's points are kept apart from CorrectAnswers, so they show only in ElsaCount and
            ' in btnBack's message.
            ElsaPoints += 1
            ElsaCount.UpdateCount(ElsaPoints)
            NextTimer.Enabled = True


            vs.Visible = False
            btnDone.Visible = False

            SliderMessage.NewMessage(My.Resources.Resources.ElsaWins, 4500, False, False)
        Else
            CtlStatusBar.Progression += 1           '       move the bar
        End If
    End Sub

    ''' <summary>
    ''' Runs once after btnGo: the 10 ms interval starts the first round almost at once, and the
    ''' timer turns itself off.
    ''' </summary>
    Private Sub StepTimer_Tick(sender As System.Object, e As System.EventArgs) Handles StepTimer.Tick
        NextTimer.Interval = 10
        NextTimer.Enabled = True

        SliderMessage.NewMessage(My.Resources.Resources.whoevergetsthemostright, 4500, False, False)

        StepTimer.Enabled = False
    End Sub

    Private Sub NextTimer_Tick(sender As System.Object, e As System.EventArgs) Handles NextTimer.Tick

        ' The check runs before a round is built, so when TotalProblemsToDo is 0 the first tick
        ' already ends the session.
        If TotalAnswers = TotalProblemsToDo Then

            'SAVE SESSION DATA
            NextTimer.Enabled = False

            Dim strFileName As String = Nothing
            ' The leading backslash is there because SaveToFile appends the name to the
            ' Documents\LorlaLor folder path. Parts are not zero-padded, e.g. 9:05:07
            ' gives _Time_9_5_7. Two saves for one name in the same second get the same file name.
            strFileName = "\Name_" & Me.Input.Text.ToString & "_Age_Unknown_Date_" & DateAndTime.Now.Month & "_" & DateAndTime.Now.Day & "_" & DateAndTime.Now.Year & "_Time_" & DateAndTime.Now.Hour & "_" & DateAndTime.Now.Minute & "_" & DateAndTime.Now.Second & ".html"
            ' For 2 correct out of 3 this gives "2 out of  3 correct.66.67% correct.", with the
            ' percentage rounded to two decimals.
            Dim strPass As String = CorrectAnswers & " out of  " & TotalAnswers & " correct." & (System.Math.Round(((CorrectAnswers / TotalAnswers) * 100), 2)) & "% correct."
            SaveToFile(strPass, strFileName)
            ' Clearing the shared totals means the next session's report does not include this
            ' one.
            TotalAnswers = 0
            CorrectAnswers = 0
            IncorrectAnswers = 0

            'END SAVE
            EndAllMusic()
            EndAmbience0()
            EndAmbience1()
            BackgroundMusic0(Environment.CurrentDirectory & "\Assets\Sound\Adventurer.mp3", -10)
            frmModeMenu.Show()
            Me.Close()

            Exit Sub
        End If

        ' The 5000 interval applies when btnDone or ElsaThink re-enables the timer, and disabling
        ' it now stops a second round from being built until this one ends.
        Me.NextTimer.Interval = 5000
        Me.NextTimer.Enabled = False

        'Get a problem of any type-
        Do
            Me.MyMathType = RandomNumber(4, 1)

            Select Case MyMathType
                Case MathType.Addition
                    If Me.CtlCheckBoxProbs1.Addition = False Then
                        Continue Do
                    End If

                Case MathType.Subtraction
                    If Me.CtlCheckBoxProbs1.Subtraction = False Then
                        Continue Do
                    End If

                Case MathType.Multiplication
                    If Me.CtlCheckBoxProbs1.Multiplication = False Then
                        Continue Do
                    End If

            End Select

            Exit Do
        Loop

        '-------------------ELSA GETS SLOWER TO ANSWER AS PROBLEMS GET HARDER---------------------
        If Convert.ToInt32(Me.Input2.Text) < 11 Then
            ElsaThink.Interval = 15
        End If

        If (Convert.ToInt32(Me.Input2.Text) > 10) And (Convert.ToInt32(Me.Input2.Text) < 21) Then
            ElsaThink.Interval = 30

        End If

        If Convert.ToInt32(Me.Input2.Text) > 20 Then
            ElsaThink.Interval = 60
        End If

        'Load a new problem.
        NewProblemMe(Me, MyMathType, MyDifficulty)

        NewProblemElsa(Me, MyMathType, MyDifficulty)

        If MuteAll = False Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\usepaper2.mp3", -1750)

        SliderMessage.AbortMessage()

        ' vs is shown only once both problems are in place.
        vs.Visible = True

        Me.Invalidate(True)

    End Sub

    Private Sub btnGo_Click(sender As System.Object, e As System.EventArgs) Handles btnGo.Click
        ' Input2 is later read with Convert.ToInt32 in every round, so it must hold a whole
        ' number, and a round needs at least one problem type ticked.
        If Input.Text = "" Then
            Input.Select()
            Exit Sub
        End If
        If Not Integer.TryParse(Input2.Text, Nothing) Then
            Input2.Select()
            Exit Sub
        End If
        If Not (CtlCheckBoxProbs1.Addition Or CtlCheckBoxProbs1.Subtraction Or CtlCheckBoxProbs1.Multiplication) Then
            CtlCheckBoxProbs1.Select()
            Exit Sub
        End If
        ' MyName keeps the typed name for use beyond this form.
        MyName = Input.Text
        InfoPanel.Visible = False
        SliderMessage.NewMessage(My.Resources.Resources.YouElsaRace, 4500, False, False)
        ' StepTimer adds a delay before the first round, during which the two race messages are
        ' shown.
        StepTimer.Enabled = True
    End Sub

    Private Sub btnGo_MouseEnter(sender As Object, e As System.EventArgs) Handles btnGo.MouseEnter
        btnGo.BackgroundImage = My.Resources.Resources.btnContinueHover
    End Sub

    Private Sub btnGo_MouseLeave(sender As Object, e As System.EventArgs) Handles btnGo.MouseLeave
        btnGo.BackgroundImage = My.Resources.Resources.btnContinue
    End Sub

    ''' <summary>
    ''' Ends the race early and saves a report with the match result instead of the percentage.
    ''' </summary>
    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        Dim strFileName As String = Nothing
        strFileName = "\Name_" & Me.Input.Text.ToString & "_Age_Unknown_Date_" & DateAndTime.Now.Month & "_" & DateAndTime.Now.Day & "_" & DateAndTime.Now.Year & "_Time_" & DateAndTime.Now.Hour & "_" & DateAndTime.Now.Minute & "_" & DateAndTime.Now.Second & ".html"

        Dim strPass As String = Nothing
        ' Only a strictly higher Elsa score counts as her win, so a tie such as 3 to 3 gets the
        ' "you won" message.
        If ElsaCount.Count > MyCount.Count Then
            strPass = "Great try but Elsa won this challenge. Keep practicing and come back to challenge her again another time. She got " & ElsaCount.Count.ToString & " correct and you got " & MyCount.Count.ToString & " correct."
        Else
            strPass = "Great Job you won this challenge. Keep up the good work and come back anytime to challenge her again. She got " & ElsaCount.Count.ToString & " correct and you got " & MyCount.Count.ToString & " correct."
        End If


        SaveToFile(strPass, strFileName)
        ' Same reset as the normal session end in NextTimer_Tick.
        TotalAnswers = 0
        CorrectAnswers = 0
        IncorrectAnswers = 0

        'END SAVE
        EndAllMusic()
        EndAmbience0()
        EndAmbience1()
        BackgroundMusic0(Environment.CurrentDirectory & "\Assets\Sound\Adventurer.mp3", -10)
        ' The menu is shown before this form closes, so the menu stays open after it.
        frmModeMenu.Show()
        ' Only this path opens the report, which SaveToFile has saved at the full path now in
        ' strFileName. The normal session end does not open it.
        If System.IO.File.Exists(strFileName) Then
            OpenInViewer(strFileName)
        End If
        Me.Close()
    End Sub

    Private Sub btnBack_MouseEnter(sender As Object, e As System.EventArgs) Handles btnBack.MouseEnter
        ' Hover image for the back button, restored on MouseLeave.
        btnBack.BackgroundImage = My.Resources.Resources.btnBackHover
    End Sub

    Private Sub btnBack_MouseLeave(sender As Object, e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.Resources.btnBack
    End Sub
End Class
