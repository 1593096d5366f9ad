''' <summary>
''' Runs a practice round of addition, subtraction and multiplication facts: the player enters a
''' name and a top number, picks problem types, and then answers one randomly generated problem at a
''' time. btnGo checks the setup and starts NextTimer, whose tick builds a problem through
''' NewProblem and then stops itself. Enter or the answer button leads to CheckProblem, which
''' compares the typed answer with ExpectedAnswer, records the fact in shared lists and sets
''' strResponse. btnDone_Click acts on that result and restarts NextTimer for the next problem.
''' btnBack writes a score summary to a report file, resets the shared counters and returns to the
''' mode menu.
''' </summary>
Public Class frmArcadeFactPractice

    Public MyMathType As Int32 = 0
    Public MyDifficulty As Int32 = 0
    Public CurrentClue As Short = 0
    Public CurrentStage As Short = 0
    Public CurrentLevel As Short = 0
    Public ValueToUpdate As Short = 5
    Public FadeTracker As Short = 5
    Public CluesPerStageRoads As Short = 0
    Public CluesPerStage1 As Short = 0
    Public CluesPerStage2 As Short = 0
    Public CluesPerStage3 As Short = 0
    Public CluesPerStage4 As Short = 0
    Public StageTracker As Short = 0

    ''' <summary>
    ''' One above the top number typed in Input2, recomputed for every problem; LowRange stays 1 as
    ''' the lower argument to RandomNumber.
    ''' </summary>
    Dim HighRange As Long = 0
    Dim LowRange As Long = 1
    ''' <summary>
    ''' Correct result of the problem on screen, set by NewProblem and compared with the typed
    ''' answer in CheckProblem; the operands are also converted to Int64, so sums and products are
    ''' computed in 64 bits.
    ''' </summary>
    Dim ExpectedAnswer As Int64 = 0

    Public MyAnswer As String = Nothing
    Public ProblemInSession As Boolean = False

    ''' <summary>
    ''' Copied from NewProblem's local of the same name in its Finally block.
    ''' </summary>
    Dim Numbers As Int32 = 0
    ''' <summary>
    ''' Set to Correct or Incorrect by CheckProblem and read right after by btnDone_Click.
    ''' </summary>
    Dim strResponse As String = Nothing
    Public BonusValueActive As Boolean = False
    Public MessageOption As String = Nothing
    Dim Fading As Short = 0
    Dim StageTrackerForInfo As Short = 0
    ''' <summary>
    ''' Written into each record line and set back to 0 after every check.
    ''' </summary>
    Dim SecondsPassed As Int32 = 0
    Dim ProblemsChecked As Int32 = 0


    ''' <summary>
    ''' Enter submits the answer only while the problem panel is shown; ProcessCmdKey below turns
    ''' Enter into this event even when the answer box has focus.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If PanelProblem.Visible = True Then
            If txtAnswer.Text Is Nothing Then
                Exit Sub
            Else
                If e.KeyValue = System.Windows.Forms.Keys.Enter Then
                    btnDone_Click(Me, Nothing)
                End If
            End If
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()
        ' KeyPreview lets frmMain_KeyDown see keys before the focused control does.
        Me.KeyPreview = True
        ' Resets the shared score counters that btnBack later reports on.
        TotalAnswers = 0
        CorrectAnswers = 0
        IncorrectAnswers = 0
        NewUser = True
        Me.Cursor = MainCursor
        Dim MyControl As Windows.Forms.Control
        ' Covers only direct children of the form; the inputs and buttons are also set one by one
        ' below.
        For Each MyControl In Me.Controls
            MyControl.Cursor = MainCursor
        Next

        Me.BackgroundImage = My.Resources.Aztec_Jungle_Road_Scene
        ValueToUpdate = RandomNumber(10, 1)
        If Not MuteAll Then BackgroundAmbience1(Environment.CurrentDirectory & "\Assets\Sound\rainforestambience.wav", -3900)
        txtAnswer.Cursor = MainCursor
        Input.Cursor = MainCursor
        Input2.Cursor = MainCursor
        btnGo.Cursor = MainCursor
        ' The answer button stays hidden until the first problem is built, and focus starts on the
        ' name box.
        btnDone.Visible = False
        Input.Select()

    End Sub

    Private Sub NextTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles NextTimer.Tick
        PanelProblem.Size = New Size(377, 314)
        PanelProblem.Location = New Point(305, (181 - 2))
        PanelProblem.BackgroundImage = My.Resources.ProblemScroll
        NewProblem(Me, MyMathType, MyDifficulty)
        ' One-shot: the timer is switched off after building a problem, and btnGo or btnDone_Click
        ' switch it on again for the next one.
        NextTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Draws a type with RandomNumber(4, 1); if that type's box in CtlCheckBoxProbs1 is unchecked,
    ''' Continue Do draws again, otherwise Exit Do ends the loop after one pass. btnGo makes sure at
    ''' least one box is checked. The Finally block runs on every pass, including those left by
    ''' Continue Do, showing the panel and focusing the answer box.
    ''' </summary>
    Public Sub NewProblem(ByRef ParentForm As Object, Optional ByRef Type As Int16 = -1, Optional ByRef DifficultyLevel As Int16 = -1)
        If Not MuteAll Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\usepaper2.mp3", -1750)
        PanelProblem.Visible = False
        txtAnswer.Clear()
        MyAnswer = Nothing
        btnDone.Visible = True
        ProblemInSession = True
        Me.Invalidate()
        Dim Numbers As Int32 = 2
        Dim Rndm As Int32
        Do
            MyMathType = RandomNumber(4, 1)
            ' Example: an Input2 of 12 gives HighRange 13, so operands are drawn with
            ' RandomNumber(13, 1). This conversion sits outside the Try, and btnGo has already
            ' checked that Input2 parses as an Integer.
            HighRange = System.Convert.ToInt32(Input2.Text) + 1
            Try
                Select Case MyMathType
                    Case MathType.Addition
                        If CtlCheckBoxProbs1.Addition = True Then
                            lblProblemType.Text = "+"
                            Value1.Text = RandomNumber(HighRange, LowRange)
                            System.Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)
                            ' When both operands match, a Rndm from 1 to 7 triggers one redraw of
                            ' Value2; otherwise the matching pair stays.
                            If Value2.Text = Value1.Text Then
                                Rndm = RandomNumber(10, 1)
                                If Rndm >= 1 And Rndm <= 7 Then
                                    Value2.Text = RandomNumber(HighRange, LowRange)
                                End If
                            End If
                            ExpectedAnswer = System.Convert.ToInt64((Value2.Text)) + System.Convert.ToInt64((Value1.Text))
                        Else
                            Continue Do
                        End If
                    Case MathType.Subtraction
                        If CtlCheckBoxProbs1.Subtraction = True Then
                            lblProblemType.Text = "-"
                            Numbers = 2
                            Value1.Text = RandomNumber(HighRange, LowRange)
                            System.Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)
                            ' Value2 is shown first and is the number subtracted from, so the
                            ' answer is Value2 - Value1; a Value2 of 1 is redrawn with 5 as the
                            ' low argument.
                            If Value2.Text = 1 Then
                                Value2.Text = RandomNumber(HighRange, 5)
                            End If
                            ' When Value2 is smaller, Value1 is redrawn with Value2 - 1 as its
                            ' high argument. Example: Value2 7 and Value1 9 lead to a redraw with
                            ' RandomNumber(6, 1).
                            If System.Convert.ToInt64(Value2.Text) < System.Convert.ToInt64(Value1.Text) Then
                                Value1.Text = RandomNumber((System.Convert.ToInt64(Value2.Text) - 1), LowRange)
                            End If
                            ExpectedAnswer = System.Convert.ToInt64((Value2.Text)) - System.Convert.ToInt64((Value1.Text))
                        Else
                            Continue Do
                        End If
                    Case MathType.Multiplication
                        If CtlCheckBoxProbs1.Multiplication = True Then
                            lblProblemType.Text = "x"
                            Value1.Text = RandomNumber(HighRange, LowRange)
                            System.Threading.Thread.Sleep(100)
                            Value2.Text = RandomNumber(HighRange, LowRange)
                            ExpectedAnswer = System.Convert.ToInt64((Value2.Text)) * System.Convert.ToInt64((Value1.Text))
                        Else
                            Continue Do
                        End If
                End Select


            Catch ex As Exception
                ' The message shows the Type and DifficultyLevel arguments passed in, not the type
                ' that was drawn.
                MessageBox.Show("ctlVerticalMathProblem : Public Sub New(ByRef " & (Type.ToString & " As Int16, ByRef " & DifficultyLevel.ToString & " As Int16) : [ " & ex.Message) & " ]")
            Finally
                PanelProblem.Visible = True
                Me.Invalidate(True)
                txtAnswer.Select()
                ' Publishes the local Numbers, which shadows the field of the same name, to the
                ' form.
                Me.Numbers = Numbers
            End Try

            Exit Do
        Loop
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Every record line lists Value2, the operator, Value1 and the typed answer in that order,
    ''' which is also the order of the expected calculation.
    ''' </summary>
    Private Sub CheckProblem()
        'Advance the current clue number up by one
        CurrentClue += 1
        'Count the answer toward the total
        TotalAnswers += 1
        'Add the completed fact to the QuestionArray for record keeping
        QuestionArray.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text)
        ProblemsChecked += 1

        Try
            'Add the completed task and the answer given to the SessionProblems array for record keeping
            SessionProblems.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
            ' A text that IsNumeric accepts but Int64 parsing rejects goes to the Catch, which
            ' counts it as incorrect. The SessionProblems line above is already written by then.
            If System.Convert.ToInt64(txtAnswer.Text) = ExpectedAnswer Then
                strResponse = "Correct"
                ResponseArrayCorrect.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
            Else
                strResponse = "Incorrect"
                ResponseArrayIncorrect.Add(Value2.Text & lblProblemType.Text & Value1.Text & "=" & txtAnswer.Text & "     ............................     " & SecondsPassed.ToString & " seconds to complete")
            End If
        Catch ex As Exception
            MessageBox.Show("Public Sub CheckAnswer() : [ " & ex.Message & " ]")
            strResponse = "Incorrect"
        End Try
        ' The timing figure starts over for the next problem after being written into the records.
        SecondsPassed = 0

    End Sub

    Private Sub btnDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' An empty answer only plays a sound and leaves the problem open.
        If txtAnswer.Text = Nothing Or txtAnswer.Text = "" Then
            If Not MuteAll Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\junglebird.wav", -2000)
            Exit Sub
        Else
            ' CheckProblem must run first, since the Select below reads the strResponse it sets.
            CheckProblem()
            btnDone.Visible = False
            Select Case strResponse
                Case "Correct"
                    SliderMessage.NewMessage(My.Resources.smCorrect2, 4500, False, False)
                    StageTracker = StageTracker + 1
                    ' Together with the increment inside CheckProblem, a correct answer moves
                    ' CurrentClue up by two.
                    CurrentClue += 1
                    CorrectAnswers += 1
                    If Not MuteAll Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\kids_yay_01.mp3", -2750)
                    PanelProblem.Visible = False
                    ' Both results turn NextTimer back on, so the next problem appears on its
                    ' tick.
                    NextTimer.Enabled = True
                    Me.Invalidate(True)
                Case "Incorrect"
                    NextTimer.Enabled = True
                    SliderMessage.NewMessage(My.Resources.smIncorrect2, 4500, False, False)
                    IncorrectAnswers += 1
                    If Not MuteAll Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\junglebird.wav", -2000)
                    PanelProblem.Visible = False

                Case "You must provide an answer."
                    If Not MuteAll Then SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\answer.wav", -1750)

            End Select
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Windows.Forms.Message, ByVal KeyData As Windows.Forms.Keys) As Boolean
        ' Arrow keys and Enter are passed to OnKeyDown here and True is returned, so neither the
        ' focused control nor the form's default key handling acts on them.
        If KeyData = Keys.Right Or KeyData = Keys.Left Or KeyData = Keys.Up Or KeyData = Keys.Down Or KeyData = Keys.Enter Then
            Me.OnKeyDown(New KeyEventArgs(KeyData))
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, KeyData)
    End Function

    Private Sub btnDone_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnDone.MouseEnter
        ' Swaps to the hover image; MouseLeave restores the normal one.
        btnDone.BackgroundImage = My.Resources.AnswerHover
    End Sub

    Private Sub btnDone_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnDone.MouseLeave
        btnDone.BackgroundImage = My.Resources.Answer
    End Sub

    Private Sub txtAnswer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnswer.TextChanged
        If txtAnswer.Text = "" Then
            Exit Sub
        Else
            ' Non-numeric text loses its last character; setting Text raises this event again, so
            ' trimming repeats until the text is numeric or empty. Example: pasting 1a2 becomes
            ' 1a, then 1.
            If Not IsNumeric(txtAnswer.Text) Then
                txtAnswer.Text = txtAnswer.Text.Substring(0, txtAnswer.Text.Length - 1)
            End If
        End If

    End Sub

    Private Sub btnGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGo.Click
        If Input.Text = "" Then
            Input.Select()
        ElseIf Not Integer.TryParse(Input2.Text, Nothing) Then
            Input2.Select()
        ElseIf Not (CtlCheckBoxProbs1.Addition Or CtlCheckBoxProbs1.Subtraction Or CtlCheckBoxProbs1.Multiplication) Then
            CtlCheckBoxProbs1.Select()
        Else
            ' A name, a whole top number and at least one problem type are needed before
            ' starting. The first problem appears on the first timer tick, not immediately.
            MyName = Input.Text
            NextTimer.Enabled = True
            InfoPanel.Visible = False
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Dim strFileName As String = Nothing
        ' The report name carries the name box text and the current month, day, year, hour, minute
        ' and second.
        strFileName = "\Name_" & Input.Text.ToString & "_Age_Unknown_Date_" & Now.Month & "_" & Now.Day & "_" & Now.Year & "_Time_" & Now.Hour & "_" & Now.Minute & "_" & Now.Second & ".html"
        ' Math.Max keeps the divisor at least 1, so with no answers the score reads 0%. Example: 7
        ' correct of 9 gives 77.78.
        Dim Temp As String = CorrectAnswers & " out of  " & TotalAnswers & " correct." & Math.Round(((CorrectAnswers / Math.Max(TotalAnswers, 1)) * 100), 2) & "% correct."
        SaveToFile(Temp, strFileName)
        ' Counters are cleared after the summary is built and before returning to the menu.
        TotalAnswers = 0
        CorrectAnswers = 0
        IncorrectAnswers = 0
        EndAllMusic()
        EndAmbience0()
        EndAmbience1()
        BackgroundMusic0(System.Environment.CurrentDirectory & "\Assets\Sound\Adventurer.mp3", -10)
        frmModeMenu.Show()
        ' SaveToFile has replaced strFileName with the report's full path.
        If System.IO.File.Exists(strFileName) = True Then
            OpenInViewer(strFileName)
        End If
        Me.Close()

    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.btnBackHover
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.btnBack
    End Sub

    Private Sub btnGo_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnGo.MouseEnter
        ' Swaps to the hover image; MouseLeave restores the normal one.
        btnGo.BackgroundImage = My.Resources.btnContinueHover
    End Sub

    Private Sub btnGo_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnGo.MouseLeave
        btnGo.BackgroundImage = My.Resources.btnContinue
    End Sub
End Class
