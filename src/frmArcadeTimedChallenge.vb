Imports System.Drawing, System.Drawing.Bitmap, System.Drawing.Graphics
Imports System.Drawing.Color, System.Drawing.Drawing2D, System.Drawing.Text
Imports System.Text, System.Environment, System.Windows.Forms
Imports System.Math, System.IO

Public Class frmArcadeTimedChallenge

#Region "Variable Declarations"

    'Questions and answers
    Public MyMathType As Integer = Nothing
    Public MyDifficulty As Integer = Nothing
    Public CurrentClue As Short = Nothing
    Public CurrentStage As Short = Nothing
    Public CurrentLevel As Short = Nothing
    Public ValueToUpdate As Short = 5 'Bonus Value to make easier/harder game
    Public FadeTracker As Short = 5
    Public CluesPerStageRoads As Short = Nothing
    Public CluesPerStage1 As Short = Nothing
    Public CluesPerStage2 As Short = Nothing
    Public CluesPerStage3 As Short = Nothing
    Public CluesPerStage4 As Short = Nothing
    Public StageTracker As Short = Nothing
    Dim HighRange As Long = Nothing 'For Random List of Problem Values
    Dim LowRange As Long = 1 'For Random List of Problem Values
    Dim ExpectedAnswer As Long = Nothing
    Public MyAnswer As String = Nothing
    Public ProblemInSession As Boolean = Nothing
    Dim Numbers As Int32 = Nothing
    Dim strResponse As String = Nothing

    'Character Creation
    Public BonusValueActive As Boolean = Nothing
    Public MessageOption As String = Nothing
    Dim Fading As Short = Nothing
    Dim StageTrackerForInfo As Short = Nothing

