''' <summary>
''' The arcade modes, each opened from the mode menu: fact practice, the timed challenge and the
''' race against Elsa. Timers are ticked by hand.
''' </summary>
Public Class ArcadeTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test opens its own mode
    ''' menu. StartSession clicks that menu's buttons to reach the sessions.
    ''' </summary>
    Private ReadOnly Modes As New frmModeMenu()

    Public Sub New()
        ' MuteAll is shared module state that lasts from one test to the next, so it is set again
        ' before the menu is shown.
        MuteAll = False
        Modes.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' CloseAll disposes every form still open, including a session or message box a failed
        ' test left behind, so the next test starts with none.
        CloseAll()
    End Sub

    ''' <summary>
    ''' Opens a mode from the menu and starts a session: a new player's name, the top number
    ''' and one operation ticked, by its box's name.
    ''' </summary>
    Private Function StartSession(Of T As Form)(ByVal mode As Control, ByVal top As String, ByVal operation As String, ByRef name As String) As T
        ClickOn(mode)
        ' ShownForm returns the first visible form of type T, or Nothing when the mode button
        ' opened none.
        Dim session As T = ShownForm(Of T)()
        ' The GUID in "N" form makes the name unique. ReportOf then finds this session's report by
        ' the pattern Name_<name>_*.html, and its Single() fails if no file or more than one file
        ' matches.
        name = "Arcade" & Guid.NewGuid().ToString("N")
        Part(session, "Input").Text = name
        Part(session, "Input2").Text = top
        ClickOn(Part(session, operation))
        ClickOn(Part(session, "btnGo"))
        Return session
    End Function

    ''' <summary>Checks the session's report and that it has handed back to the mode menu.</summary>
    Private Sub AssertReported(ByVal session As Form, ByVal name As String, ByVal scoreLine As String)
        ' The report file was written by the session, so it is read after the session has already
        ' closed.
        Dim report As String = ReportOf(name)
        Assert.Contains("Name: " & name, report)
        Assert.Contains(scoreLine, report)
        Assert.True(IsOpen(GetType(frmModeMenu)))
        Assert.True(session.IsDisposed)
    End Sub

    <Fact>
    Public Sub GoNeedsANameAWholeTopNumberAndATickedOperation()
        ' Each mode is tried on a fresh menu, and CloseAll clears it at the end of each pass.
        For Each mode As String In {"FactPractice", "TimeChallenge", "Versus"}
            Dim menu As New frmModeMenu()
            menu.Show()
            ClickOn(Part(menu, mode))
            ' The last visible form in OpenForms is taken to be the session that the click just
            ' opened.
            Dim session As Form = Application.OpenForms.Cast(Of Form)().Last(Function(shown) shown.Visible)
            ' The entries are an empty name, a top number that is not a whole number, no ticked
            ' operation, and then a complete entry with "add". They run in that order, so the
            ' boxes typed into earlier keep their text.
            For Each entry As String() In {({"", "9", ""}), ({"Ann", "nine", ""}), ({"Ann", "9", ""}), ({"Ann", "9", "add"})}
                Part(session, "Input").Text = entry(0)
                Part(session, "Input2").Text = entry(1)
                If entry(2) <> "" Then ClickOn(Part(session, entry(2)))
                ClickOn(Part(session, "btnGo"))
                ' The info panel is expected for each of the three faulty entries, and it must be
                ' hidden once all three fields are valid.
                Assert.Equal(entry(2) = "", Part(session, "InfoPanel").Visible)
            Next
            CloseAll()
        Next
    End Sub

    <Fact>
    Public Sub FactPracticeDealsTheTickedOperationCountsAnswersAndReports()
        Dim name As String = Nothing
        Dim practice As frmArcadeFactPractice = StartSession(Of frmArcadeFactPractice)(Modes.FactPractice, "7", "subt", name)
        ' Five subtraction problems are dealt with a top of 7. Answers 1 to 4 are exact and the
        ' fifth has ".5" appended, so the tally is 4 correct and 1 incorrect. The report shows 4/5
        ' as 80%.
        For problem As Integer = 1 To 5
            Tick(practice.NextTimer)
            Assert.Equal("-", practice.lblProblemType.Text)
            Assert.InRange(CInt(practice.Value1.Text), 1, 7)
            Assert.InRange(CInt(practice.Value2.Text), 1, 7)
            ' For "-", ShownAnswer returns Value2 minus Value1.
            practice.txtAnswer.Text = CStr(ShownAnswer(practice, "Value1", "Value2", "lblProblemType")) & If(problem = 5, ".5", "")
            ' Any message box the Done click opens is closed by MessagesShownBy, so the click does
            ' not block the test.
            MessagesShownBy(Sub() ClickOn(practice.btnDone))
        Next
        Assert.Equal(4, CorrectAnswers)
        Assert.Equal(1, IncorrectAnswers)
        ClickOn(practice.btnBack)
        AssertReported(practice, name, "4 out of  5 correct.80% correct.")
    End Sub

    <Fact>
    Public Sub FactPracticeReportListsOnlyItsOwnSession()
        Dim name As String = Nothing
        ' The first session answers off by one and the second answers exactly. StartSession
        ' overwrites name, so the report read afterwards belongs to the second session. It must
        ' list one problem, one correct and none incorrect.
        For Each offBy As Integer In {1, 0}
            ' The visible menu is looked up on each pass instead of using Modes, because the
            ' session hands back to whichever menu form is shown.
            Dim practice As frmArcadeFactPractice = StartSession(Of frmArcadeFactPractice)(ShownForm(Of frmModeMenu)().FactPractice, "7", "add", name)
            Tick(practice.NextTimer)
            practice.txtAnswer.Text = CStr(ShownAnswer(practice, "Value1", "Value2", "lblProblemType") + offBy)
            ClickOn(practice.btnDone)
            ClickOn(practice.btnBack)
        Next
        Dim report As String = ReportOf(name)
        ' ListedUnder counts the <br> entries after each heading of the report.
        Assert.Equal({1, 1, 0}, {"ALL PROBLEMS", "CORRECT PROBLEMS", "INCORRECT PROBLEMS"}.Select(Function(list) ListedUnder(report, list)))
    End Sub

    <Fact>
    Public Sub TimedChallengeCountsDownAndEndsWhenTimeIsUp()
        Dim name As String = Nothing
        Dim challenge As frmArcadeTimedChallenge = StartSession(Of frmArcadeTimedChallenge)(Modes.TimeChallenge, "5", "add", name)
        Dim clock As ctlTime = challenge.CtlTime1
        Assert.True(clock.Timer.Enabled)
        Tick(clock.Timer)
        ' After one tick the clock must read 599 seconds, shown as the digits 0 9 5 9, which is
        ' one second below 10:00.
        Assert.Equal(599, clock.CurrentTotalSecond)
        Assert.Equal({0.0, 9.0, 5.0, 9.0}, {clock.MinuteTensValue, clock.MinuteOnesValue, clock.SecondTensValue, clock.SecondOnesValue})
        ' One exact answer and one with ".5" added give 1 of 2, which is 50%.
        For Each fraction As String In {"", ".5"}
            Tick(challenge.NextTimer)
            challenge.txtAnswer.Text = CStr(ShownAnswer(challenge, "Value1", "Value2", "lblProblemType")) & fraction
            MessagesShownBy(Sub() ClickOn(challenge.btnDone))
        Next
        ' Zeroing all four digits and then ticking the clock stands for time running out, without
        ' waiting for the full count.
        clock.MinuteTensValue = 0 : clock.MinuteOnesValue = 0 : clock.SecondTensValue = 0 : clock.SecondOnesValue = 0
        Tick(clock.Timer)
        AssertReported(challenge, name, "1 out of  2 correct.50% correct.")
    End Sub

    <Fact>
    Public Sub VersusDropsLettersCountsEachAnswerOnceAndEndsAfterTwenty()
        Dim name As String = Nothing
        Dim race As frmArcadeVersus = StartSession(Of frmArcadeVersus)(Modes.Versus, "9", "mult", name)
        ' StepTimer is ticked once before any problem is dealt.
        Tick(race.StepTimer)
        For answer As Integer = 1 To 20
            Tick(race.NextTimer)
            ' The "a" labels hold the player's problem.
            Dim right As Long = ShownAnswer(race, "Value1a", "Value2a", "lblProblemType2")
            If answer = 1 Then
                ' A letter must be dropped, so "x" leaves the box empty and "<answer+1>y" keeps
                ' only the digits.
                race.txtAnswer2.Text = "x"
                Assert.Equal("", race.txtAnswer2.Text)
                race.txtAnswer2.Text = (right + 1) & "y"
                Assert.Equal(CStr(right + 1), race.txtAnswer2.Text)
                ' Pressing Enter twice on one wrong answer must count it once: 1 answer in total
                ' and 1 incorrect.
                PressKey(race, Keys.Enter)
                PressKey(race, Keys.Enter)
                Assert.Equal(1, TotalAnswers)
                Assert.Equal(1, IncorrectAnswers)
            Else
                ' Answers 2 to 19 are exact and answer 20 has ".5" added, so the tally is 18 of
                ' 20, which is 90%.
                race.txtAnswer2.Text = CStr(right) & If(answer = 20, ".5", "")
                MessagesShownBy(Sub() ClickOn(race.btnDone))
            End If
        Next
        ' One more deal after the twentieth answer ends the race, and the race then writes its
        ' report.
        Tick(race.NextTimer)
        AssertReported(race, name, "18 out of  20 correct.90% correct.")
    End Sub
End Class
