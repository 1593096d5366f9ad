' Plays a timed travel cutscene in one picture box toward either the Aztec or the Egypt scene,
' then opens that scene's intro form and closes itself. GoingToAztec or GoingToEgypt records the
' route in Dest, shows the phone-call picture and starts that route's timer. Each tick runs the
' case for the route's step counter and then advances it, so the counter always names the next
' step to run. Clicking the picture box pushes the counter forward and drops the interval to 10 ms
' to fast-forward.
Option Explicit On

Public Class frmTravel
    'Steps:
#Region " Declarations "

    'US to Aztec Variables:
    Dim US2AStep As Integer = -1

    'Aztec to Egypt Variables:
    Dim A2EStep As Integer = -1

    'Global Varc: 
    Dim Dest As String = Nothing

#End Region

#Region " Form Load "

    ''' <summary>
    ''' Double buffering with UserPaint and AllPaintingInWmPaint keeps the frame swaps from
    ''' flickering when each tick invalidates the form.
    ''' </summary>
    Private Sub frmTravel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.DoubleBuffer Or ControlStyles.SupportsTransparentBackColor Or _
ControlStyles.AllPaintingInWmPaint, True)
        Me.UpdateStyles()
        Me.Cursor = MainCursor
        ' Only direct child controls get MainCursor; controls nested in containers keep their own.
        For Each ctrl As Control In Me.Controls
            ctrl.Cursor = MainCursor
        Next
        Me.KeyPreview = True
    End Sub

#End Region