#End Region

    Dim SecondsPassed As Integer = Nothing
    Dim ProblemsChecked As Integer = Nothing

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Check that form is in use
        If PanelProblem.Visible = True Then
            'Check that the answer field is in use
            If txtAnswer.Text IsNot Nothing Then
                ' Enter submits only while the problem panel is showing. The event arguments are
                ' not read by btnDone_Click.
                If e.KeyValue = Keys.Enter Then
                    btnDone_Click(Me, Nothing)
                End If
            End If
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set form style for image transparency
        'Set users cursor for entire form
        Me.DoubleBuffered = True
        ' User painting with double buffering is set so transparent backgrounds draw over the form
        ' image without flicker.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
        Me.UpdateStyles()
        ' KeyPreview lets the form's KeyDown run before the focused control handles the key.
        Me.KeyPreview = True

        'Set status of new user if required
        TotalAnswers = Nothing
        CorrectAnswers = Nothing
        IncorrectAnswers = Nothing
        NewUser = True

        'Set cursor for all form controls
        Me.Cursor = MainCursor

        'For Math Panel
        For Each Cont As Control In Controls
            Cont.Cursor = MainCursor
        Next

        Input.Cursor = MainCursor
        Input2.Cursor = MainCursor
        btnGo.Cursor = MainCursor

        'Set forms background
        Me.BackgroundImage = My.Resources.Aztec_Temple_Interior_Scene

        'Set random value to make the game easier or harder
        ValueToUpdate = RandomNumber(10, 1)

        'Event handler is set up the the CtrlTime1 control
        AddHandler CtlTime1.TimesUp, AddressOf TimeIsUp

        txtAnswer.Cursor = MainCursor

        ' The answer button stays hidden until the first problem is drawn.
        btnDone.Visible = False

        Input.Select()

    End Sub

    Private Sub TimeIsUp()
        'Handles saveing file to provide information to the teacher
        'When child completes this game they are returned to the mode menu
        'The session answers and problems are save in a file within documents/my documents
        Dim MyFileName As String = Nothing
        ' The leading backslash is needed because SaveToFile joins the name straight onto the
        ' Documents\LorlaLor folder path.
        MyFileName = "\Name_" & Input.Text.ToString & "_Age_Unknown_Date_" & Now.Month & "_" & Now.Day & "_" & Now.Year & "_Time_" & Now.Hour & "_" & Now.Minute & "_" & Now.Second & ".html"
        ' VB "/" divides as floating point. For example, 7 out of 9 gives 77.777..., which rounds
        ' to 77.78.
        SaveToFile(CorrectAnswers & " out of  " & TotalAnswers & " correct." & Round(((CorrectAnswers / Math.Max(TotalAnswers, 1)) * 100), 2) & "% correct.", MyFileName)
        TotalAnswers = Nothing
        CorrectAnswers = Nothing
        IncorrectAnswers = Nothing
        EndAllMusic()
        EndAmbience0()
        EndAmbience1()
        BackgroundMusic0(CurDir() & "\Assets\Sound\Adventurer.mp3", -10)
        ' The mode menu is shown before this form closes, so the learner is never left without a
        ' window.
        frmModeMenu.Show()
        ' SaveToFile has replaced MyFileName with the report's full path.
        If System.IO.File.Exists(MyFileName) Then
            OpenInViewer(MyFileName)
        End If
        Me.Close()
    End Sub

    Private Sub NextTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextTimer.Tick
        'After a certain amount of time pass this event is fired
        'This will make the math panel clear for a new problem
        'Going for new problem is required in order for the game to continue
        PanelProblem.Size = New Size(377, 314)
        PanelProblem.Location = New Point(305, 179)
        PanelProblem.BackgroundImage = My.Resources.ProblemScroll
        NewProblem(Me, MyMathType, MyDifficulty)
        ' NextTimer is used as a one-shot delay of 1500 ms. It is switched off once the next
        ' problem is drawn.
        NextTimer.Enabled = False 'Turn the timer off
    End Sub

    Public Sub NewProblem(ByRef ParentForm As Object, Optional ByRef Type As Int16 = -1, Optional ByRef DifficultyLevel As Int16 = -1)
        'Clear contents of math panel
        'Clear problem variables
        If MuteAll = False Then
            SoundEffect(CurDir() & "\Assets\Sound\usepaper2.mp3", -1750)
        End If

        PanelProblem.Visible = False

        txtAnswer.Clear()
        MyAnswer = Nothing

        btnDone.Visible = True

        ProblemInSession = True
        Me.Invalidate()

        Dim NumbersTemp As Integer = 2
        Dim i As Integer = Nothing

        ' The type is redrawn until it matches a box the learner ticked. Continue Do retries, and
        ' the Exit Do after the Try ends the loop once a listed case has run.
        Do
            'Get problem type
            MyMathType = RandomNumber(4, 1)
            ' Input2 must hold an integer, because this conversion is outside the Try; btnGo checks
            ' that it does. HighRange is one above the top number entered.
            HighRange = Convert.ToInt32(Input2.Text) + 1

            Try
                Select Case MyMathType
                    Case MathType.Addition
                        If CtlCheckBoxProbs1.Addition = True Then
                            lblProblemType.Text = "+"
                            Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)

                            'Make sure values are not equal
                            If Value2.Text = Value1.Text Then
                                i = RandomNumber(10, 1) 'generate the random number
                                If i >= 1 Then

                                    If i <= 7 Then 'Handle difficulty
                                        Value2.Text = RandomNumber(HighRange, LowRange)
                                    End If
                                End If
                            End If

                            ExpectedAnswer = Convert.ToInt64(Value2.Text) + Convert.ToInt64(Value1.Text)
                        Else
                            Continue Do
                        End If

                    Case MathType.Subtraction
                        If CtlCheckBoxProbs1.Subtraction = True Then
                            lblProblemType.Text = "-"

                            NumbersTemp = 2

                            Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)

                            'Make sure value 2 is not one
                            If Value2.Text = 1 Then
                                Value2.Text = RandomNumber(HighRange, 5)
                            End If

                            'Keep value 1 below value 2 so the answer is not negative
                            If Convert.ToInt64(Value2.Text) < Convert.ToInt64(Value1.Text) Then
                                Value1.Text = RandomNumber(Convert.ToInt64(Value2.Text) - 1, LowRange)
                            End If

                            'Expected answer is the difference between value 1 and value 2
                            ExpectedAnswer = Convert.ToInt64(Value2.Text) - Convert.ToInt64(Value1.Text)
                        Else
                            Continue Do
                        End If

                    Case MathType.Multiplication
                        If CtlCheckBoxProbs1.Multiplication = True Then
                            lblProblemType.Text = "x"
                            Value1.Text = RandomNumber(HighRange, LowRange)
                            Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)
                            ExpectedAnswer = Convert.ToInt64(Value2.Text) * Convert.ToInt64(Value1.Text)
                        Else
                            Continue Do
                        End If

                    Case MathType.Division
                End Select
                'Catch any issues here
            Catch ex As Exception

                MessageBox.Show("ctlVerticalMathProblem : Public Sub New(ByRef " & Type.ToString & " As Int16, ByRef " & DifficultyLevel.ToString & " As Int16) : [ " & ex.Message & " ]")

            Finally
                'Reset variables
                PanelProblem.Visible = True
                Me.Invalidate(True)
                txtAnswer.Select()
                Numbers = NumbersTemp

            End Try
            Exit Do
        Loop

        Me.Refresh()

    End Sub

    Private Sub CheckProblem()
        'Process clues only made by the user
        '[ CurrentClue ] current clue
        CurrentClue = CurrentClue + 1

        'Count total problems attempted by a user
        TotalAnswers = TotalAnswers + 1

        'Record problem in variable as first-layer in the report array
        QuestionArray.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text)

        'Record problem as second-layer in the report array
        ProblemsChecked = ProblemsChecked + 1

        Try
            ' Every checked problem is logged here before it is judged, so SessionProblems holds
            ' both right and wrong answers. Each entry reads Value2, the sign, Value1, "=" and the
            ' typed answer.
            SessionProblems.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
            'If a user answer is equal to an expected answer...
            If Convert.ToInt64(txtAnswer.Text) = ExpectedAnswer Then
                'This is the answer label or text we will us in the select case
                strResponse = "Correct"
                'Create a response array that holds the problem, expected value, and the value obtained
                ResponseArrayCorrect.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")

            Else
                strResponse = "Incorrect"
                ResponseArrayIncorrect.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")

            End If

        Catch ex As Exception
            MessageBox.Show("Public Sub CheckAnswer() : [ " & ex.Message & " ]")
            strResponse = "Incorrect"

        End Try

        ' The time is cleared after each check so the next logged problem counts from zero.
        SecondsPassed = Nothing

    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        'Make sure the user has provided an answer
        If txtAnswer.Text = Nothing Or txtAnswer.Text = "" Then
            If MuteAll = False Then
                SoundEffect(CurDir() & "\Assets\Sound\junglebird.wav", -2000)

            End If

            Exit Sub

        End If


        CheckProblem()
        btnDone.Visible = False

        'Select case for strResponse
        'This is populated by the CheckProblem() method
        Select Case strResponse
            Case "Correct"
