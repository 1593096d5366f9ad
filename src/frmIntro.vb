''' <summary>
''' Plays a scripted, timed introduction and then hands off to the math board. StepTimer_Tick runs
''' one step for each tick, chosen by CurrentStep, and then increments the counter. The step sets
''' the chapter images, the talk messages and Elsa's visibility, and the Interval set in each step
''' decides how long before the next one. The sequence pauses twice for typed input, the name at
''' step 6 and the age at step 8, and btnContinue_Click restarts the timer after each. FadeIn and
''' FlapTheJaw run on their own timers, with FrameStep indexing the fade frames. The last step shows
''' MathBoard, whose difficulty was set from the age, and closes this form.
''' </summary>
Public Class frmIntro

    'Current introduction step
    Dim CurrentStep As Int16 = 0
    'The jaw flaps over a period of time for the smoke dialog
    Dim FrameStep As Int16 = 1
    'The math object
    Dim MathBoard As frmAztecs = Nothing

#Region "Event Handlers"

    ''' <summary>
    ''' Enter pressed while the input box is showing acts like clicking Continue, so the name or age
    ''' can be submitted from the keyboard. A Nothing Text falls into the empty branch and is
    ''' ignored.
    ''' </summary>
    Private Sub frmIntroduction_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If Me.Input.Visible = True Then
            If Me.Input.Text Is Nothing Then
            Else
                If e.KeyValue = Keys.Enter Then
                    btnContinue_Click(Me, Nothing)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' ProcessCmdKey sees keys before the focused control does, so Enter reaches the form's KeyDown
    ''' even while Input has focus. Returning True stops the focused control from also handling the
    ''' arrow keys and Enter. Every other key goes through the normal path.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal KeyData As Keys) As Boolean

        If KeyData = Keys.Right Or KeyData = Keys.Left Or KeyData = Keys.Up Or KeyData = Keys.Down Or KeyData = Keys.Enter Then
            Me.OnKeyDown(New KeyEventArgs(KeyData))
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, KeyData)

    End Function
    ''' <summary>
    ''' Sets up flicker-free painting and hides the input controls until the name step. It creates
    ''' the math board and starts the step sequence.
    ''' </summary>
    Private Sub frmIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.DoubleBuffered = True
        Me.SetStyle(System.Windows.Forms.ControlStyles.UserPaint Or System.Windows.Forms.ControlStyles.SupportsTransparentBackColor Or System.Windows.Forms.ControlStyles.AllPaintingInWmPaint Or System.Windows.Forms.ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()

        Me.BackgroundImageLayout = ImageLayout.None
        Me.Elsa.BackgroundImageLayout = ImageLayout.None

        Me.btnContinue.Visible = False
        Me.Input.Visible = False
        Me.Elsa.BackColor = Color.Transparent

        ' The board is built here, long before it is shown at step 22, so the age step can assign
        ' MyDifficulty to it first.
        MathBoard = New frmAztecs
        'Make Sure that it is set to aztecs board
        MathBoard.MyMathType = MathSubject.Aztecs
        'Set Custom Cursor
        Me.Cursor = MainCursor
        ' Only the form's direct child controls are walked here, so controls nested inside
        ' containers keep their own cursor.
        Dim frm As Control
        For Each frm In Me.Controls
            frm.Cursor = MainCursor
        Next

        ' Showing the form first means it is on screen before the sounds and the step timer begin.
        Me.Show()

        If MuteAll = False Then
            modSound.SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\Shocking.mp3", -2500)
        End If
        If MuteAll = False Then
            modSound.BackgroundAmbience0(Environment.CurrentDirectory & "\Assets\Sound\rainforestambience.wav", -3000)
        End If

        'Set Step Timer and Start
        StepTimer.Interval = 250
        ' The first tick arrives after 250 ms and runs step 0.
        StepTimer.Enabled = True

    End Sub
    ''' <summary>
    ''' Each tick acts on the current value of CurrentStep, and the Interval it sets is the wait
    ''' before the next step. Steps 5, 7 and 15 switch the timer off. After 5 and 7 only
    ''' btnContinue_Click restarts it, and after 15 only a click handled by Elsa_Click does.
    ''' </summary>
    Private Sub StepTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StepTimer.Tick

        Me.Invalidate(True)

        Select Case CurrentStep

            Case 0
                Me.ChapterMessage.BackgroundImage = My.Resources.Chapter_One
                'Fade in background
                Me.FadeIn.Enabled = True
                ' The background fade runs on its own timer while the chapter number stays up for
                ' 3.5 seconds.
                Me.StepTimer.Interval = 3500
                CurrentStep += 1

            Case 1

                'Remove chapter number
                Me.ChapterMessage.BackgroundImage = Nothing

                'Time number is on screen
                Me.StepTimer.Interval = 750
                CurrentStep += 1

            Case 2

                'Load Chapter title
                Me.ChapterMessage.BackgroundImage = My.Resources.TheAztecsGold

                'Increase time number is on screen
                Me.StepTimer.Interval = 4500
                CurrentStep += 1

            Case 3

                'Remove Chapter title
                Me.ChapterMessage.BackgroundImage = Nothing
                Me.BigInputMessage.BackgroundImage = Nothing

                'Set Interval of display of transparent back color of output messahe
                Me.StepTimer.Interval = 750

                CurrentStep += 1

            Case 4

                'Show talk message
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_1, 25000, False, False)

                'Show Elsa
                Me.Elsa.Visible = True
                'Have Elsa talking
                Me.Mouth.BringToFront()
                ' The Mouth is brought in front of Elsa so that FlapTheJaw's visibility toggling
                ' shows over her face.
                Me.FlapTheJaw.Enabled = True
                Me.StepTimer.Interval = 7500
                CurrentStep += 1

            Case 5

                'Stop jaw
                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = False
                Me.Mouth.Visible = False
                Me.FlapTheJaw.Enabled = False
                Me.Elsa.Visible = False

                Me.BigInputMessage.BackgroundImage = My.Resources.IntroEnterName
                Me.BigInputMessage.Visible = True
                Me.btnContinue.Visible = True
                Me.Input.Visible = True
                ' Input gets focus so the typed name and Enter go straight to it. The counter
                ' becomes 6 and the timer stops, so btnContinue_Click's Case 6 takes over.
                Me.Input.Select()

                CurrentStep += 1

                Me.StepTimer.Enabled = False

            Case 6

                'Show talk message
                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_2, 25000, False, False)

                'Show Elsa and make her start talking
                Me.Elsa.Visible = True
                Me.FlapTheJaw.Enabled = True
                Me.StepTimer.Interval = 7500
                CurrentStep += 1

            Case 7
                'Stop jaw
                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = False

                Me.BigInputMessage.Visible = True
                Me.BigInputMessage.BackgroundImage = Nothing
                Me.Mouth.Visible = False
                Me.FlapTheJaw.Enabled = False
                Me.Elsa.Visible = False

                'Show enter age graphic
                Me.BigInputMessage.BackgroundImage = My.Resources.Intro_EnterYourAge
                Me.BigInputMessage.Visible = True
                Me.btnContinue.Visible = True
                Me.Input.Visible = True
                Me.Input.Select()
                ' The counter becomes 8 with the timer stopped, so the age is handled by
                ' btnContinue_Click's Case 8.
                CurrentStep += 1
                Me.StepTimer.Enabled = False

            Case 8

                'Show Support message
                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_Supp_3a, 25000, False, False)
                'Show Elsa and make her start talking
                Me.Elsa.Visible = True
                Me.FlapTheJaw.Enabled = True
                Me.StepTimer.Interval = 7500
                CurrentStep += 1

            Case 9
                Me.SliderMessage.AbortMessage()
                'Load Next Screen
                Me.StepTimer.Interval = 1
                ' With an interval of 1 ms, step 10 follows almost at once after this step.
                CurrentStep += 1

            Case 10

                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_5, 25000, False, False)
                'Show Elsa and make her start talking
                Me.Elsa.Visible = True
                Me.FlapTheJaw.Enabled = True
                Me.StepTimer.Interval = 7500
                CurrentStep += 1

            Case 11

                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_6, 25000, False, False)
                'Show Elsa and make her start talking
                Me.Elsa.Visible = True
                Me.FlapTheJaw.Enabled = True
                Me.StepTimer.Interval = 7500
                CurrentStep += 1

            Case 12

                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_7, 25000, False, False)
                'Show Elsa and make her start talking
                Me.Elsa.Visible = True
                Me.FlapTheJaw.Enabled = True
                Me.StepTimer.Interval = 7500
                CurrentStep += 1

            Case 13

                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_8, 25000, False, False)
                'Show Elsa and make her start talking
                Me.Elsa.Visible = True
                Me.FlapTheJaw.Enabled = True
                If MuteAll = False Then
                    ' The sound plays only when sound is not muted, alongside the eighth talk
                    ' message.
                    modSound.SoundEffect(Environment.CurrentDirectory & "\Assets\Sound\NewBlingChing2.mp3", -800)
                End If
                Me.StepTimer.Interval = 7500
                CurrentStep += 1

            Case 14

                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_9, 25000, False, False)
                'Show Elsa and make her start talking
                Me.Elsa.Visible = True
                Me.FlapTheJaw.Enabled = True
                Me.StepTimer.Interval = 7500
                CurrentStep += 1

            Case 15
                Me.Mouth.Visible = False
                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = False
                Me.FlapTheJaw.Enabled = False
                Me.Elsa.Visible = False
                Me.BigInputMessage.BackgroundImage = My.Resources.TuteToGrabClue
                Me.BigInputMessage.Visible = True
                'Show graphic and make sure nothing happens at intermission
                Me.StepTimer.Enabled = False
                ' The timer is left off at step 16. Because 16 is neither 6 nor 8, a click on
                ' Elsa, the message, the mouth or the form restarts it.
                CurrentStep += 1

            Case 16
                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_talk_10, 25000, False, False)
                'Show Elsa and make her start talking
                Me.Elsa.Visible = True
                Me.FlapTheJaw.Enabled = True
                Me.StepTimer.Interval = 7500
                CurrentStep += 1

            Case 17

                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_11, 25000, False, False)
                'Show Elsa and make her start talking
                Me.Elsa.Visible = True
                Me.FlapTheJaw.Enabled = True
                Me.StepTimer.Interval = 7500
                CurrentStep += 1

            Case 18

                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_12, 25000, False, False)
                'Show Elsa and make her start talking
                Me.Elsa.Visible = True
                Me.FlapTheJaw.Enabled = True
                Me.StepTimer.Interval = 7500
                CurrentStep += 1

            Case 19
                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_13, 25000, False, False)
                'Show Elsa and make her start talking
                Me.Elsa.Visible = True
                Me.FlapTheJaw.Enabled = True
                Me.StepTimer.Interval = 7500
                CurrentStep += 1


            Case 20

                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = True
                ' This message is given 8000 rather than 25000, while the step waits 12.5 seconds
                ' and ShrinkClue runs at the same time.
                Me.SliderMessage.NewMessage(My.Resources.Intro_Talk_14, 8000, False, False)
                'Make clue disappear
                Me.ShrinkClue.Enabled = True
                Me.StepTimer.Interval = 12500
                CurrentStep += 1


            Case 21
                'Stop Jaw and hide Elsa
                Me.Mouth.Visible = False
                Me.SliderMessage.AbortMessage()
                Me.SliderMessage.Visible = False
                Me.Elsa.Visible = False
                Me.FlapTheJaw.Enabled = False

                'Wait 3 seconds and then have the gold piece come across to us
                Me.StepTimer.Interval = 3500
                CurrentStep += 1
                ' MoveGoldPiece is started here and has 3.5 seconds to run before step 22 fires.
                Me.MoveGoldPiece.Enabled = True

            Case 22
                'Load the next level
                modSound.EndAmbience0()
                ' CurrentStep is not incremented here, so 22 is the final value.
                Me.MathBoard.Show()
                Me.Close()
        End Select

        'Let all open events run
        Application.DoEvents()

        'Allow the level to be drawn
        Me.Invalidate(True)

    End Sub
    ''' <summary>
    ''' Submits the name or the age, depending on the current step. On success it restarts StepTimer
    ''' at 250 ms with CurrentStep unchanged, so the next tick runs step 6 or step 8 of the script.
    ''' </summary>
    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click

        Select Case CurrentStep

            'Enter Name
            Case 6
                ' An empty or whitespace-only box leaves the step at 6 and keeps waiting.
                If Input.Text.Trim = "" Then
                Else
                    Me.BigInputMessage.Visible = False
                    ' The name is kept trimmed, so " Ana " is stored as "Ana".
                    MyName = Input.Text.Trim
                    Me.Input.Clear()
                    Me.StepTimer.Interval = 250
                    Me.StepTimer.Enabled = True
                    Me.Input.Visible = False
                    Me.btnContinue.Visible = False
                End If
                'Select My Age
            Case 8
                ' Only a truly empty box is ignored here. Whitespace-only text passes this check
                ' and then fails TryParse below, which clears the box.
                If Me.Input.Text = "" Then
                Else
                    BigInputMessage.Visible = False
                    ' Text that is not a whole number an age can hold is cleared and the step stays
                    ' at 8, so the player is asked again without the timer restarting.
                    If Short.TryParse(Input.Text.Trim, Nothing) = False Then
                        BigInputMessage.Visible = True
                        Me.Input.Text = Nothing
                        Me.Input.Select()
                    Else
                        ' For input "9", MyAge becomes 9 and GetAppropriateGrade gives grade 4 for
                        ' the board.
                        MyAge = Input.Text.Trim
                        Me.Input.Clear()
                        MathBoard.MyDifficulty = GetAppropriateGrade(MyAge)
                        Me.StepTimer.Interval = 250
                        Me.StepTimer.Enabled = True
                        Me.Input.Visible = False
                        Me.btnContinue.Visible = False
                    End If
                End If
            ' At any step other than 6 or 8, this shows the math board straight away.
            Case Else
                MathBoard.Show()
        End Select

    End Sub
    ''' <summary>
    ''' Maps an age to a grade starting at 0. Ages 1 to 5 give 0, then each year adds one, so 6
    ''' gives 1 and 11 gives 6. For example, 9 gives 4.
    ''' </summary>
    Private Function GetAppropriateGrade(ByRef OurAge As Int16) As Integer

        Dim Grade As Integer = 0

        Select Case OurAge
            Case 1
                Grade = 0
            Case 2
                Grade = 0
            Case 3
                Grade = 0
            Case 4
                Grade = 0
            Case 5
                Grade = 0
            Case 6
                Grade = 1
            Case 7
                Grade = 2
            Case 8
                Grade = 3
            Case 9
                Grade = 4
            Case 10
                Grade = 5
            Case 11
                Grade = 6
            ' Every age outside 1 to 11 lands here and gets 6, including 0, negative ages and ages
            ' of 12 or more.
            Case Else
                Grade = 6
        End Select

        Return Grade

    End Function
    ''' <summary>
    ''' A click on Elsa, the message slider, the mouth or the form skips the rest of the current
    ''' wait. Steps 6 and 8 are excluded, because advancing there would run the next step without
    ''' storing the name or age.
    ''' </summary>
    Private Sub Elsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Elsa.Click, SliderMessage.Click, Mouth.Click, Me.Click

        If CurrentStep = 6 Then
            Exit Sub
        ElseIf CurrentStep = 8 Then
            Exit Sub
        Else
            ' Turning the timer off and on again resets its countdown, so the next step fires
            ' about 10 ms later whatever time was left.
            StepTimer.Enabled = False
            StepTimer.Interval = 10
            StepTimer.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Each tick swaps in the next background frame of the fade, indexed by FrameStep from 1 to 14.
    ''' </summary>
    Private Sub FadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FadeIn.Tick

        Me.Invalidate(True)
        Dim LastFrame As Image = Me.BackgroundImage
        Select Case FrameStep
            'FadeIm1
            Case 1
                ' Frame 1 replaces whatever background the form had when the fade started.
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_1.jpg")
            Case 2
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_2.jpg")
            Case 3
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_3.jpg")
            Case 4
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_4.jpg")
            Case 5
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_5.jpg")
            Case 6
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_6.jpg")
            Case 7
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_7.jpg")
            Case 8
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_8.jpg")
            Case 9
                ' From step 9 on, the fade uses only the even-numbered files 10 to 18.
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_10.jpg")
            Case 10
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_12.jpg")
            Case 11
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_14.jpg")
            Case 12
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_16.jpg")
            Case 13
                Me.BackgroundImage = New Bitmap(Environment.CurrentDirectory & "\Assets\Images\IntroFade\IntroFadeIn_18.jpg")
            Case 14
                ' Step 14 sets the final scene from resources and stops the fade. FrameStep still
                ' moves on to 15 but is not read again.
                Me.BackgroundImage = My.Resources.Aztec_Jungle_Road4_Scene
                Me.FadeIn.Enabled = False
        End Select
        ' The replaced frame is disposed so each loaded bitmap's memory and file are released. On
        ' the first tick this also disposes the form's original background image.
        If LastFrame IsNot Me.BackgroundImage AndAlso LastFrame IsNot Nothing Then LastFrame.Dispose()

        FrameStep += 1

        Me.Invalidate(True)
    End Sub
    ''' <summary>
    ''' Toggles the mouth overlay on each tick so Elsa appears to talk.
    ''' </summary>
    Private Sub FlapTheJaw_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlapTheJaw.Tick

        Me.Invalidate(True)
        ' A new interval is drawn from RandomNumber on every tick, so the flapping rhythm varies
        ' rather than staying fixed.
        FlapTheJaw.Interval = RandomNumber(500, 10)
        If Me.Mouth.Visible = True Then
            Me.Mouth.Visible = False
        Else
            Me.Mouth.Visible = True
        End If

        Me.Invalidate(True)

    End Sub

#End Region

End Class
