''' <summary>
''' Story mode: the chapter menu, the trips, the Aztec intro, the two boards and the results.
''' Timers are ticked by hand, so a fade of twenty frames takes no time.
''' </summary>
Public Class StoryTests
    Implements IDisposable

    ''' <summary>
    ''' Shared values are reset at the start of each test: sound on, a known player name and a fresh
    ''' start time. Otherwise one test could leave them changed for the next.
    ''' </summary>
    Public Sub New()
        MuteAll = False
        MyName = "Story"
        TimeStart = Date.Now
        ' The real pointer waits in the screen's corner, off the boards, so only Hover finds a clue.
        Cursor.Position = Drawing.Point.Empty
    End Sub

    ''' <summary>
    ''' Every form a test opened is closed, so no board, trip or results window is left for a later
    ''' test's ShownForm or IsOpen to find.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Places the next hidden clue, finds it with the mouse, opens it and answers it, right or off
    ''' by one, or with a fraction after it.
    ''' </summary>
    Private Sub AnswerNextClue(ByVal board As Form, Optional ByVal offBy As Integer = 0, Optional ByVal fraction As String = "")
        ' The clue only appears after NextTimer fires, so that timer is ticked first. The two
        ' Visible checks show the clue was placed hidden and that Hover, not the tick, reveals it.
        Tick(TimerOf(board, "NextTimer"))
        Dim clue As Control = Part(board, "Clue")
        Assert.False(clue.Visible)
        ' The pointer goes to the clue's centre, in board coordinates; a clue at (100, 40) sized
        ' 30 by 20 is hovered at (115, 50).
        Hover(board, clue.Location + New Drawing.Size(clue.Width \ 2, clue.Height \ 2))
        Assert.True(clue.Visible)
        ClickOn(clue)
        ' The typed text is the answer to the problem the board shows, plus offBy, followed by the
        ' fraction. With a shown answer of 12, offBy 1 gives "13" and fraction ".5" gives "12.5".
        Part(board, "txtAnswer").Text = CStr(ShownAnswer(board, "Value1", "Value2", "lblProblemType", "Value3") + offBy) & fraction
        MessagesShownBy(Sub() ClickOn(Part(board, "btnDone")))
    End Sub

    ''' <summary>Once the stage's clues are found, fades out to the next area and back in.</summary>
    Private Sub MoveToNextArea(ByVal board As Form)
        ' One more NextTimer tick, with the stage's clues found, must start FadeOut.
        Tick(TimerOf(board, "NextTimer"))
        Dim fadeOut As Timer = TimerOf(board, "FadeOut")
        Dim fadeIn As Timer = TimerOf(board, "FadeIn")
        Assert.True(fadeOut.Enabled)
        ' Each timer is ticked by hand until it turns itself off. The FadeIn loop also stops once
        ' the board is disposed, because after its last area the board closes instead of fading
        ' back in.
        Do While fadeOut.Enabled
            Tick(fadeOut)
        Loop
        Do While fadeIn.Enabled AndAlso Not board.IsDisposed
            Tick(fadeIn)
        Loop
    End Sub

    ''' <summary>Plays every area of a board in the code's quick mode, one clue an area.</summary>
    Private Sub PlayThrough(ByVal board As Form, Optional ByVal firstArea As Integer = 0)
        board.Show()
        ' Starting at area 0 plays nine areas, one clue each, and the board must have closed
        ' itself after the last fade.
        For area As Integer = firstArea To 8
            AnswerNextClue(board)
            MoveToNextArea(board)
        Next
        Assert.True(board.IsDisposed)
    End Sub

    <Fact>
    Public Sub StoryOpensTheChapterMenuWhoseChaptersStartTheirTrips()
        Dim modes As New frmModeMenu()
        modes.Show()
        ClickOn(modes.StoryMode)
        Dim chapters As frmChapterMenu = ShownForm(Of frmChapterMenu)()
        Assert.NotNull(chapters)
        ' One pixel of the chapter 2 button image is compared with the resource bitmap, showing
        ' the menu set that picture.
        Assert.Equal(CType(Global.LorlaLor.My.Resources.smCh2, Drawing.Bitmap).GetPixel(2, 2), CType(chapters.Chapter2.BackgroundImage, Drawing.Bitmap).GetPixel(2, 2))
        ClickOn(chapters.Chapter1)
        Assert.True(ShownForm(Of frmTravel)().UStoAztec.Enabled)
        ' Everything is closed before a new menu opens, so ShownForm cannot find the chapter 1
        ' trip. The last assert shows that choosing a chapter closes the menu.
        CloseAll()
        chapters = New frmChapterMenu()
        chapters.Show()
        ClickOn(chapters.Chapter2)
        Assert.True(ShownForm(Of frmTravel)().AztectoEgypt.Enabled)
        Assert.False(IsOpen(GetType(frmChapterMenu)))
    End Sub

    <Fact>
    Public Sub ClicksRushTheTripToTheAztecIntro()
        Global.LorlaLor.My.Forms.frmTravel.GoingToAztec()
        Dim trip As frmTravel = ShownForm(Of frmTravel)()
        ' Up to twenty clicks are made, sixty milliseconds apart, stopping once the intro is open;
        ' by then the trip form must have closed itself.
        For click As Integer = 1 To 20
            If IsOpen(GetType(frmAztecsIntro)) Then Exit For
            ClickOn(trip.TravelBlips)
            Wait(60)
        Next
        Assert.True(IsOpen(GetType(frmAztecsIntro)))
        Assert.True(trip.IsDisposed)
    End Sub

    <Fact>
    Public Sub IntroTakesNameAndAgeThenOpensTheBoardAtThatGrade()
        Dim intro As New frmAztecsIntro()
        intro.Show()
        ' An empty name keeps the input box up and stops StepTimer, so the intro cannot move on
        ' without a name.
        Do Until intro.Input.Visible
            Tick(intro.StepTimer)
        Loop
        intro.Input.Text = ""
        ClickOn(intro.btnContinue)
        Assert.True(intro.Input.Visible)
        Assert.False(intro.StepTimer.Enabled)
        intro.Input.Text = "Ada"
        ClickOn(intro.btnContinue)
        Assert.Equal("Ada", MyName)
        Do Until intro.Input.Visible
            Tick(intro.StepTimer)
        Loop
        ' An age of 99999 is refused: the box is cleared and stays visible. Only then is 8
        ' accepted and stored as a Short.
        intro.Input.Text = "99999"
        ClickOn(intro.btnContinue)
        Assert.Equal("", intro.Input.Text)
        Assert.True(intro.Input.Visible)
        intro.Input.Text = "8"
        ClickOn(intro.btnContinue)
        Assert.Equal(8S, MyAge)
        ' Clicking Elsa once the clue shows stops StepTimer. Clicking the clue then lets the intro
        ' tick on until it closes, and an age of 8 must open the board at difficulty 3.
        Do Until intro.Clue.Visible AndAlso Not intro.StepTimer.Enabled
            Tick(intro.StepTimer)
        Loop
        ClickOn(intro.Elsa)
        Assert.False(intro.StepTimer.Enabled)
        ClickOn(intro.Clue)
        Do Until intro.IsDisposed
            Tick(intro.StepTimer)
        Loop
        Assert.Equal(3, ShownForm(Of frmAztecs)().MyDifficulty)
    End Sub

    <Fact>
    Public Sub AztecBoardCountsRightWrongAndEmptyAnswers()
        Dim board As New frmAztecs With {.MyDifficulty = 5}
        board.Show()
        For problem As Integer = 1 To 6
            AnswerNextClue(board)
            Assert.Equal(problem, board.StageTracker)
            Assert.Equal(problem, CorrectAnswers)
            Assert.Equal(problem, board.CtlclueCounter.ClueCount)
        Next
        Assert.True(board.CtlGoldCounter.GoldCount > 5 + 5)
        ' An answer with ".5" after it and one off by one both count as wrong and leave
        ' StageTracker at 6.
        AnswerNextClue(board, fraction:=".5")
        AnswerNextClue(board, offBy:=1)
        Assert.Equal(2, IncorrectAnswers)
        Assert.Equal(6, board.StageTracker)
        Tick(board.NextTimer)
        ' The hover lands five pixels inside the clue's corner. An empty answer then still counts,
        ' bringing the total to eight, and leaves the problem panel open.
        Hover(board, board.Clue.Location + New Drawing.Size(5, 5))
        ClickOn(board.Clue)
        board.txtAnswer.Text = ""
        ClickOn(board.btnDone)
        Assert.Equal(8, TotalAnswers)
        Assert.True(board.PanelProblem.Visible)
    End Sub

    <Fact>
    Public Sub AMultiplicationHidesTheThirdNumberAndLeavesLaterNumbersAboveZero()
        ' On both boards, up to 300 level 3 problems are drawn until a multiplication follows a
        ' problem showing Value3. That multiplication must hide the third number.
        For Each board As Form In New Form() {New frmAztecs(), New frmEgypt()}
            board.Show()
            Dim thirdWasShown As Boolean = False
            For problem As Integer = 1 To 300
                CObj(board).NewProblem(board, DifficultyLevel:=3)
                If thirdWasShown AndAlso Part(board, "lblProblemType").Text = "x" Then Exit For
                thirdWasShown = Part(board, "Value3").Visible
            Next
            Assert.True(thirdWasShown AndAlso Part(board, "lblProblemType").Text = "x", "No multiplication followed a three-number addition.")
            Assert.False(Part(board, "Value3").Visible)
            ' At level 1, each of forty problems keeps the smaller of its first two numbers
            ' between 1 and 15.
            For problem As Integer = 1 To 40
                CObj(board).NewProblem(board, DifficultyLevel:=1)
                Assert.InRange(Math.Min(CInt(Part(board, "Value1").Text), CInt(Part(board, "Value2").Text)), 1, 15)
            Next
        Next
    End Sub

    <Fact>
    Public Sub AztecBoardFadesThroughItsAreasThenFliesToEgypt()
        Dim board As New frmAztecs With {.MyDifficulty = 1982}
        board.Show()
        AnswerNextClue(board)
        MoveToNextArea(board)
        ' After the first area the board is on stage 1, with StageTracker back at 0 and the fader
        ' hidden.
        Assert.Equal(1S, board.CurrentStage)
        Assert.Equal(0S, board.StageTracker)
        Assert.False(board.Fader.Visible)
        For area As Integer = 1 To 8
            AnswerNextClue(board)
            MoveToNextArea(board)
        Next
        Assert.True(board.IsDisposed)
        Assert.True(ShownForm(Of frmTravel)().AztectoEgypt.Enabled)
    End Sub

    <Fact>
    Public Sub EgyptBoardEndsInTheReportAndContinueShowsTheModeMenu()
        ' A unique name gives this test its own report, so ReportOf reads no report left by
        ' another run.
        MyName = "Report" & Guid.NewGuid().ToString("N")
        Dim board As New frmEgypt With {.MyDifficulty = 1982}
        board.Show()
        ' Area 0 gets one wrong and one right answer, and area 1 opens with a wrong ".5" answer.
        ' PlayThrough then adds eight right answers, one for each of areas 1 to 8: 11 answers, 9
        ' correct, and 9 / 11 = 81.82%.
        AnswerNextClue(board, offBy:=1)
        AnswerNextClue(board)
        MoveToNextArea(board)
        AnswerNextClue(board, fraction:=".5")
        PlayThrough(board, firstArea:=1)
        Dim results As frmResults = ShownForm(Of frmResults)()
        Dim report As String = ReportOf(MyName)
        Assert.Contains("Name: " & MyName, report)
        Assert.Contains("9 out of  11 correct.81.82% correct.", report)
        For Each list As String In {"ALL PROBLEMS", "CORRECT PROBLEMS", "INCORRECT PROBLEMS"}
            ' Each list must begin with a problem written as number, operator, number, equals sign
            ' and result.
            Assert.Matches(list & "</font></b><br>\d+[-+x]\d+=\d+ ", report)
        Next
        ClickOn(results.btnExit)
        Assert.True(IsOpen(GetType(frmModeMenu)))
        Assert.True(results.IsDisposed)
    End Sub

    <Fact>
    Public Sub EachResultsReportCountsAndListsOnlyItsOwnBoard()
        ' The first player answers one wrong before playing, and the second plays all nine areas
        ' with right answers. The report for the second name must show 9 of 9 and list 9, 9 and 0,
        ' so nothing carries over between boards.
        For Each player As String In {"First", "Second"}
            MyName = player & Guid.NewGuid().ToString("N")
            Dim board As New frmEgypt With {.MyDifficulty = 1982}
            If player = "First" Then
                board.Show()
                AnswerNextClue(board, offBy:=1)
            End If
            PlayThrough(board)
            ClickOn(ShownForm(Of frmResults)().btnExit)
        Next
        Dim report As String = ReportOf(MyName)
        Assert.Contains("9 out of  9 correct.100% correct.", report)
        Assert.Equal({9, 9, 0}, {"ALL PROBLEMS", "CORRECT PROBLEMS", "INCORRECT PROBLEMS"}.Select(Function(list) ListedUnder(report, list)))
    End Sub

    <Fact>
    Public Sub ResultsWithoutANameStillWriteTheReport()
        MyName = Nothing
        ' The start time is taken one second early so a report written within the same second
        ' still matches. Without a name, the file name has an empty name part.
        Dim started As Date = Date.Now.AddSeconds(-1)
        Dim results As New frmResults()
        results.Show()
        Assert.Contains(IO.Directory.GetFiles(ReportsFolder, "Name__Age_*.html"), Function(report) IO.File.GetLastWriteTime(report) >= started)
    End Sub
End Class
