''' <summary>
''' Shows a mode-selection menu. Each mode button calls EndAllMusic, sets the shared TimeStart to
''' the current time, shows the matching form and then closes this one. The back button opens
''' frmStart instead. Paired MouseEnter and MouseLeave handlers swap each button's background
''' between a hover image and a normal resource image. On load, the form turns on double buffering
''' and KeyPreview, sets NewUser to True, and gives MainCursor to itself and its child controls.
''' </summary>
Public Class frmModeMenu

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'set double-buffering for graphic improvement
        DoubleBuffered = True
        ' UserPaint with AllPaintingInWmPaint makes all drawing happen in the paint message, and
        ' DoubleBuffer renders it off-screen first to cut flicker. UpdateStyles then applies the
        ' changed styles.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
        UpdateStyles()

        Me.KeyPreview = True

        NewUser = True

        Me.Cursor = MainCursor

        ' This loop reaches only the form's direct children, so controls nested inside containers
        ' keep their own cursor.
        For Each w As Control In Me.Controls
            w.Cursor = MainCursor
        Next

    End Sub

    Private Sub StoryMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoryMode.Click

        EndAllMusic()

        ' Every mode entry overwrites TimeStart, so later elapsed-time readings count from this
        ' click.
        TimeStart = Date.Now

        ' The chapter menu is opened through its default form instance.
        frmChapterMenu.Show()

        ' FlushMemory is called only on the story path, after the next form is shown and before
        ' this one closes.
        FlushMemory()

        Me.Close()

    End Sub

    Private Sub FactPractice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FactPractice.Click

        EndAllMusic()

        TimeStart = Date.Now

        frmArcadeFactPractice.Show()

        Me.Close()


    End Sub

    Private Sub Versus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Versus.Click

        EndAllMusic()

        TimeStart = Date.Now

        ' Versus is the only mode built as a new instance, so TotalProblemsToDo can be set before
        ' Show raises its Load event.
        Dim frm As New frmArcadeVersus

        frm.TotalProblemsToDo = 20

        frm.Show()

        Me.Close()

    End Sub

    Private Sub TimeChallenge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeChallenge.Click

        EndAllMusic()

        TimeStart = Date.Now

        frmArcadeTimedChallenge.Show()

        Me.Close()

    End Sub

    Private Sub TestChallenge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestChallenge.Click

    End Sub

    Private Sub StoryMode_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles StoryMode.MouseEnter
        ' Each MouseLeave handler below puts back the image its matching MouseEnter handler
        ' replaced.
        StoryMode.BackgroundImage = My.Resources.StoryModeHover
    End Sub
    Private Sub StoryMode_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles StoryMode.MouseLeave
        StoryMode.BackgroundImage = My.Resources.StoryMode
    End Sub

    Private Sub FactPractice_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FactPractice.MouseEnter
        FactPractice.BackgroundImage = My.Resources.FactPracticeHover
    End Sub
    Private Sub FactPractice_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FactPractice.MouseLeave
        FactPractice.BackgroundImage = My.Resources.FactPractice
    End Sub

    Private Sub Versus_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Versus.MouseEnter
        Versus.BackgroundImage = My.Resources.VersusHover
    End Sub
    Private Sub Versus_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Versus.MouseLeave
        Versus.BackgroundImage = My.Resources.Versus
    End Sub

    Private Sub TimeChallenge_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimeChallenge.MouseEnter
        TimeChallenge.BackgroundImage = My.Resources.TimeChallengeHover
    End Sub
    Private Sub TimeChallenge_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimeChallenge.MouseLeave
        TimeChallenge.BackgroundImage = My.Resources.TimeChallenge
    End Sub

    Private Sub TestChallenge_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TestChallenge.MouseEnter
        TestChallenge.BackgroundImage = My.Resources.TestChallengeHover
    End Sub
    Private Sub TestChallenge_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TestChallenge.MouseLeave
        TestChallenge.BackgroundImage = My.Resources.TestChallenge
    End Sub

    Private Sub ExitMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMode.Click
        ' The start form is shown before this form closes, so a visible form stays open throughout
        ' the switch.
        frmStart.Show()
        Me.Close()
    End Sub

    Private Sub ExitMode_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMode.MouseEnter
        ExitMode.BackgroundImage = My.Resources.btnBackHover()
    End Sub
    Private Sub ExitMode_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMode.MouseLeave
        ExitMode.BackgroundImage = My.Resources.btnBack
    End Sub

End Class
