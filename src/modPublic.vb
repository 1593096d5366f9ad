Imports System.Runtime.InteropServices

Module modPublic

#Region "Enums"

    ''' <summary>
    ''' Each Right variant is its left-facing counterpart plus 4.
    ''' </summary>
    Public Enum PlayerState
        Idle = 0
        Run = 1
        Celebrate = 2
        Jump = 3
        Die = 4
        RunRight = 5
        CelebrateRight = 6
        JumpRight = 7
        DieRight = 8
    End Enum

    Public Enum AztecAreas
        Road1 = 0
        OutsideRuins1 = 1
        Road2 = 2
        Road3 = 3
        OutsideRuins2 = 4
        Road4 = 5
        Road5 = 6
        OutsideTemple = 7
        InsideTemple = 8
    End Enum

    Public Enum EqyptAreas
        Desert1 = 0
        Desert2 = 1
        ShantyTent = 2
        Desert3 = 3
        SphinxDistance = 4
        Desert4 = 5
        SphinxClose = 6
        SphinxInterior = 7
        SphinxTomb = 8
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so 0 is not a named member.
    ''' </summary>
    Public Enum MathType
        Addition = 1
        Subtraction = 2
        Multiplication = 3
        Division = 4
        Geometry = 5
        Algebra = 6
    End Enum

    Public Enum MathSubject
        Aztecs
    End Enum
#End Region

#Region "Public Variables"

#Region "Expansion Track variables"
    Public CompiledExpansion As String = "Aztec_Egypt_Only"
#End Region
    Public Started As Boolean = False
    Public MyName As String = Nothing
    ''' <summary>
    ''' Nothing assigned to a Short is 0, so the report shows age 0 until this is set.
    ''' </summary>
    Public MyAge As Short = Nothing

    Public ResponseArrayCorrect As New ArrayList
    Public ResponseArrayIncorrect As New ArrayList

    Public QuestionArray As New ArrayList

    Public NewUser As Boolean = False

    Public ThisNewSessionNumber As Integer = 0

    Public WhoAmI As String = Nothing


    Public Const IMAGE_CURSOR As Integer = 2

    Public Const LR_LOADFROMFILE As UInteger = &H10
    Public MainCursor As Cursor = CustomCursor(System.Environment.CurrentDirectory & "\Assets\Cursors\SCCpointer.cur")
    Public GrabCursor As Cursor = CustomCursor(System.Environment.CurrentDirectory & "\Assets\Cursors\cursor_interaction_default_use.cur")

    Public FinalExit As Boolean = False

    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000

    Public Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwtime As Integer, ByVal dwflags As Integer) As Boolean

#Region "Session Responses"
    Public SessionProblems As New ArrayList
    Public CorrectAnswers As Integer = 0
    Public TotalAnswers As Integer = 0
    Public IncorrectAnswers As Integer = 0
#End Region

#Region "Options screen Variables frmOptions"

    Public FullScreenEnabled As Boolean = False
    Public MusicOn As Boolean = True
    Public SoundEffectsOn As Boolean = True
    Public AmbienceOn As Boolean = True
    Public MuteAll As Boolean = False
    Public MuteMusic As Boolean = False

    Public ResolutionChanged As Boolean = False
#End Region

    Public CanSlide As Boolean = False
    Public CanMaxSound As Boolean = False

#Region "SESSION VARIABLES"

    Public TimeStart As DateTime

#End Region

#End Region

#Region "Mathboards"
    Public MathBoard As frmAztecs = Nothing
    Public MathBoard2 As frmEgypt = Nothing
#End Region

    Public Function LookCursor() As Cursor
        Dim bmCursor = My.Resources.smZoomingGlass
        Return New Cursor(bmCursor.GetHicon)
    End Function

    Public Function WaitCursor() As Cursor
        Dim bm = My.Resources.clock
        Return New Cursor(bm.GetHicon)
    End Function

    ''' <summary>
    ''' Sliding stays off on single-processor machines.
    ''' </summary>
    Public Sub DetermineSystemQuality()
        If Environment.ProcessorCount > 1 Then
            CanSlide = True
        Else
            CanSlide = False
        End If
    End Sub

    <DllImport("user32.dll")> _
    Public Function DestroyCursor(ByVal hCursor As IntPtr) As Integer
    End Function

    <DllImport("user32.dll")> _
    Public Function LoadCursorFromFile(ByVal lpFileName As String) As IntPtr
    End Function

    ''' <summary>
    ''' This returns Nothing when the file cannot be loaded, so MainCursor and GrabCursor may be
    ''' Nothing. Their paths depend on the current directory at the moment the module is first used.
    ''' </summary>
    Public Function CustomCursor(ByRef CursorFile As String) As Cursor
        Dim CursorHandle As IntPtr
        Dim cstAnyCustomCursor As Cursor = Nothing
        CursorHandle = LoadCursorFromFile(CursorFile)
        If Not CursorHandle.Equals(IntPtr.Zero) Then
            cstAnyCustomCursor = New Cursor(CursorHandle)
        End If
        Return cstAnyCustomCursor
    End Function

    Public Function MagnifyingGlassIconLarge() As Cursor
        Dim MyCursor As Bitmap = New Bitmap(System.Environment.CurrentDirectory & "\Assets\Cursors\Magnifying-Glass-icon.png")
        Dim MyGraphic As Graphics = Graphics.FromImage(MyCursor)
        MyGraphic.FillRectangle(Brushes.Transparent, 0, 0, MyCursor.Width, MyCursor.Height)
        MyGraphic.DrawEllipse(Pens.Red, 10, 10, 40, 40)
        MyGraphic.DrawEllipse(Pens.Red, 0, 0, 60, 60)
        MyGraphic.DrawEllipse(Pens.Red, 30, 30, 1, 1)
        ' The outer ellipses are drawn from 0,0 with diameters 60 and 40. The small ones at 25,25
        ' and 30,30 mark the middle of that 60-pixel circle.
        MyGraphic.DrawEllipse(Pens.Red, 25, 25, 10, 10) '* This line determines the center point of the cursor. *
        Return New Cursor(MyCursor.GetHicon)
    End Function

