' Plays a frame animation from every file in one directory, can walk the control through a list of
' points, and lets the user drag it. The constructor fills ImageList, sizes the control from the
' first frame and starts FrameCounter. When a path file is given, LoadPathPoints fills PathMatrix
' and MoveCounter starts. The two timers then drive frames and Location independently, and each
' handler shows errors in a message box.
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.IO

Public Class ctlAnim
    ''' <summary>
    ''' Together these start a native drag: capture is released and Windows is told the left button
    ''' went down on a caption, so it moves the control's window with the mouse.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32" ()
    Private Declare Sub SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, _
                                                  ByVal wParam As Integer, ByVal lParam As Integer)
    Private Declare Function SetWindowPos Lib "user32" _
                             (ByVal hWnd As Long, _
                              ByVal hWndInsertAfter As Long, _
                              ByVal X As Long, _
                              ByVal Y As Long, _
                              ByVal cx As Long, _
                              ByVal cy As Long, _
                              ByVal wFlags As Long) As Long
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HTCAPTION As Integer = 2

    Dim imgIndex As Integer = 0
    Dim FrameImageDirectory As DirectoryInfo = Nothing
    Dim RepeatThis As Boolean = False
    Dim PathMatrix As New ArrayList
    Dim PathIndex As Integer = 0
    ''' <summary>
    ''' A MyLocation of (0,0) counts as no location; SizeMod 0 keeps the frame size, and any other
    ''' value multiplies it.
    ''' </summary>
    Public Sub New(ByVal ImageDirectory As String, ByVal RepeatAnimation As Boolean, Optional ByVal MyLocation As Point = Nothing, Optional ByVal MovePath As String = Nothing, Optional ByVal SizeMod As Short = 0)
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()
        InitializeComponent()
        Try

            If Directory.Exists(ImageDirectory) Then
                FrameImageDirectory = New DirectoryInfo(ImageDirectory)
            End If

            ' If the directory is absent, FrameImageDirectory is still Nothing, so this throws
            ' into the Catch; an empty directory ends the same way at Frames(0).
            Dim Frames() As FileInfo = FrameImageDirectory.GetFiles
            For I As Integer = 0 To Frames.Length - 1
                ImageList.Images.Add(New Bitmap(Frames(I).FullName))
            Next

            Dim FirstFrame As New Bitmap(Frames(0).FullName)
            If SizeMod = 0 Then
                Me.Size = New Size(FirstFrame.Width, FirstFrame.Height)
            Else

                ' For example, SizeMod 2 turns a 64x48 frame into a 128x96 control.
                Me.Size = New Size(FirstFrame.Width * SizeMod, FirstFrame.Height * SizeMod)
            End If
            FirstFrame.Dispose()
            FrameCounter.Enabled = True

            RepeatThis = RepeatAnimation

            If MyLocation <> New Point Then

                ' Puts the given point at the horizontal centre, 80% of the way down: a 100x50
                ' control at (300,200) gets Location (250,160), since 50/1.25 is 40.
                Me.Location = New Point(CInt(MyLocation.X - Me.Size.Width / 2), _
                             CInt(MyLocation.Y - Me.Size.Height / 1.25))
            End If

            If MovePath IsNot Nothing Then
                LoadPathPoints(MovePath)

                ' One path point per second.
                MoveCounter.Interval = 1000
                MoveCounter.Enabled = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub LoadPathPoints(ByVal PathDefFile As String)
        Try
            Dim PathDefinition As String
            Dim PathStreamReader As New StreamReader(PathDefFile)
            PathDefinition = PathStreamReader.ReadToEnd()
            PathStreamReader.Close()
            ' Each non-empty line becomes one path point, read later as "x,y".
            Dim PathDefs() As String = PathDefinition.Split(New Char() {vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)

            For I As Integer = 0 To PathDefs.Length - 1
                PathMatrix.Add(PathDefs(I))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub FrameCounter_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrameCounter.Tick
        Try

            Parent.Invalidate(True)
            Invalidate(True)
            ' The old frame is disposed only after BackgroundImage holds the new copy, so a
            ' disposed image is never painted.
            Dim LastFrame As Image = BackgroundImage
            BackgroundImage = New Bitmap(ImageList.Images.Item(imgIndex))
            If LastFrame IsNot Nothing Then LastFrame.Dispose()

            ' With 3 frames, ticks show 0, 1, 2. On the tick showing 2, a repeating animation
            ' resets to 0, while a one-shot animation stops and is disposed in that same tick.
            If imgIndex = ImageList.Images.Count - 1 Then
                If RepeatThis = True Then
                    imgIndex = 0
                Else
                    FrameCounter.Enabled = False
                    ' Dispose also takes the control off its parent, which is then Nothing.
                    Me.Dispose()
                    ' Leaving here skips the trailing Parent.Invalidate on the Nothing parent.
                    Exit Sub
                End If
            Else
                imgIndex += 1
            End If

            Invalidate(True)
            Parent.Invalidate(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ctlAnim_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                Call ReleaseCapture()
                Call SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub ctlAnim_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Try
            ' Holding the left button while moving over the control starts the same drag.
            If e.Button = MouseButtons.Left Then
                Call ReleaseCapture()
                Call SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub MoveCounter_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveCounter.Tick
        Try
            ' Entries are Objects, so Split is late-bound; each must read "x,y" with whole
            ' numbers, which are converted implicitly for the Point.
            Dim CoordParts() As String = PathMatrix(PathIndex).split(",")
            ' Coordinates are absolute in the parent; a malformed line or an empty PathMatrix
            ' throws on every tick.
            Me.Location = New Point(CoordParts(0), CoordParts(1))

            ' Wrapping to 0 makes the path loop for as long as the control lives.
            If PathIndex = PathMatrix.Count - 1 Then

                PathIndex = 0

            Else
                PathIndex += 1
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
