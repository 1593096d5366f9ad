' Ends a play session. On load it stops every music and ambience loop and shows a slide message.
' For the two expansion values it handles, it plays the credits and writes a score report named
' from the player's name, age and the current time. It then clears the shared answer counters.
' FullPath carries the report path from Load to the Continue click, which opens the report if the
' file exists and then returns to the mode menu.
Imports System.IO


Public Class frmResults

    Public NumberRight As Integer = 0
    Public TotalQuestions As Integer = 0
    Public NumberWrong As Integer = 0
    Dim HairStep As Short = 0
    Dim FullPath As String = Nothing

    Private Sub frmResults_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Double buffering with user painting reduces flicker when the background image and
        ' controls repaint.
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint, True)
        Me.UpdateStyles()
        Me.Cursor = MainCursor
        For Each OneControl As Control In Me.Controls
            OneControl.Cursor = MainCursor
        Next

        'end all of the song loops that are playing
        Call EndMusic0()
        Call EndMusic1()
        Call EndMusic2()
        Call EndMusic3()
        Call EndMusic4()
        Call EndMusic5()
        Call EndMusic6()
        Call EndAmbience0()
        Call EndAmbience1()

        CtlSlideMessage1.NewMessage(My.Resources.CheckBack, 4500, False, False)

        FinalExit = True

        ' Any other value skips the music and report, so FullPath stays Nothing and Continue opens
        ' no file.
        Select Case CompiledExpansion
            Case "Aztec_Egypt_Only"
                If MuteAll = False Then BackgroundMusic4(System.Environment.CurrentDirectory & "\Assets\Sound\Credits.mp3", -2000)
                ' Date and time parts are concatenated without zero padding, so a minute of 5
                ' appears as "5", not "05".
                FullPath = "\" & "Name_" & MyName & "_Age_" & MyAge.ToString & "_" & "Date_" & Now.Month & "_" & Now.Day & "_" & Now.Year & "_Time_" & Now.Hour & "_" & Now.Minute & "_" & Now.Second & ".html"
                ' For 7 of 8 answers this writes "7 out of  8 correct.87.5% correct."; with zero
                ' total answers the floating division yields NaN rather than an error.
                SaveToFile(CorrectAnswers & " out of  " & TotalAnswers & " correct." & Math.Round(CorrectAnswers / TotalAnswers * 100, 2) & "% correct.", FullPath)
            Case "Aztec_Only"
                ' Only this case replaces the background image with the closing scene.
                Me.BackgroundImage = My.Resources.Aztec_ClosingScene
                If MuteAll = False Then BackgroundMusic4(System.Environment.CurrentDirectory & "\Assets\Sound\Credits.mp3", -2000)
                FullPath = "\" & "Name_" & MyName & "_Age_" & MyAge.ToString & "_" & "Date_" & Now.Month & "_" & Now.Day & "_" & Now.Year & "_Time_" & Now.Hour & "_" & Now.Minute & "_" & Now.Second & ".html"

                SaveToFile(CorrectAnswers & " out of  " & TotalAnswers & " correct." & Math.Round(CorrectAnswers / TotalAnswers * 100, 2) & "% correct.", FullPath)

        End Select
        ' The counters are cleared only after the report text is built from them, so the next
        ' session starts from zero.
        TotalAnswers = 0
        CorrectAnswers = 0
        IncorrectAnswers = 0

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Me.Close()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click


        'end all of the song loops that are playing
        Call EndMusic0()
        Call EndMusic1()
        Call EndMusic2()
        Call EndMusic3()
        Call EndMusic4()
        Call EndMusic5()
        Call EndMusic6()
        Call EndAmbience0()
        Call EndAmbience1()

        ' SaveToFile has replaced FullPath with the report's full path.
        If System.IO.File.Exists(FullPath) = True Then
            OpenInViewer(FullPath)
        End If

        ' The mode menu is shown before this form closes, so the menu takes over from this form.
        frmModeMenu.Show()
        Me.Close()

    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter

        btnExit.BackgroundImage = My.Resources.btnContinueHover

    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave

        btnExit.BackgroundImage = My.Resources.btnContinue

    End Sub

End Class