#Region " Go to Aztecs "

    ''' <summary>
    ''' Until this or GoingToEgypt runs, Dest is Nothing and clicks match no route.
    ''' </summary>
    Sub GoingToAztec()
        Dest = "Aztec"
        TravelBlips.Image = My.Resources.PhoneCall
        If MuteAll = False Then
            BackgroundMusic3(System.Environment.CurrentDirectory & "\Assets\Sound\Old30sPhone.mp3", -1500)
        End If
        ' The counter starts at -1, so the first tick matches no case; the phone call lasts about
        ' 25 s before step 0 starts the flight.
        UStoAztec.Interval = 12500
        UStoAztec.Enabled = True
        Me.Show()
    End Sub

    Private Sub UStoAztec_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UStoAztec.Tick
        ' Without clicks: step 0 runs at 25 s, frames 1 to 6 follow at 1.3 s steps up to 32.8 s,
        ' arrival comes at 34.1 s and the handoff at 49.1 s.
        Select Case US2AStep
            Case Is = 0
                EndMusic3()
                If MuteAll = False Then
                    BackgroundMusic5(System.Environment.CurrentDirectory & "\Assets\Sound\Airplane1.mp3", -1000)
                End If
                TravelBlips.Image = My.Resources.FlightToMexico
                UStoAztec.Interval = 1300

            Case Is = 1
                TravelBlips.BackgroundImage = My.Resources.MapUS2A1
            Case Is = 2
                TravelBlips.BackgroundImage = My.Resources.MapUS2A2
            Case Is = 3
                TravelBlips.BackgroundImage = My.Resources.MapUS2A3
            Case Is = 4
                TravelBlips.BackgroundImage = My.Resources.MapUS2A4
            Case Is = 5
                TravelBlips.BackgroundImage = My.Resources.MapUS2A5
                If MuteAll = False Then
                    SoundEffect2(System.Environment.CurrentDirectory & "\Assets\Sound\AirplaneStop.mp3", -1000)
                End If
            Case Is = 6
                EndMusic5()
                TravelBlips.BackgroundImage = My.Resources.MapUS2A6

            Case Is = 7
                TravelBlips.Image = My.Resources.ArriveAtMexico
                UStoAztec.Interval = 15000


            ' Stops every music, ambience and effect channel so no travel sound carries into the
            ' next form.
            Case Is = 8
                EndAmbience0()
                EndAmbience1()
                EndSoundEffect2()
                EndMusic0()
                EndMusic1()
                EndMusic2()
                EndMusic3()
                EndMusic4()
                EndMusic5()
                EndMusic6()
                frmAztecsIntro.Show()
                frmAztecsIntro.BringToFront()
                FlushMemory()
                Me.Close()

        End Select

        ' Advancing after the Select makes the counter hold the next step; a value with no case
        ' costs one idle tick.
        US2AStep += 1
        Me.Invalidate(True)

    End Sub

#End Region

#Region " Go to Egypt "

    Sub GoingToEgypt()
        Dest = "Egypt"
        TravelBlips.Image = My.Resources.EgyptPhoneCall
        If MuteAll = False Then
            BackgroundMusic3(System.Environment.CurrentDirectory & "\Assets\Sound\Old30sPhone.mp3", -1500)
        End If
        AztectoEgypt.Interval = 12500
        AztectoEgypt.Enabled = True
        Me.Show()
    End Sub

    Private Sub AztectoEgypt_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AztectoEgypt.Tick
        ' Without clicks: step 0 at 25 s keeps the 12.5 s interval, step 1 at 37.5 s sets 0.9 s,
        ' step 21 at 55.5 s sets 15 s, and the handoff follows at 100.5 s.
        Select Case A2EStep

            Case Is = 0
                EndMusic3()

                If MuteAll = False Then
                    BackgroundMusic5(System.Environment.CurrentDirectory & "\Assets\Sound\Airplane1.mp3", -1000)
                End If
                TravelBlips.Image = My.Resources.FlightToEgypt

            Case Is = 1
                AztectoEgypt.Interval = 900
                TravelBlips.BackgroundImage = My.Resources.MapA2E1
            Case Is = 2
                TravelBlips.BackgroundImage = My.Resources.MapA2E2
            Case Is = 3
                TravelBlips.BackgroundImage = My.Resources.MapA2E3
            Case Is = 4
                TravelBlips.BackgroundImage = My.Resources.MapA2E4
            Case Is = 5
                TravelBlips.BackgroundImage = My.Resources.MapA2E5
            Case Is = 6
                TravelBlips.BackgroundImage = My.Resources.MapA2E7
            Case Is = 7
                TravelBlips.BackgroundImage = My.Resources.MapA2E8
            Case Is = 8
                TravelBlips.BackgroundImage = My.Resources.MapA2E9
            Case Is = 9
                TravelBlips.BackgroundImage = My.Resources.MapA2E10
            Case Is = 10
                TravelBlips.BackgroundImage = My.Resources.MapA2E11
            Case Is = 11
                TravelBlips.BackgroundImage = My.Resources.MapA2E12
            Case Is = 12
                TravelBlips.BackgroundImage = My.Resources.MapA2E13
            Case Is = 13
                TravelBlips.BackgroundImage = My.Resources.MapA2E14
            Case Is = 14
                TravelBlips.BackgroundImage = My.Resources.MapA2E15
            Case Is = 15
                TravelBlips.BackgroundImage = My.Resources.MapA2E16
            Case Is = 16
                TravelBlips.BackgroundImage = My.Resources.MapA2E17
            Case Is = 17
                TravelBlips.BackgroundImage = My.Resources.MapA2E18
            Case Is = 18
                TravelBlips.BackgroundImage = My.Resources.MapA2E19
            Case Is = 19
                TravelBlips.BackgroundImage = My.Resources.MapA2E20
            Case Is = 20
                TravelBlips.BackgroundImage = My.Resources.MapA2E21
                If MuteAll = False Then
                    BackgroundMusic4(System.Environment.CurrentDirectory & "\Assets\Sound\AirplaneStop.mp3", -1000)
                End If
            Case Is = 21
                EndMusic5()
                TravelBlips.Image = My.Resources.ArriveToEgypt
                AztectoEgypt.Interval = 15000
                TravelBlips.BackgroundImage = My.Resources.MapA2E22
            Case Is = 22
                TravelBlips.BackgroundImage = My.Resources.MapA2E23
            ' There is no Case 23, so one 15 s tick passes idle between step 22 and this handoff.
            Case Is = 24
                EndAmbience0()
                EndAmbience1()
                EndSoundEffect2()
                EndMusic0()
                EndMusic1()
                EndMusic2()
                EndMusic3()
                EndMusic4()
                EndMusic5()
                EndMusic6()
                frmEgyptIntro.Show()
                frmEgyptIntro.BringToFront()
                FlushMemory()
                Me.Close()

        End Select

        A2EStep += 1
        Me.Invalidate(True)
    End Sub

#End Region

#Region " Click Event Handler "

    Private Sub TravelBlips_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TravelBlips.Click

        'Rush the Intro Sequence and Bring the AztecsIntro to the Front:
        Select Case Dest

            Case Is = "Aztec"
                ' Counter 7 means arrival has not yet run; jumping to 8 skips the arrival picture
                ' and its 15 s hold.
                If US2AStep = 7 Then
                    US2AStep = 8
                Else
                    ' At 8 the handoff is next, so only the short interval hurries it; at -1 the
                    ' step moves to 0, cutting the remaining phone wait.
                    If US2AStep = 8 Then
                        US2AStep = 8
                    ElseIf US2AStep <> 0 Then
                        ' Step 0 ends the phone call and starts the flight, so it is never skipped.
                        US2AStep += 1
                    End If
                End If
                ' Steps 0 and 7 set their own interval, so a click's 10 ms pace lasts only until
                ' one of them runs.
                UStoAztec.Interval = 10

            Case Is = "Egypt"
                ' 22 jumps past the last frame and the idle step 23 to the handoff at 24; 23
                ' simply increments to 24.
                If A2EStep = 22 Then
                    A2EStep = 24
                Else
                    If A2EStep = 24 Then
                        A2EStep = 24
                    ElseIf A2EStep <> 0 Then
                        A2EStep += 1
                    End If
                End If
                ' Only steps 1 and 21 reset this interval, so after a click the frames between
                ' them run at 10 ms.
                AztectoEgypt.Interval = 10

        End Select


    End Sub

#End Region

End Class
