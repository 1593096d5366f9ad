Imports System.Drawing
Imports System.IO

''' <summary>The controls the screens share, each on a shown form of its own.</summary>
Public Class ControlTests
    Implements IDisposable

    ''' <summary>
    ''' Controls are added to a plain form that is already shown, so they are created and laid out
    ''' as they would be on screen.
    ''' </summary>
    Private ReadOnly Host As New Form()

    Public Sub New()
        Host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Function ColourOf(ByVal picture As Image) As Color
        ' Images are compared by the single pixel at (2, 2), so two images that differ only
        ' elsewhere count as equal. The cast fails if the image is not a Bitmap.
        Return CType(picture, Bitmap).GetPixel(2, 2)
    End Function

    ''' <summary>Checks that a counter shows exactly the given digits, right-aligned.</summary>
    Private Sub AssertShows(ByVal counter As Control, ByVal digits As String)
        Dim places As String() = {"Millions", "HundredThousands", "TenThousands", "Thousands", "Hundreds", "Tens", "Ones"}
        For place As Integer = 0 To places.Length - 1
            Dim picture As Control = Part(counter, places(place))
            ' The digits are right-aligned against the seven places. For "305", places 0 to 3 give
            ' negative indexes and must be hidden, and Hundreds (place 4) maps to index 0, the
            ' '3'.
            Dim digit As Integer = place - (places.Length - digits.Length)
            Assert.Equal(digit >= 0, picture.Visible)
            If digit >= 0 Then
                ' The expected picture is the resource named "New" followed by the digit, for
                ' example "New3".
                Dim expected As Image = CType(Global.LorlaLor.My.Resources.ResourceManager.GetObject("New" & digits(digit)), Image)
                Assert.Equal(ColourOf(expected), ColourOf(picture.BackgroundImage))
            End If
        Next
    End Sub

    <Fact>
    Public Sub CountersShowTheDigitsOfTheirCount()
        Dim counter As New ctlCounter()
        Dim gold As New ctlGoldCounter()
        Dim clues As New ctlclueCounter()
        Host.Controls.AddRange({counter, gold, clues})
        counter.UpdateCount(305)
        AssertShows(counter, "305")
        ' The count 4520 followed by 1 must show 4521, so UpdateGoldCount adds to the count.
        gold.UpdateGoldCount(4520)
        gold.UpdateGoldCount(1)
        AssertShows(gold, "4521")
        clues.UpdateClueCount(1234567)
        AssertShows(clues, "1234567")
        ' After 1234567, the count 8 must show one digit, so the higher places are hidden again.
        clues.UpdateClueCount(8)
        AssertShows(clues, "8")
    End Sub

    <Fact>
    Public Sub AnimationTakesTheFirstFramesSizeAndStepsThroughItsFrames()
        ' A uniquely named temp folder holds three plain 30×20 frames, one per colour.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim colours As Color() = {Color.Red, Color.Lime, Color.Blue}
        For frame As Integer = 0 To colours.Length - 1
            Using picture As New Bitmap(30, 20)
                Graphics.FromImage(picture).Clear(colours(frame))
                picture.Save(Path.Combine(folder, "frame" & frame & ".png"))
            End Using
        Next
        Dim animation As New ctlAnim(folder, True)
        Host.Controls.Add(animation)
        Assert.Equal(New Size(30, 20), animation.Size)
        Dim shown As New List(Of Color)
        For tick As Integer = 1 To 4
            GameUi.Tick(animation.FrameCounter)
            shown.Add(ColourOf(animation.BackgroundImage))
        Next
        ' The colours are compared as sorted sets, so the test does not depend on the order the
        ' frames are read. The fourth tick must wrap back to the first frame.
        Assert.Equal(colours.Select(Function(c) c.ToArgb()).OrderBy(Function(c) c), shown.Take(3).Select(Function(c) c.ToArgb()).OrderBy(Function(c) c))
        Assert.Equal(shown(0), shown(3))
        Dim once As New ctlAnim(folder, False)
        Dim pathFile As String = Path.GetTempFileName()
        ' The path file holds one "x,y" point per line. After three moves over two points, the
        ' walker is expected back at the first point.
        File.WriteAllText(pathFile, "5,6" & vbCrLf & "7,8" & vbCrLf)
        Dim walker As New ctlAnim(folder, True, Nothing, pathFile)
        Host.Controls.AddRange({once, walker})
        Assert.Empty(MessagesShownBy(Sub()
                                         For tick As Integer = 1 To 3
                                             GameUi.Tick(once.FrameCounter)
                                             GameUi.Tick(walker.MoveCounter)
                                         Next
                                     End Sub))
        ' The animation built with False must dispose itself and leave Host's controls after
        ' running through its frames.
        Assert.True(once.IsDisposed)
        Assert.DoesNotContain(once, Host.Controls.Cast(Of Control))
        Assert.Equal(New Point(5, 6), walker.Location)
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub FullScreenBoxShowsTheSettingItLoadsWith()
        ' The setting is True only while the control is created and is False again before the
        ' check. The box must still show check_on, so it reflects the setting it loaded with.
        FullScreenEnabled = True
        Dim boxes As New ctlCheckBox()
        Host.Controls.Add(boxes)
        FullScreenEnabled = False
        Assert.Equal(ColourOf(Global.LorlaLor.My.Resources.check_on), ColourOf(boxes.FullScreen.BackgroundImage))
    End Sub

    <Fact>
    Public Sub PopupBannerLeavesAfterItsTime()
        ' With CanSlide off, the banner just appears. One Popup tick shows it and starts
        ' PopupGoAway, and the later ticks hide it and stop Popup.
        CanSlide = False
        Dim banner As New ctlSlideMessage()
        Host.Controls.Add(banner)
        banner.NewMessage(Global.LorlaLor.My.Resources.smCorrect2)
        Tick(banner.Popup)
        Assert.True(banner.Visible)
        Assert.True(banner.PopupGoAway.Enabled)
        Tick(banner.PopupGoAway)
        Tick(banner.Popup)
        Assert.False(banner.Visible)
        Assert.False(banner.Popup.Enabled)
    End Sub

    <Fact>
    Public Sub SlidingBannerHoldsOnceThenLeavesOnTheSideAsked()
        CanSlide = True
        Dim banner As New ctlSlideMessage()
        Host.Controls.Add(banner)
        banner.NewMessage(Global.LorlaLor.My.Resources.smCorrect2, 4500, True)
        Dim picture As PictureBox = banner.Controls.OfType(Of PictureBox)().Single()
        ' Both loops stop after 100 ticks, so a banner that never reaches the next phase fails the
        ' assertions instead of hanging.
        For attempt As Integer = 1 To 100
            If banner.ReturnSlider.Enabled Then Exit For
            Tick(banner.Slider)
        Next
        ' One ReturnSlider tick must end the hold, which is why the banner holds only once.
        Tick(banner.ReturnSlider)
        Assert.False(banner.ReturnSlider.Enabled)
        For attempt As Integer = 1 To 100
            If Not banner.Visible Then Exit For
            Tick(banner.Slider)
        Next
        Assert.False(banner.Visible)
        Assert.True(picture.Left < 0)
    End Sub
End Class
