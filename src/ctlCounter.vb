''' <summary>
''' Shows a whole number as a row of up to seven digit images, one PictureBox per decimal place.
''' Ones sits at the right edge and Millions at the left, matching the designer positions. Only the
''' places the number needs are visible, and the control resizes to fit them.
''' </summary>
Public Class ctlCounter
    ''' <summary>
    ''' Holds the last value passed to UpdateCount. Writing this field directly does not update the
    ''' digits on screen.
    ''' </summary>
    Public Count As Integer = 0
    ''' <summary>
    ''' The style changes come after InitializeComponent so they apply to the control as the
    ''' designer has already built it.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Setting the base property turns on the framework's optimized double buffering for this
        ' control. SetStyle with True only turns bits on and leaves the others alone, so the flags
        ' set below are added to this setting rather than replacing it. Of those flags,
        ' SupportsTransparentBackColor lets the control accept a BackColor with an alpha below
        ' 255, such as Color.Transparent, which a control without that style refuses when the
        ' property is set.
        MyBase.DoubleBuffered = True
        ' UserPaint must be on for AllPaintingInWmPaint to take effect. Together with
        ' DoubleBuffer, painting goes through an off-screen buffer, so swapping the digit images
        ' on each update does not flicker.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or _
                ControlStyles.SupportsTransparentBackColor Or _
                ControlStyles.DoubleBuffer Or _
                ControlStyles.UserPaint, True)
        ' SetStyle only records the new flags; UpdateStyles pushes them to the window that already
        ' exists after InitializeComponent.
        Me.UpdateStyles()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' This is the only member that changes the pictures, width and visibility; setting Count by
    ''' itself redraws nothing. NewAmt is read once and never assigned, so the caller's variable
    ''' comes back unchanged. Each visible place gets a new image on every call. A hidden place may
    ''' hold a stale image, but it is always overwritten before it is shown again.
    ''' </summary>
    Public Sub UpdateCount(ByRef NewAmt As Integer)
        ' Count is stored before any drawing work, so it matches the argument even for lengths
        ' this control cannot show.
        Count = NewAmt
        ' Every later step reads this string instead of doing arithmetic on the integer. Its
        ' length picks the width and the branch, and its characters, read left to right, pick the
        ' images. The text puts the most significant digit first, so the place counters in the
        ' branches below count down from the length rather than up from Ones.
        Dim StrIn As String
        ' A negative value turns into a string with a leading minus sign, which counts toward the
        ' length. The sign matches none of the "0" to "9" cases, so the picture for its place
        ' keeps its previous image. -5 widens the control to 70 pixels, sets Ones to 5 and leaves
        ' Tens unchanged.
        StrIn = Count.ToString
        ' StrIn.Count here and StrIn.Count() in the Select below both call the LINQ Count
        ' extension over the string's characters, which gives the same number as StrIn.Length. The
        ' width therefore counts every character, a minus sign included, not just the digits.
        Dim CountWidth As Integer
        ' Each digit picture is 35 pixels wide in the designer, so the control's width is exactly
        ' the visible digits side by side. For 305 that is 3 * 35 = 105 pixels; for 1234567 it is
        ' 7 * 35 = 245.
        CountWidth = StrIn.Count * 35
        ' The pictures are docked to the right, and hidden ones take no space. Trimming the width
        ' therefore leaves the visible digits filling the control from the right edge with no gap.
        ' The height stays at the designer's 43 pixels.
        Me.Width = CountWidth
        ' The number of characters picks how many places are shown. Count.ToString writes no
        ' leading zeros and no group separators, so the length is the digit count for any value
        ' from 0 up. Zero gives "0", one character, and shows a single zero in Ones.
        Select Case StrIn.Count()
            ' A one-character string can only come from a value between 0 and 9, because a
            ' negative value always has a sign plus at least one digit. This branch therefore sees
            ' only digit characters, and Ones always ends up with one of the ten images.
            Case 1
                ' Every branch sets all seven Visible flags, not just the ones that change. The
                ' display stays right whichever length was shown before, so going from 1000 back
                ' to 7 hides Tens, Hundreds and Thousands again.
                Ones.Visible = True
                ' From here down, each place a one-digit value does not use is turned off, so the
                ' row shrinks to the single Ones picture that the 35-pixel width was set for.
                Tens.Visible = False
                ' Hundreds is turned on only by the branches for three or more characters.
                Hundreds.Visible = False
                ' Thousands is turned on only by the branches for four or more characters.
                Thousands.Visible = False
                ' TenThousands is turned on only by the branches for five or more characters.
                TenThousands.Visible = False
                ' HundredThousands is turned on only by the branches for six and seven characters.
                HundredThousands.Visible = False
                ' Millions is turned on only by the seven-character branch. Each branch from one
                ' to six characters turns it off, and the branch for longer strings leaves it as
                ' it was.
                Millions.Visible = False
                ' With a single digit there is only one place to fill, so the whole string is
                ' matched directly and no place counter is needed.
                Select Case StrIn
                    ' Each resource name ends in the same digit as the character it is matched to,
                    ' so New0 goes with "0" and New9 with "9". The picture reads as the number
                    ' only as long as that pairing holds.
                    Case "0"
                        Ones.BackgroundImage = My.Resources.Resources.New0
                    ' Select Case tests the cases in order and stops at the first equal one. The
                    ' ten strings all differ, so exactly one assignment runs for a digit.
                    Case "1"
                        Ones.BackgroundImage = My.Resources.Resources.New1
                    Case "2"
                        Ones.BackgroundImage = My.Resources.Resources.New2
                    Case "3"
                        Ones.BackgroundImage = My.Resources.Resources.New3
                    Case "4"
                        Ones.BackgroundImage = My.Resources.Resources.New4
                    Case "5"
                        Ones.BackgroundImage = My.Resources.Resources.New5
                    Case "6"
                        Ones.BackgroundImage = My.Resources.Resources.New6
                    Case "7"
                        Ones.BackgroundImage = My.Resources.Resources.New7
                    Case "8"
                        Ones.BackgroundImage = My.Resources.Resources.New8
                    Case "9"
                        ' Because this branch only ever receives the characters 0 to 9, the ten
                        ' cases cover every input it can get, and Ones is reassigned on every
                        ' one-digit call.
                        Ones.BackgroundImage = My.Resources.Resources.New9
                End Select
            ' Two digits show Tens and Ones only. The loop below fills them left to right, the
            ' same way as the longer branches.
            Case 2
                ' Ones is made visible in each branch from one to seven characters, so the
                ' rightmost picture is in the row for any value this control lays out.
                Ones.Visible = True
                ' Tens is made visible even when the first of the two characters is a minus sign.
                ' For -5 it shows whatever image it last held, next to the new 5 in Ones.
                Tens.Visible = True
                ' Hiding Hundreds and the places above it means a drop from three or more
                ' characters back to two leaves exactly two pictures in the row, matching the
                ' 70-pixel width.
                Hundreds.Visible = False
                Thousands.Visible = False
                TenThousands.Visible = False
                HundredThousands.Visible = False
                Millions.Visible = False
                ' Int16 is ample, since the counter never goes above seven or below zero.
                Dim Place As Int16 = 2
                ' Each character is one digit, read from the most significant end. Place
                ' starts at the digit count and drops by one per character, so it names the place
                ' the current character belongs to: 2 for Tens, 1 for Ones. For 47, "4" lands in
                ' Tens and "7" in Ones.
                For Each Num As Char In StrIn
                    ' A place with no matching branch is skipped. Because Place always starts
                    ' at the string length, every character here has a branch, from the highest
                    ' place down to Ones.
                    Select Case Place
                        ' Place equals 2 only on the first pass, so this case always receives the
                        ' first character. For a negative value that character is the sign, which
                        ' is why Tens can be left with its old image.
                        Case 2
                            ' Only the characters "0" to "9" pick an image. Any other character
                            ' leaves this place's current image in place.
                            Select Case Num
                                Case "0"
                                    ' Tens and Ones are both reassigned on every two-character
                                    ' call, even when their digit is the same as last time.
                                    Tens.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' Place reaches 1 only on the second and last pass, so the string's final
                        ' character lands here.
                        Case 1
                            ' This inner Select is the same ten-way mapping used for Tens,
                            ' differing only in the picture that receives the image. The mapping
                            ' is written out 28 times across the seven branches (1 + 2 + 3 + 4 + 5
                            ' + 6 + 7), so a change to the digit images has to be made in every
                            ' copy.
                            Select Case Num
                                Case "0"
                                    ' Ones receives its image on the last pass of the loop in each
                                    ' multi-digit branch, so it always ends up matching the final
                                    ' character of the string.
                                    Ones.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.Resources.New9
                            End Select
                    End Select
                    ' The decrement must come after the place is filled. If it ran first, every
                    ' digit would shift one place to the right and the most significant digit
                    ' would be lost.
                    Place = Place - 1
                Next
            ' Three digits fill Hundreds, Tens and Ones in that order. For 305, "3" goes to
            ' Hundreds, "0" to Tens and "5" to Ones.
            Case 3
                ' The three-character branch covers 100 to 999 and negative values from -10 to
                ' -99, with a width of 105 pixels.
                Ones.Visible = True
                Tens.Visible = True
                Hundreds.Visible = True
                Thousands.Visible = False
                TenThousands.Visible = False
                HundredThousands.Visible = False
                Millions.Visible = False
                ' Starts at 3 so the first character, the hundreds digit, lands in Hundreds.
                Dim Place As Int16 = 3
                ' For Each walks the string from first to last character, and the body runs once
                ' per character. With three characters Place goes 3, 2, 1 and is 0 after the last
                ' decrement.
                For Each Num As Char In StrIn
                    ' A negative two-digit value such as -42 also lands in this branch. Its sign
                    ' takes place 3, so Hundreds keeps its previous image while Tens gets the 4
                    ' and Ones gets the 2.
                    Select Case Place
                        ' This case only sees the first character, since Place equals 3 only
                        ' before the first decrement.
                        Case 3
                            Select Case Num
                                Case "0"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' The middle character can be "0" even though the leading one is never
                        ' zero for a non-negative value, so values such as 100 and 907 reach the
                        ' zero case here.
                        Case 2
                            Select Case Num
                                Case "0"
                                    Tens.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        Case 1
                            Select Case Num
                                Case "0"
                                    Ones.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.Resources.New9
                            End Select
                    End Select
                    ' After the third pass Place is 0, which matches no case. The loop has already
                    ' run out of characters by then, so that value is never tested.
                    Place = Place - 1
                Next
            ' Four digits add Thousands as the leftmost visible place.
            Case 4
                ' Four characters cover 1000 to 9999 and three-digit negative values such as -123,
                ' whose sign occupies the Thousands place. The width is 4 * 35 = 140 pixels.
                Ones.Visible = True
                Tens.Visible = True
                Hundreds.Visible = True
                ' When the value is negative, Thousands is shown with whatever image it held
                ' before, because the sign character gives it no new one.
                Thousands.Visible = True
                TenThousands.Visible = False
                HundredThousands.Visible = False
                Millions.Visible = False
                ' Starts at 4 so the leading character fills Thousands and the last fills Ones.
                Dim Place As Int16 = 4
                ' The loop runs four times and sets Thousands, Hundreds, Tens and Ones in that
                ' order. For 1000 it assigns New1 once and New0 three times.
                For Each Num As Char In StrIn
                    Select Case Place
                        ' For a negative value such as -123 the first character is the minus sign,
                        ' so no case below matches and Thousands receives nothing on this pass.
                        Case 4
                            Select Case Num
                                Case "0"
                                    Thousands.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Thousands.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Thousands.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Thousands.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Thousands.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Thousands.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Thousands.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Thousands.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Thousands.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Thousands.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' Hundreds receives the second character. For -123 that is "1", so the
                        ' digits of a negative value still line up with their true places after
                        ' the sign.
                        Case 3
                            Select Case Num
                                Case "0"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' Tens receives the third character. For 1000 and for -123 alike this is
                        ' the second-to-last character of the string.
                        Case 2
                            Select Case Num
                                Case "0"
                                    Tens.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        Case 1
                            Select Case Num
                                Case "0"
                                    Ones.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.Resources.New9
                            End Select
                    End Select
                    ' Place drops once per character, so during the four passes it takes only the
                    ' values 4 to 1, each of which names a real picture.
                    Place = Place - 1
                Next
            ' Five digits add TenThousands. For 40213 the places from left to right are 4, 0, 2,
            ' 1, 3.
            Case 5
                ' Five characters cover 10000 to 99999 and negative values from -1000 to -9999,
                ' giving a width of 5 * 35 = 175 pixels.
                Ones.Visible = True
                Tens.Visible = True
                Hundreds.Visible = True
                Thousands.Visible = True
                ' With TenThousands on, the four places to its right are on as well, so the
                ' visible pictures form one unbroken block of five against the right edge.
                TenThousands.Visible = True
                HundredThousands.Visible = False
                Millions.Visible = False
                ' Starts at 5 so the first character lands in TenThousands.
                Dim Place As Int16 = 5
                ' For 40213, the passes with Place 5, 4, 3, 2 and 1 assign New4, New0, New2, New1
                ' and New3 to TenThousands, Thousands, Hundreds, Tens and Ones.
                For Each Num As Char In StrIn
                    Select Case Place
                        ' Only the first pass reaches this case. Select Case matches by value, so
                        ' the order of the cases in the source does not affect which one runs.
                        Case 5
                            Select Case Num
                                Case "0"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' Thousands receives the second character. For 40213 that is "0", the case
                        ' where a zero sits inside the number.
                        Case 4
                            Select Case Num
                                Case "0"
                                    Thousands.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Thousands.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Thousands.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Thousands.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Thousands.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Thousands.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Thousands.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Thousands.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Thousands.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Thousands.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        Case 3
                            Select Case Num
                                Case "0"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' Tens receives the fourth character; in the five-character branch that is
                        ' one pass before the last.
                        Case 2
                            Select Case Num
                                Case "0"
                                    Tens.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        Case 1
                            Select Case Num
                                Case "0"
                                    Ones.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.Resources.New9
                            End Select
                    End Select
                    ' Place is declared inside this branch with a starting value, so it is set to
                    ' 5 again each time the branch runs, and no count is carried from one call to
                    ' the next.
                    Place = Place - 1
                Next
            ' Six digits show everything except Millions.
            Case 6
                ' Six characters cover 100000 to 999999 and negative values from -10000 to -99999,
                ' with a width of 6 * 35 = 210 pixels.
                Ones.Visible = True
                Tens.Visible = True
                Hundreds.Visible = True
                Thousands.Visible = True
                TenThousands.Visible = True
                HundredThousands.Visible = True
                ' A value that drops from seven characters to six loses its leftmost picture here,
                ' and the width set above has already shrunk by 35 pixels to match.
                Millions.Visible = False
                ' Starts at 6 so the first character lands in HundredThousands.
                Dim Place As Int16 = 6
                ' The loop assigns up to six images, one per visible place, from HundredThousands
                ' down to Ones.
                For Each Num As Char In StrIn
                    Select Case Place
                        ' For a negative value such as -12345 the sign falls on this first pass,
                        ' and HundredThousands keeps the image it held before.
                        Case 6
                            Select Case Num
                                Case "0"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' TenThousands receives the second character. For -12345 that is "1", the
                        ' leading digit after the sign.
                        Case 5
                            Select Case Num
                                Case "0"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        Case 4
                            Select Case Num
                                Case "0"
                                    Thousands.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Thousands.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Thousands.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Thousands.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Thousands.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Thousands.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Thousands.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Thousands.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Thousands.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Thousands.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' Hundreds receives the fourth character of six.
                        Case 3
                            Select Case Num
                                Case "0"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        Case 2
                            Select Case Num
                                Case "0"
                                    Tens.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        Case 1
                            Select Case Num
                                Case "0"
                                    Ones.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.Resources.New9
                            End Select
                    End Select
                    ' With six characters Place runs from 6 down to 1 and stops at 0 after the
                    ' sixth pass, when the string is exhausted.
                    Place = Place - 1
                Next
            ' Seven digits use every picture, so 9999999 is the largest value this control can
            ' show in full.
            Case 7
                ' Seven characters cover 1000000 to 9999999 and negative values from -100000 to
                ' -999999, the largest range of any branch.
                Ones.Visible = True
                Tens.Visible = True
                Hundreds.Visible = True
                Thousands.Visible = True
                TenThousands.Visible = True
                HundredThousands.Visible = True
                ' This is the one branch where every picture is visible. A stale image can show
                ' here only in Millions, and only when the first character is a minus sign.
                Millions.Visible = True
                ' Starts at 7 so the first character lands in Millions and the seventh in Ones.
                Dim Place As Int16 = 7
                ' The loop runs seven times. For 1234567 it sets Millions to New1,
                ' HundredThousands to New2, and so on down to Ones with New7.
                For Each Num As Char In StrIn
                    Select Case Place
                        ' The first pass, and only that one, reaches this case. For a negative
                        ' value such as -123456 the sign is handled here, and Millions gets no new
                        ' image.
                        Case 7
                            Select Case Num
                                Case "0"
                                    Millions.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Millions.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Millions.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Millions.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Millions.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Millions.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Millions.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Millions.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Millions.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Millions.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' HundredThousands receives the second character. For -123456 that is "1",
                        ' the leading digit after the sign.
                        Case 6
                            Select Case Num
                                Case "0"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    HundredThousands.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' TenThousands receives the third character; for 1234567 that is "3".
                        Case 5
                            Select Case Num
                                Case "0"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    TenThousands.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' Thousands receives the fourth character, the middle of the seven.
                        Case 4
                            Select Case Num
                                Case "0"
                                    Thousands.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Thousands.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Thousands.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Thousands.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Thousands.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Thousands.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Thousands.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Thousands.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Thousands.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Thousands.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' Hundreds receives the fifth character, three places from the right edge.
                        Case 3
                            Select Case Num
                                Case "0"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Hundreds.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' Tens receives the sixth character, one pass before Ones.
                        Case 2
                            Select Case Num
                                Case "0"
                                    Tens.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.Resources.New9
                            End Select
                        ' Place reaches 1 on the seventh and final pass, and Ones receives the
                        ' last character of the string.
                        Case 1
                            Select Case Num
                                Case "0"
                                    Ones.BackgroundImage = My.Resources.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.Resources.New9
                            End Select
                    End Select
                    ' After the seventh pass Place is 0, and the loop ends because the string has
                    ' no more characters. Place only chooses a picture; it never limits how many
                    ' times the loop runs.
                    Place = Place - 1
                Next
            ' Values of eight or more characters land here and change no picture or visibility.
            ' The width has already been set above, so 12345678 makes the control 8 * 35 = 280
            ' pixels wide while the pictures keep whatever they showed before.
            Case Else

        End Select


    End Sub
End Class