#Region "Reports"
    ''' <summary>
    ''' FullPath is ByRef and is replaced with the full path under My Documents\LorlaLor, so
    ''' the caller gets the written location back. It is appended directly after the folder name, so
    ''' it must start with a backslash.
    ''' </summary>
    Public Sub SaveToFile(ByRef strData As String, ByRef FullPath As String)

        Dim ReportHtml As String
        'start and end time to help determine elapsed time.
        Dim endTime As DateTime = DateTime.Now
        ' TimeStart must be set before this runs. Hours drops whole days, and the parts are not
        ' zero-padded, so the result looks like 1:5:3.
        Dim time As TimeSpan = endTime.Subtract(TimeStart)
        Dim ElapsedTime As String = time.Hours & ":" & time.Minutes & ":" & time.Seconds

        'file naming convention.
        If Not IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\LorlaLor") Then
            IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\LorlaLor")
        End If

        ' Splitting on "." drops fractional seconds, so "14:05:03.1234567" becomes "14:05:03".
        Dim strStarttime() As String = TimeStart.TimeOfDay.ToString.Split(".")
        Dim strEndtime() As String = endTime.TimeOfDay.ToString.Split(".")

        ReportHtml = "<html><br><br><b><font size=""7"">Math Adventures - Report</font></b><br><b><font size=""6"">Name: " & MyName & "  -  Age: " & MyAge.ToString & "</font><br><font size=""5"">Start Time: " & strStarttime(0) & " - End Time:" & strEndtime(0) & " - Elapsed Time:" & ElapsedTime & "</font></b>"
        FullPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\LorlaLor" & FullPath
        Dim Writer As New IO.StreamWriter(FullPath)
        Try
            ' strData and every list item are inserted into the HTML as they are, so any markup
            ' they contain is rendered.
            ReportHtml = ReportHtml & "<br><br>" & strData
            ReportHtml = ReportHtml & "<br><br><b><font size=""4"" >ALL PROBLEMS</font></b>"
            For Each i In SessionProblems
                ReportHtml &= "<br>" & i
            Next
            ReportHtml = ReportHtml & "<br><br><b><font size=""4"">CORRECT PROBLEMS</font></b>"
            For Each j In ResponseArrayCorrect
                ReportHtml &= "<br>" & j
            Next
            ReportHtml = ReportHtml & "<br><br><b><font size=""4"">INCORRECT PROBLEMS</font></b>"
            For Each k In ResponseArrayIncorrect
                ReportHtml &= "<br>" & k
            Next
            ReportHtml = ReportHtml & "<br></html>"
            'note that the file is being closed. This pretty important as it also flushes the buffer
            'of the stream writer.
            Writer.Write(ReportHtml)
            Writer.Close()
            SessionProblems.Clear()
            ResponseArrayCorrect.Clear()
            ResponseArrayIncorrect.Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a report or a web page in its viewer. Where no viewer can be started, nothing opens
    ''' and the game goes on.
    ''' </summary>
    Public Sub OpenInViewer(ByVal Target As String)
        Try
            Process.Start(Target)
        Catch ex As System.ComponentModel.Win32Exception
            ' No viewer could be started; a report stays in Documents\LorlaLor.
        End Try
    End Sub
#End Region

#Region "Random Number"
    ''' <summary>
    ''' Next(MinNumber, MaxNumber) excludes MaxNumber, so RandomNumber(10) returns 0 to 9. Both
    ''' arguments are ByRef, so when they arrive reversed the swap below also swaps the caller's
    ''' variables.
    ''' </summary>
    Public Function RandomNumber(ByRef MaxNumber As Integer, Optional ByRef MinNumber As Integer = 0) As Integer
        'Using two random number generators to create a more truly random
        'number. Typically using one generator continually through a forloop
        'can create 'number trends due to pattern throw offs if forloops are 
        'too fast.
        ' The first generator is seeded from the current millisecond (0 to 999), and the second
        ' generator is seeded from the first one's output.
        Dim Randomer1 As New Random(Now.Millisecond)
        Threading.Thread.Sleep(1)
        Dim Randomer2 As New Random(Randomer1.Next)
        Dim TempNumber As Integer
        If MinNumber > MaxNumber Then
            TempNumber = MinNumber
            MinNumber = MaxNumber
            MaxNumber = TempNumber
        End If
        Return Randomer2.Next(MinNumber, MaxNumber)
    End Function
