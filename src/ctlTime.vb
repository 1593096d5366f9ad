''' <summary>
''' Counts down from 10:00 one second per Timer tick, showing each of four digits as an image picked
''' from Numbers by the digit's value. StartTime enables the timer. Each tick then decrements the
''' seconds, borrows from the minutes when needed, keeps CurrentTotalSecond in step and swaps the
''' four digit images. When all four digits read zero, the next tick stops the timer and raises
''' TimesUp.
''' </summary>
Public Class ctlTime
    Public MyTime As DateTime = Now
    ''' <summary>
    ''' 600 seconds matches the 10:00 set by the digit fields below.
    ''' </summary>
    Public CurrentTotalSecond As Integer = 600
    Public Numbers As New ArrayList

    Public MinuteTensValue As Double = 1
    Public MinuteOnesValue As Double = 0
    Public SecondTensValue As Double = 0
    Public SecondOnesValue As Double = 0

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()
        ' Order matters here: each image's position in the list equals its digit, so
        ' Numbers.Item(n) shows n.
        Numbers.Add(My.Resources.New0)
        Numbers.Add(My.Resources.New1)
        Numbers.Add(My.Resources.New2)
        Numbers.Add(My.Resources.New3)
        Numbers.Add(My.Resources.New4)
        Numbers.Add(My.Resources.New5)
        Numbers.Add(My.Resources.New6)
        Numbers.Add(My.Resources.New7)
        Numbers.Add(My.Resources.New8)
        Numbers.Add(My.Resources.New9)

        MinuteTens.BackgroundImage = CType(Numbers.Item(1), Bitmap)
        MinuteOnes.BackgroundImage = CType(Numbers.Item(0), Bitmap)
        SecondTens.BackgroundImage = CType(Numbers.Item(0), Bitmap)
        SecondOnes.BackgroundImage = CType(Numbers.Item(0), Bitmap)
    End Sub



    Public Sub StartTime()
        Timer.Enabled = True
    End Sub

    Public Event TimesUp(ByVal sender As Object, ByVal e As EventArgs)
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' Time-up is checked before decrementing, so at 00:00 one further tick passes before
        ' TimesUp is raised, with Me as sender and Nothing as arguments.
        If MinuteTensValue = 0 AndAlso MinuteOnesValue = 0 AndAlso SecondTensValue = 0 AndAlso SecondOnesValue = 0 Then

            Timer.Stop()
            RaiseEvent TimesUp(Me, Nothing)
            Timer.Enabled = False
        Else

            CurrentTotalSecond -= 1
            If SecondOnesValue = 0 Then
                If SecondTensValue = 0 Then

                    ' Borrows when the seconds read 00; for example, 10:00 becomes 09:59 and 05:00
                    ' becomes 04:59.
                    SecondTensValue = 5
                    SecondOnesValue = 9
                    ' Only a tens-of-minutes digit of 1 is handled, since 10 minutes is the
                    ' starting value.
                    If MinuteTensValue = 1 Then


                        MinuteTensValue = 0
                        MinuteOnesValue = 9

                    Else
                        MinuteOnesValue -= 1
                    End If
                Else

                    SecondTensValue -= 1
                    SecondOnesValue = 9
                End If
            Else

                SecondOnesValue -= 1
            End If

            MinuteTens.BackgroundImage = CType(Numbers.Item(CInt(MinuteTensValue)), Bitmap)
            MinuteOnes.BackgroundImage = CType(Numbers.Item(CInt(MinuteOnesValue)), Bitmap)
            SecondTens.BackgroundImage = CType(Numbers.Item(CInt(SecondTensValue)), Bitmap)
            SecondOnes.BackgroundImage = CType(Numbers.Item(CInt(SecondOnesValue)), Bitmap)
        End If
    End Sub
End Class
