''' <summary>
''' Shows a bitmap message in a hosted PictureBox that either slides in from the right and back out,
''' or pops to the centre and vanishes. NewMessage loads the image, parks it past the right edge and
''' starts the Slider or Popup timer, chosen by CanSlide. Both timers share SliderStep: 1 means
''' arriving or resting, 2 means leaving and 0 means idle. Once the image rests, ReturnSlider or
''' PopupGoAway waits the hold time and moves SliderStep to 2, and AbortMessage sets 2 at once. On
''' leaving, the control hides itself, repaints its parent and sends itself to the back.
''' </summary>
Public Class ctlSlideMessage
    Dim SliderStep As Short = 0
    Dim KeepOnTruckinLeft As Boolean = False
    Dim PB As New PictureBox
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.DoubleBuffered = True
        ' Transparent back colour support plus user painting and double buffering let the picture
        ' move over the parent without flicker.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()
        Me.Controls.Add(PB)
    End Sub

    Public Sub NewMessage(ByRef MessageImage As Bitmap, Optional ByRef TimeToShowMessage As Integer = 4500, Optional ByRef KeepOnTruckin As Boolean = False, Optional ByRef JustAPopUp As Boolean = False)
        Me.BringToFront()
        Me.Visible = True
        ' The hold timer's interval is how long the message stays centred before leaving, 4500 ms
        ' by default.
        ReturnSlider.Interval = TimeToShowMessage
        KeepOnTruckinLeft = KeepOnTruckin
        With PB
            .BackgroundImage = MessageImage
            .BackColor = Color.Transparent
            .BackgroundImageLayout = ImageLayout.Center
            ' Sizing the box to the image and placing it 10 pixels past the right edge makes the
            ' first tick start from off-screen.
            .Size = New Size(.BackgroundImage.Width, .BackgroundImage.Height)
            .Left = Me.Width + 10
        End With
        ' Both branches set step 1, so only the timer that drives the motion differs.
        If CanSlide Then
            SliderStep = 1
            Slider.Enabled = True
        Else
            SliderStep = 1
            Popup.Enabled = True
        End If
    End Sub
    Private Sub Slider_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider.Tick
        Me.Invalidate(True)
        Select Case SliderStep
            Case 1 'Are we sliding onscreen?
                ' For example, a control 800 wide and an image 200 wide give EndPlace 300. The box
                ' moves 60 per tick until it is at or left of that point, so it can stop up to 59
                ' pixels past centre.
                Dim EndPlace As Integer = CInt((Me.Width / 2) - (PB.Width / 2))
                If PB.Left > EndPlace Then
                    With PB
                        .Left -= 60
                    End With
                Else
                    ' Each tick at rest enables the hold timer, and its tick moves SliderStep to
                    ' 2.
                    ReturnSlider.Enabled = True
                End If
            Case 2 'Are we sliding back off screen?
                If KeepOnTruckinLeft Then 'Moving out to the LEFT side
                    With PB
                        .Left -= 60
                    End With
                    ' The left exit ends once fewer than 10 pixels of the image remain in view.
                    ' The direction flag is then cleared, so the next message leaves to the right
                    ' unless told otherwise.
                    If PB.Left <= -PB.Width + 10 Then
                        SliderStep = 0
                        Slider.Enabled = False
                        Me.Visible = False
                        Me.Parent.Refresh()
                        Me.SendToBack()
                        KeepOnTruckinLeft = False
                    End If
                Else 'Moving out the RIGHT side
                    With PB

                        .Left += 60
                    End With
                    ' The right exit tests for exact equality with the starting position.
                    If PB.Left = Me.Width + 10 Then
                        SliderStep = 0
                        Slider.Enabled = False
                        Me.Visible = False
                        Me.Parent.Invalidate(True)
                        Me.SendToBack()
                    End If
                End If
        End Select
        Me.Invalidate(True)
    End Sub

    ''' <summary>
    ''' Moves to the leaving phase at once, without waiting for the hold timer. CanSlide decides which
    ''' timer is stopped.
    ''' </summary>
    Public Sub AbortMessage()
        If CanSlide = True Then
            ReturnSlider.Enabled = False
            SliderStep = 2
        Else
            PopupGoAway.Enabled = False
            SliderStep = 2
        End If
    End Sub

    Private Sub ReturnSlider_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturnSlider.Tick
        ReturnSlider.Enabled = False
        ' Moves from 1 (resting) to 2 (leaving) and stops itself, so it fires once per message.
        SliderStep += 1
    End Sub

    Private Sub Popup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Popup.Tick
        Me.Invalidate(True)
        Select Case SliderStep
            Case 1 'Are we sliding onscreen?
                Dim EndPlace As Integer = CInt((Me.Width / 2) - (PB.Width / 2))
                ' With no sliding, the image jumps to the centre in a single tick.
                PB.Left = EndPlace
                PopupGoAway.Enabled = True
            Case 2
                ' Pushes the image 1000 pixels right before the control hides.
                PB.Left += 1000
                SliderStep = 0
                Popup.Enabled = False
                Me.Visible = False
                Me.Parent.Invalidate(True)
                Me.SendToBack()
        End Select
        Me.Invalidate(True)
    End Sub

    Private Sub PopupGoAway_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PopupGoAway.Tick
        PopupGoAway.Enabled = False
        SliderStep += 1
    End Sub

End Class
