''' <summary>
''' Presents a chapter selection menu whose load step turns on double-buffered painting and key
''' preview, sets the shared NewUser flag, and applies MainCursor. Pointing at a chapter starts a
''' sliding caption in CtlSlideMessage1, and leaving it aborts the caption. Chapters 1 and 2 also
''' swap to a hover image, while chapters 3 to 5 show the DoNotHave indicator instead. Clicking
''' chapter 1 or 2 stops all music, stamps TimeStart, hands off to frmTravel and closes the menu.
''' The back button reopens frmModeMenu.
''' </summary>
Public Class frmChapterMenu


    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'Stops the flickering
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer Or _
                    ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint, True)
        Me.UpdateStyles()
        ' KeyPreview lets the form see key events before the focused control does.
        Me.KeyPreview = True
        NewUser = True


        Me.Cursor = MainCursor
        ' Me.Controls holds only direct children, so controls nested inside containers keep their
        ' own cursor.
        For Each C As Control In Me.Controls
            C.Cursor = MainCursor
        Next


    End Sub

    Private Sub Chapter1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter1.Click
        EndAllMusic()
        TimeStart = DateTime.Now
        ' TimeStart is stamped after the music stops and before the travel sequence begins.
        frmTravel.GoingToAztec()
        ' Only the chapter 1 path calls FlushMemory before the menu closes.
        FlushMemory()

        Me.Close()
    End Sub

    Private Sub Chapter2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter2.Click
        EndAllMusic()
        TimeStart = DateTime.Now
        frmTravel.GoingToEgypt()
        Me.Close()
        'chapter 2
    End Sub

    Private Sub Chapter3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter3.Click
    End Sub

    Private Sub Chapter4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter4.Click
    End Sub

    Private Sub Chapter5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter5.Click
        'chapter 5
    End Sub

    Private Sub Chapter1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter1.MouseEnter
        ' Each hover starts a caption with a 4500 value and two False flags defined by the
        ' control; the matching MouseLeave calls AbortMessage, so moving off cancels it.
        CtlSlideMessage1.NewMessage(My.Resources.smtheaztecsgold, 4500, False, False)
        Chapter1.BackgroundImage = My.Resources.smCh1hover
    End Sub

    Private Sub Chapter1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter1.MouseLeave
        CtlSlideMessage1.AbortMessage()
        Chapter1.BackgroundImage = My.Resources.smCh1
    End Sub

    Private Sub Chapter2_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter2.MouseEnter
        CtlSlideMessage1.NewMessage(My.Resources.smthecurseofthesphinx, 4500, False, False)
        Chapter2.BackgroundImage = My.Resources.smCh2hover
    End Sub

    Private Sub Chapter2_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter2.MouseLeave
        CtlSlideMessage1.AbortMessage()
        Chapter2.BackgroundImage = My.Resources.smCh2
    End Sub

    Private Sub Chapter3_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter3.MouseEnter
        CtlSlideMessage1.NewMessage(My.Resources.smthehimilayangold, 4500, False, False)
        ' Chapters 3 to 5 keep their image and toggle the shared DoNotHave indicator, which each
        ' MouseLeave hides again.
        DoNotHave.Visible = True
    End Sub

    Private Sub Chapter3_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter3.MouseLeave
        CtlSlideMessage1.AbortMessage()
        DoNotHave.Visible = False
    End Sub

    Private Sub Chapter4_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter4.MouseEnter
        CtlSlideMessage1.NewMessage(My.Resources.smthevikingtreasure, 4500, False, False)
        DoNotHave.Visible = True
    End Sub

    Private Sub Chapter4_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter4.MouseLeave
        CtlSlideMessage1.AbortMessage()
        DoNotHave.Visible = False
    End Sub


    Private Sub Chapter5_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter5.MouseEnter
        DoNotHave.Visible = True
        CtlSlideMessage1.NewMessage(My.Resources.smdiscoveryofatlantis, 4500, False, False)
    End Sub

    Private Sub Chapter5_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Chapter5.MouseLeave
        CtlSlideMessage1.AbortMessage()
        DoNotHave.Visible = False
    End Sub


    Private Sub ExitMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitMode.Click
        ' The mode menu is shown first and then this form closes, returning the user to mode
        ' selection.
        frmModeMenu.Show()
        Me.Close()
    End Sub

    Private Sub ExitMode_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ExitMode.MouseEnter
        ' The back image swaps on hover, and MouseLeave restores btnBack.
        ExitMode.BackgroundImage = My.Resources.btnBackHover
    End Sub

    Private Sub ExitMode_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ExitMode.MouseLeave
        ExitMode.BackgroundImage = My.Resources.btnBack
    End Sub
End Class