#End Region

    ''' <summary>
    ''' Each call appends again, so calling it twice duplicates every response.
    ''' </summary>
    Public Sub BuildResposeArray()
        'CorrectResponses
        ResponseArrayCorrect.Add("Correct")
        ResponseArrayCorrect.Add("Good Job!")
        ResponseArrayCorrect.Add("Great!")
        ResponseArrayCorrect.Add("Super!")
        ResponseArrayCorrect.Add("Excellent!")
        ResponseArrayCorrect.Add("Way to go!")
        ResponseArrayCorrect.Add("Awesome!")
        ResponseArrayCorrect.Add("You Rock!")

        'Incorrect
        ResponseArrayIncorrect.Add("Incorrect")
    End Sub

    ''' <summary>
    ''' The loop sets opacity 0, 0.1, 0.2 and so on, with a 100 ms sleep per step. That is about a
    ''' dozen steps, so the calling thread is held for over a second. Values above 1 are clamped by
    ''' Form.Opacity.
    ''' </summary>
    Public Sub FadeIn(ByRef FormObject As Form)

        Dim opacity As Double = 0
        Do
            FormObject.Opacity = opacity
            FormObject.Refresh()
            Threading.Thread.Sleep(100)
            opacity += 0.1
        Loop Until opacity > 1.1

    End Sub

    Public Enum Difficulty
        K = 0
        First = 1
        Second = 2
        Third = 3
        Fourth = 4
        Fifth = 5
        Sixth = 6
        Seventh = 7
        Eighth = 8
    End Enum


