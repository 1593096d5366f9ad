''' <summary>
''' The arcade modes, each opened from the mode menu: fact practice, the timed challenge and the
''' race against Elsa. Timers are ticked by hand.
''' </summary>
Public Class ArcadeTests
    Implements IDisposable

    Private ReadOnly Modes As New frmModeMenu()

    Public Sub New()
        MuteAll = False
        Modes.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Function PlayerName() As String
        Return "Arcade" & Guid.NewGuid().ToString("N")
    End Function

    <Fact>
    Public Sub FactPracticeGoWithoutNameStartsNothing()
        ClickOn(Modes.FactPractice)
        Dim practice As frmArcadeFactPractice = ShownForm(Of frmArcadeFactPractice)()
        practice.Input2.Text = "9"
        ClickOn(practice.btnGo)
        Assert.Same(practice.Input, practice.ActiveControl)
        Assert.False(practice.NextTimer.Enabled)
        Assert.True(practice.InfoPanel.Visible)
    End Sub

    <Fact>
    Public Sub FactPracticeDealsTheTickedOperationCountsAnswersAndReports()
        ClickOn(Modes.FactPractice)
        Dim practice As frmArcadeFactPractice = ShownForm(Of frmArcadeFactPractice)()
        Dim name As String = PlayerName()
        practice.Input.Text = name
        practice.Input2.Text = "7"
        ClickOn(practice.CtlCheckBoxProbs1.subt)
        ClickOn(practice.btnGo)
        For problem As Integer = 1 To 5
            Tick(practice.NextTimer)
            Assert.Equal("-", practice.lblProblemType.Text)
            Assert.InRange(CInt(practice.Value1.Text), 1, 7)
            Assert.InRange(CInt(practice.Value2.Text), 1, 7)
            practice.txtAnswer.Text = CStr(ShownAnswer(practice, "Value1", "Value2", "lblProblemType") + If(problem = 5, 1, 0))
            ClickOn(practice.btnDone)
        Next
        Assert.Equal(4, CorrectAnswers)
        Assert.Equal(1, IncorrectAnswers)
        ClickOn(practice.btnBack)
        Dim report As String = ReportOf(name)
        Assert.Contains("Name: " & name, report)
        Assert.Contains("4 out of  5 correct.80% correct.", report)
        Assert.True(IsOpen(GetType(frmModeMenu)))
        Assert.True(practice.IsDisposed)
    End Sub

    <Fact>
    Public Sub TimedChallengeCountsDownAndEndsWhenTimeIsUp()
        ClickOn(Modes.TimeChallenge)
        Dim challenge As frmArcadeTimedChallenge = ShownForm(Of frmArcadeTimedChallenge)()
        Dim name As String = PlayerName()
        challenge.Input.Text = name
        challenge.Input2.Text = "5"
        ClickOn(challenge.CtlCheckBoxProbs1.add)
        ClickOn(challenge.btnGo)
        Dim clock As ctlTime = challenge.CtlTime1
        Assert.True(clock.Timer.Enabled)
        Tick(clock.Timer)
        Assert.Equal(599, clock.CurrentTotalSecond)
        Assert.Equal({0.0, 9.0, 5.0, 9.0}, {clock.MinuteTensValue, clock.MinuteOnesValue, clock.SecondTensValue, clock.SecondOnesValue})
        Tick(challenge.NextTimer)
        challenge.txtAnswer.Text = CStr(ShownAnswer(challenge, "Value1", "Value2", "lblProblemType"))
        ClickOn(challenge.btnDone)
        clock.MinuteTensValue = 0 : clock.MinuteOnesValue = 0 : clock.SecondTensValue = 0 : clock.SecondOnesValue = 0
        Tick(clock.Timer)
        Dim report As String = ReportOf(name)
        Assert.Contains("Name: " & name, report)
        Assert.Contains("1 out of  1 correct.100% correct.", report)
        Assert.True(IsOpen(GetType(frmModeMenu)))
        Assert.True(challenge.IsDisposed)
    End Sub

    <Fact>
    Public Sub VersusDropsLettersCountsEachAnswerOnceAndEndsAfterTwenty()
        ClickOn(Modes.Versus)
        Dim race As frmArcadeVersus = ShownForm(Of frmArcadeVersus)()
        Dim name As String = PlayerName()
        race.Input.Text = name
        race.Input2.Text = "9"
        ClickOn(race.CtlCheckBoxProbs1.mult)
        ClickOn(race.btnGo)
        Tick(race.StepTimer)
        For answer As Integer = 1 To 20
            Tick(race.NextTimer)
            Dim right As Long = ShownAnswer(race, "Value1a", "Value2a", "lblProblemType2")
            If answer = 1 Then
                race.txtAnswer2.Text = "x"
                Assert.Equal("", race.txtAnswer2.Text)
                race.txtAnswer2.Text = (right + 1) & "y"
                Assert.Equal(CStr(right + 1), race.txtAnswer2.Text)
                PressKey(race, Keys.Enter)
                PressKey(race, Keys.Enter)
                Assert.Equal(1, TotalAnswers)
                Assert.Equal(1, IncorrectAnswers)
            Else
                race.txtAnswer2.Text = CStr(right)
                ClickOn(race.btnDone)
            End If
        Next
        Tick(race.NextTimer)
        Dim report As String = ReportOf(name)
        Assert.Contains("Name: " & name, report)
        Assert.Contains("19 out of  20 correct.95% correct.", report)
        Assert.True(IsOpen(GetType(frmModeMenu)))
        Assert.True(race.IsDisposed)
    End Sub
End Class