#Region "Correct Answer"
                SliderMessage.NewMessage(My.Resources.smCorrect2, 4500, False, False)

                StageTracker = StageTracker + 1
                'Process clues only made by the user
                '[ CurrentClue ] current clue
                CurrentClue = CurrentClue + 1

                CorrectAnswers = CorrectAnswers + 1

                If MuteAll = False Then
                    SoundEffect(CurDir() & "\Assets\Sound\kids_yay_01.mp3", -2750)

                End If

                PanelProblem.Visible = False
                ' The next problem appears when NextTimer fires, 1.5 seconds later.
                NextTimer.Enabled = True
                Me.Invalidate(True)
#End Region

            Case "Incorrect"
#Region "Incorrect Answer"
                ' A wrong answer also moves on to a new problem. The learner does not get a second
                ' try.
                NextTimer.Enabled = True
                SliderMessage.NewMessage(My.Resources.smIncorrect2, 4500, False, False)

                IncorrectAnswers = IncorrectAnswers + 1

                If MuteAll = False Then
                    SoundEffect(CurDir() & "\Assets\Sound\junglebird.wav", -2000)
                End If

                PanelProblem.Visible = False
#End Region

            Case "You must provide an answer."
                If MuteAll = False Then
                    SoundEffect(CurDir() & "\Assets\Sound\answer.wav", -1750)
                End If
            Case Else
                'Do nothing

        End Select

    End Sub

    ''' <summary>
    ''' Arrow and Return keys are caught here, before the focused text box gets them, and sent to
    ''' OnKeyDown. This lets frmMain_KeyDown see Enter while txtAnswer has focus. Returning True
    ''' stops the box from also handling the key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        If KeyData = Keys.Right _
           Or KeyData = Keys.Left _
           Or KeyData = Keys.Up _
           Or KeyData = Keys.Down _
           Or KeyData = Keys.Return Then

            Me.OnKeyDown(New KeyEventArgs(KeyData))
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, KeyData)

    End Function

    Private Sub btnDone_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.MouseEnter
        btnDone.BackgroundImage = My.Resources.AnswerHover

    End Sub

    Private Sub btnDone_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.MouseLeave
        btnDone.BackgroundImage = My.Resources.Answer

    End Sub

    ''' <summary>
    ''' Setting Text here raises TextChanged again, so trailing non-numeric characters are trimmed
    ''' one at a time. For example, "12a" becomes "12", and "a1" becomes "a" and then empty. A text
    ''' like "-5" passes IsNumeric and is kept.
    ''' </summary>
    Private Sub txtAnswer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnswer.TextChanged

        'The answer will be typed into txtAnswer; if possible
        If txtAnswer.Text = "" Then
            Exit Sub

        Else
            'Here we are checking to see if the value was numeric.  
            'As long as the value provided was numeric we are fine.
            'If the value provided is not numeric we will check the index of the value to delete.
            'Some tricky child could hold SHIFT and press a number key and invoke a - or _.
            If IsNumeric(txtAnswer.Text) = False Then
                'Reset the text to vaule excluding the last character typed.
                txtAnswer.Text = txtAnswer.Text.Substring(0, (txtAnswer.Text.Length - 1))

            End If

        End If

    End Sub

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click

        If Input.Text = "" Then
            Input.Select()

        ElseIf Not Integer.TryParse(Input2.Text, Nothing) Then
            Input2.Select()

        ElseIf Not (CtlCheckBoxProbs1.Addition Or CtlCheckBoxProbs1.Subtraction Or CtlCheckBoxProbs1.Multiplication) Then
            CtlCheckBoxProbs1.Select()

        Else
            ' The first problem comes from NextTimer, 1.5 seconds after Go is pressed. The name,
            ' a whole top number and at least one problem type must be given first.
            MyName = Input.Text
            CtlTime1.StartTime()
            CtlTime1.Visible = True
            NextTimer.Enabled = True
            InfoPanel.Visible = False

        End If

    End Sub

    Private Sub btnGo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGo.MouseEnter
        btnGo.BackgroundImage = My.Resources.btnContinueHover
    End Sub

    Private Sub btnGo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGo.MouseLeave
        btnGo.BackgroundImage = My.Resources.btnContinue
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.btnBackHover
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.btnBack
    End Sub

    Private Sub btnBack_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        'Close out the current form
        Dim MyFileName As String = Nothing
        ' Going back saves and opens the report just as when time runs out, so leaving early still
        ' records the session.
        MyFileName = "\Name_" & Input.Text.ToString & "_Age_Unknown_Date_" & Now.Month & "_" & Now.Day & "_" & Now.Year & "_Time_" & Now.Hour & "_" & Now.Minute & "_" & Now.Second & ".html"
        SaveToFile(CorrectAnswers & " out of  " & TotalAnswers & " correct." & Round(((CorrectAnswers / Math.Max(TotalAnswers, 1)) * 100), 2) & "% correct.", MyFileName)
        TotalAnswers = Nothing
        CorrectAnswers = Nothing
        IncorrectAnswers = Nothing
        EndAllMusic()
        EndAmbience0()
        EndAmbience1()
        BackgroundMusic0(CurDir() & "\Assets\Sound\Adventurer.mp3", -10)
        frmModeMenu.Show()
        If System.IO.File.Exists(MyFileName) Then
            OpenInViewer(MyFileName)
        End If
        Me.Close()
    End Sub
End Class