#Region "Flush Memory"
    Public Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer

    <DllImport("user32.dll", SetLastError:=True)> _
    Public Function LoadImage(ByVal hInst As IntPtr, ByVal lpszName As String, ByVal uType As UInteger, ByVal cxDesired As Integer, ByVal cyDesired As Integer, ByVal fuLoad As UInteger) As IntPtr

    End Function
    Public Sub FlushMemory()
        'collects garbage and trims the working set of this program.
        Try
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then

                ' Passing -1 for both sizes asks Windows to trim the working set. Every process
                ' named LorlaLor is trimmed too, not only this one.
                SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess.Handle, -1, -1)
                Dim Processes() As Process = Process.GetProcessesByName("LorlaLor")

                For Each pName As Process In Processes
                    SetProcessWorkingSetSize(pName.Handle, -1, -1)
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Generate a Random Key of number and letters"
    ''' <summary>
    ''' NumberofKeys sets both the key length and the loop count. Each pass overwrites the previous
    ''' key, so only the last one is returned. A value of 0 or less returns Nothing.
    ''' </summary>
    Public Function RandomString(ByVal NumberofKeys As Integer) As String
        Dim i As Integer
        Dim strOutputKey As String = Nothing
        Dim oKg As New RandomKeyGenerator
        Dim iNumberOfKeys As Integer

        iNumberOfKeys = NumberofKeys

        'Specify some special requirements for the generator
        oKg.KeyLetters = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ_"    'What letters do we want to use?
        oKg.KeyNumbers = "0123456789"   'What numbers do we want to use?
        oKg.KeyChars = NumberofKeys            'how many characters must a Key contain?

        'Generate the requested number of keys
        For i = 1 To iNumberOfKeys
            strOutputKey = oKg.Generate
        Next
        Return strOutputKey
    End Function
#End Region

#Region "Age Calulator"
    ''' <summary>
    ''' DateDiff with "YYYY" counts calendar-year boundaries crossed, not full years lived. The
    ''' cases below subtract one when this year's birthday has not come yet. For example, a birthday
    ''' in month 8 checked in month 3, nine years on, gives a DateDiff of 9 and returns 8.
    ''' </summary>
    Public Function Age(ByVal Birthdate As Date) As Long
        Try
            Dim CurrentDate As Date = Date.Today
            Select Case Microsoft.VisualBasic.DateAndTime.Month(Birthdate)
                Case Is < Microsoft.VisualBasic.DateAndTime.Month(Date.Today)
                    Return DateDiff("YYYY", Birthdate, Now)
                Case Microsoft.VisualBasic.DateAndTime.Month(CurrentDate)
                    Select Case Microsoft.VisualBasic.DateAndTime.Day(Birthdate)
                        Case Is < Microsoft.VisualBasic.DateAndTime.Day(CurrentDate)
                            Return DateDiff("YYYY", Birthdate, Now)
                        Case Microsoft.VisualBasic.DateAndTime.Day(CurrentDate)
                            Return DateDiff("YYYY", Birthdate, Now)
                        Case Is > Microsoft.VisualBasic.DateAndTime.Day(CurrentDate)  '<--Since they are still in their birthday month
                            ' but are not on their day yet then subtract a year
                            Return DateDiff("YYYY", Birthdate, Now) - 1
                    End Select
                Case Is > Microsoft.VisualBasic.DateAndTime.Month(CurrentDate)
                    'Since they are before their birthday month then subtract a year
                    Return DateDiff("YYYY", Birthdate, Now) - 1
                ' If an exception is caught, the function falls through and returns 0, the default
                ' for Long.
                Case Else
                    Return 0
            End Select
        Catch ex As Exception
        End Try
    End Function
#End Region

End Module
