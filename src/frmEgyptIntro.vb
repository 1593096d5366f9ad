''' <summary>
''' Plays a timed introduction scene that can be skipped by clicking, then hands control to a
''' frmEgypt math board. Load sets up painting, the background, cursors and sounds, creates the
''' board and starts StepTimer. Each tick advances CurrentStep through a chapter title, a blank
''' pause, a second title and four narrated messages. The last step stops the sounds, shows the
''' board and closes this form. Clicking the character, the message, the mouth or the form makes the
''' next step come almost at once. While narration runs, FlapTheJaw toggles the mouth picture at
''' random intervals.
''' </summary>
Public Class frmEgyptIntro
    ''' <summary>
    ''' Scene index read and advanced by StepTimer_Tick; steps 0 to 6 each add one, and step 7 ends
    ''' the scene.
    ''' </summary>
    Private CurrentStep As Short = 0
    Private FrameStep As Short = 1
    Private MathBoard2 As frmEgypt = Nothing

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean

        ' Arrow and Enter keys are normally consumed for focus navigation before KeyDown fires;
        ' passing them to OnKeyDown lets form-level key handling see them, and returning True
        ' stops further processing.
        If KeyData = Keys.Right Or KeyData = Keys.Left Or KeyData = Keys.Up Or KeyData = Keys.Down Or KeyData = Keys.Enter Then
            Me.OnKeyDown(New KeyEventArgs(KeyData))
            Return True ' indicate that you handled this keystroke
        End If
        ' Call the base class
        Return MyBase.ProcessCmdKey(msg, KeyData)
    End Function


    Private Sub frmIntroduction2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True
        ' User painting with double buffering lets the transparent character picture draw over the
        ' desert background without flicker during the repeated invalidations.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.DoubleBuffer Or ControlStyles.UserPaint, True)
        Me.UpdateStyles()

        Me.BackgroundImage = My.Resources.Eqypt_Desert_Road1
        Me.BackgroundImageLayout = ImageLayout.None

        Elsa.BackgroundImageLayout = ImageLayout.None
        Elsa.BackColor = Color.Transparent

        ' The board is built now but only shown at step 7, so its setup cost is paid before the
        ' scene starts.
        MathBoard2 = New frmEgypt
        MathBoard2.MyMathType = 0 'set to commonly used Common Multiples

        Me.Cursor = MainCursor
        For Each oc As Control In Me.Controls
            oc.Cursor = MainCursor
        Next

        Me.Show()
        ' Sound paths are built from the current working directory, so the Assets folder must sit
        ' under it; nothing plays when MuteAll is True.
        If MuteAll = False Then BackgroundMusic3(System.Environment.CurrentDirectory & "\Assets\Sound\DesertBattle.mp3", -1500)
        If MuteAll = False Then BackgroundAmbience0(System.Environment.CurrentDirectory & "\Assets\Sound\wind.wav", -2500)
        ' The first tick comes after 250 ms and shows the chapter title.
        StepTimer.Interval = 250
        StepTimer.Enabled = True
    End Sub

    Private Sub StepTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StepTimer.Tick
        Me.Invalidate(True)
        ' Each case sets the delay before the next step, so its Interval is how long that screen
        ' stays up: the title for 3500 ms, the blank for 750 ms, the second title for 4500 ms and
        ' each message for 7500 ms.
        Select Case CurrentStep
            Case 0 ' show the title
                ChapterMessage.BackgroundImage = My.Resources.Chapter_Two
                StepTimer.Interval = 3500
                CurrentStep += 1

            Case 1 ' remove title
                ChapterMessage.BackgroundImage = Nothing
                StepTimer.Interval = 750
                CurrentStep += 1

            Case 2 ' background displayed statically
                ChapterMessage.BackgroundImage = My.Resources.CurseOfTheSphinx
                StepTimer.Interval = 4500
                CurrentStep += 1

            Case 3 ' remove title to display introduction background
                ChapterMessage.BackgroundImage = Nothing
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro2_1, 25000, False, False)
                Elsa.Visible = True
                Mouth.BringToFront()
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                CurrentStep += 1

            Case 4

                ' The running message is aborted first so that a skipped message does not keep
                ' sliding under the new one.
                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro2_2, 25000, False, False)
                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                CurrentStep += 1

            Case 5

                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro2_3, 25000, False, False)
                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                CurrentStep += 1

            Case 6

                SliderMessage.AbortMessage()
                SliderMessage.Visible = True
                SliderMessage.NewMessage(My.Resources.Intro2_4, 25000, False, False)
                Elsa.Visible = True
                FlapTheJaw.Enabled = True
                StepTimer.Interval = 7500
                CurrentStep += 1

            Case 7
                EndMusic3()
                EndAmbience0()
                MathBoard2.Show() ' this will take over the last step showing until the last problem is solved
                Me.Close()

        End Select
        ' Lets pending paint messages run before the final invalidate.
        Application.DoEvents()
        Me.Invalidate(True)
    End Sub

    ''' <summary>
    ''' Ages 1 to 5 map to grade 0 and ages 6 to 11 map to age minus 5 (for example, 8 gives 3).
    ''' 1982 gives 1982 only when MyName is "testmode" and 5 otherwise; any other value, including 0
    ''' or a negative, gives 6.
    ''' </summary>
    Private Function GetAppropriateGrade(ByRef OurAge As Short) As Integer
        Dim MyGrade As Integer = 0
        Select Case OurAge
            Case 1
                MyGrade = 0
            Case 2
                MyGrade = 0
            Case 3
                MyGrade = 0
            Case 4
                MyGrade = 0
            Case 5
                MyGrade = 0 ' where kids start learning basic math to present (Kinder = 0)
            Case 6
                MyGrade = 1
            Case 7
                MyGrade = 2
            Case 8
                MyGrade = 3
            Case 9
                MyGrade = 4
            Case 10
                MyGrade = 5
            Case 11
                MyGrade = 6
            Case 1982
                If MyName = "testmode" Then
                    MyGrade = 1982
                Else
                    MyGrade = 5
                End If
            Case Else
                MyGrade = 6
        End Select
        Return MyGrade
    End Function

    Private Sub Elsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Elsa.Click, SliderMessage.Click, Mouth.Click, MyBase.Click
        ' Disabling and then re-enabling restarts the countdown at 10 ms instead of letting the
        ' remaining delay run out; the step that then runs sets its own interval again.
        StepTimer.Enabled = False
        StepTimer.Interval = 10
        StepTimer.Enabled = True
    End Sub

    Private Sub FlapTheJaw_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlapTheJaw.Tick
        Me.Invalidate(True)
        ' A new random delay on every tick makes the mouth open and close irregularly.
        FlapTheJaw.Interval = RandomNumber(500, 10)
        If Mouth.Visible = True Then
            Mouth.Visible = False
        Else
            Mouth.Visible = True
        End If
        Me.Invalidate(True)
    End Sub
End Class
