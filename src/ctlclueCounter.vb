''' <summary>
''' Shows an integer count as a row of digit images, using one child control per place value from
''' Ones up to Millions. The constructor switches the control to double-buffered, self-painted
''' drawing, and UpdateClueCount does all of the display work. UpdateClueCount stores the value in
''' ClueCount and turns it into decimal text. From the length of that text it sets the control's
''' width and picks which place controls are visible. It then walks the text from left to right,
''' counting the place down from the highest, and gives each place control one of the ten digit
''' images from My.Resources. The place controls keep whatever image and visibility they last had
''' until a later call overwrites them, so the display reflects ClueCount only after UpdateClueCount
''' has run.
''' </summary>
Public Class ctlclueCounter
    ''' <summary>
    ''' Writing this field directly changes nothing on screen. Only UpdateClueCount both stores the
    ''' value and redraws the digits. The starting value of 0 is not rendered by the constructor, so
    ''' width, visibility and images stay as the designer left them until the first UpdateClueCount
    ''' call.
    ''' </summary>
    Public ClueCount As Integer = 0
    ''' <summary>
    ''' InitializeComponent has to run before anything else here, because it creates the Ones
    ''' through Millions controls that UpdateClueCount later reads and writes. UpdateClueCount
    ''' should therefore not be called on an instance whose constructor has not finished.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Setting DoubleBuffered makes Windows Forms draw the control into an off-screen buffer
        ' first. When the digit images and width change, the control then repaints in one step
        ' instead of flickering through partly drawn states.
        Me.DoubleBuffered = True
        ' AllPaintingInWmPaint skips the separate background-erase message, and UserPaint makes
        ' the control paint itself. DoubleBuffer adds buffered painting on top of the
        ' DoubleBuffered property set above. SupportsTransparentBackColor lets the control accept
        ' a BackColor whose alpha is below 255, so a parent's background can show around the digit
        ' images. All four flags are turned on together by the single True argument.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or _
                    ControlStyles.UserPaint Or _
                    ControlStyles.DoubleBuffer Or _
                    ControlStyles.SupportsTransparentBackColor, True)
        ' UpdateStyles pushes the style bits set by SetStyle onto the control, so they take effect
        ' now and do not wait for the handle to be recreated.
        Me.UpdateStyles()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Recomputes the whole display from NewAmt on every call; nothing from the previous count is
    ''' used except images left on controls that no branch touches. NewAmt is passed ByRef but is
    ''' only read here, so the caller's variable comes back unchanged. The method sets properties on
    ''' child controls, so as with any Windows Forms control it belongs on the thread that created
    ''' the control.
    ''' </summary>
    Public Sub UpdateClueCount(ByRef NewAmt As Integer)
        ' The new amount is stored before the layout is worked out, so ClueCount changes even if
        ' no Case below matches.
        ClueCount = NewAmt
        ' StrCount is the single source for both the layout and the digits. Its length decides the
        ' width and the visible places, and its characters decide the images.
        Dim StrCount As String
        Dim StrLength As Integer
        ' x is the place index of the character being handled: 1 for Ones, 2 for Tens, up to 7 for
        ' Millions. It is reset to the character count at the start of each multi-character
        ' branch.
        Dim x As Int16
        ' Integer.ToString with no format gives plain decimal digits without group separators, so
        ' 1234567 becomes "1234567". A negative value gets a leading sign character, and that
        ' character counts toward the length below.
        StrCount = ClueCount.ToString
        ' Count here is the LINQ extension over the string's characters, so it equals the string
        ' length. It is always at least 1, because ToString of an Integer never returns an empty
        ' string.
        StrLength = StrCount.Count
        ' Each character is allotted 35 units of width. This multiplies the character count, not
        ' the numeric value.
        StrLength = StrLength * 35
        ' The width is set before the branch below is chosen, so it tracks the character count
        ' even when no branch matches. Worked numbers: 0 gives "0", 1 character, 94 + 35 = 129; 42
        ' gives 94 + 70 = 164; 1234567 gives 94 + 245 = 339.
        Me.Width = 94 + StrLength
        ' Branches exist only for 1 through 7 characters. Text of 8 or more characters, such as
        ' 10000000 or the 8-character "-1000000", matches no Case. In that case visibility and
        ' images stay exactly as a previous call left them, while the width above has already
        ' grown to 94 + 35 × 8 = 374.
        Select Case StrCount.Count
            ' One character means a value from 0 to 9. A lone minus sign cannot occur, since a
            ' negative value always has at least one digit after its sign.
            Case 1
                ' Only Ones is shown. Every higher place is hidden so that images left over from a
                ' longer earlier count do not remain on screen.
                Me.Ones.Visible = True
                Me.Tens.Visible = False
                Me.Hundreds.Visible = False
                Me.Thousands.Visible = False
                Me.TenThousands.Visible = False
                Me.HundredThousands.Visible = False
                ' Hidden controls keep their old BackgroundImage. If the count grows again, each
                ' newly shown place is overwritten by its branch before the repaint matters.
                Me.Millions.Visible = False
                ' With only one character there is no loop. The whole string is matched against
                ' each digit literal and the image goes straight to Ones.
                Select Case StrCount
                    ' Each digit string selects the resource image with the same digit in its
                    ' name, New0 to New9. The other nine branches repeat the same mapping.
                    Case "0"
                        Me.Ones.BackgroundImage = My.Resources.New0
                    Case "1"
                        Me.Ones.BackgroundImage = My.Resources.New1
                    Case "2"
                        Me.Ones.BackgroundImage = My.Resources.New2
                    Case "3"
                        Me.Ones.BackgroundImage = My.Resources.New3
                    Case "4"
                        Me.Ones.BackgroundImage = My.Resources.New4
                    Case "5"
                        Me.Ones.BackgroundImage = My.Resources.New5
                    Case "6"
                        Me.Ones.BackgroundImage = My.Resources.New6
                    Case "7"
                        Me.Ones.BackgroundImage = My.Resources.New7
                    Case "8"
                        Me.Ones.BackgroundImage = My.Resources.New8
                    Case "9"
                        Me.Ones.BackgroundImage = My.Resources.New9
                End Select
            ' Two characters cover 10 to 99, and also -1 to -9, whose sign takes the Tens place.
            Case 2
                ' Ones and Tens are shown and the five higher places are hidden, matching the two
                ' characters of text.
                Me.Ones.Visible = True
                Me.Tens.Visible = True
                Me.Hundreds.Visible = False
                Me.Thousands.Visible = False
                Me.TenThousands.Visible = False
                Me.HundredThousands.Visible = False
                Me.Millions.Visible = False
                ' Starting x at the character count means the first (leftmost) character lands on
                ' the highest shown place. Here that place is Tens.
                x = 2
                ' For Each visits the characters from left to right, most significant first, while
                ' x counts places down from 2 to 1.
                For Each c As Char In StrCount
                    ' x picks the target control, and the inner Select on c picks the image. A
                    ' character that is not 0–9, such as a minus sign, matches no inner Case, so
                    ' that place keeps whatever image it already had while still being visible.
                    Select Case x
                        ' Worked example: 47 gives "47". At x = 2, c = "4" sets Tens to New4. At x
                        ' = 1, c = "7" sets Ones to New7.
                        Case 2
                            Select Case c
                                Case "0"
                                    Me.Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Tens.BackgroundImage = My.Resources.New9
                            End Select
                        ' The rightmost character always reaches this case, because x has been
                        ' stepped down once for each character before it.
                        Case 1
                            Select Case c
                                Case "0"
                                    Me.Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' The decrement must come after the image is set, so the next character goes
                    ' to the next lower place. After the last character x is 0, and it is not read
                    ' again.
                    x = x - 1
                Next
            ' Three characters cover 100 to 999, and -10 to -99 with the sign in the Hundreds
            ' place.
            Case 3
                ' Ones, Tens and Hundreds are shown and the four higher places are hidden,
                ' matching the three characters of text.
                Me.Ones.Visible = True
                Me.Tens.Visible = True
                Me.Hundreds.Visible = True
                Me.Thousands.Visible = False
                Me.TenThousands.Visible = False
                Me.HundredThousands.Visible = False
                Me.Millions.Visible = False
                ' Worked example: 305 gives "305". At x = 3, "3" sets Hundreds to New3. At x = 2,
                ' "0" sets Tens to New0. At x = 1, "5" sets Ones to New5. The width is 94 + 105 =
                ' 199.
                x = 3
                ' Same left-to-right walk as in the two-character branch, now over three places.
                For Each c As Char In StrCount
                    Select Case x
                        ' The leftmost character always lands here, because x begins at 3.
                        Case 3
                            Select Case c
                                Case "0"
                                    Me.Hundreds.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Hundreds.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Hundreds.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Hundreds.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Hundreds.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Hundreds.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Hundreds.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Hundreds.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Hundreds.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Hundreds.BackgroundImage = My.Resources.New9
                            End Select
                        Case 2
                            Select Case c
                                Case "0"
                                    Me.Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Tens.BackgroundImage = My.Resources.New9
                            End Select
                        Case 1
                            Select Case c
                                Case "0"
                                    Me.Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' After the third character x reaches 0, which ends the mapping for this
                    ' branch.
                    x = x - 1
                Next
            ' Four characters cover 1000 to 9999, and -100 to -999.
            Case 4
                ' Places up to Thousands are shown and TenThousands, HundredThousands and Millions
                ' are hidden.
                Me.Ones.Visible = True
                Me.Tens.Visible = True
                Me.Hundreds.Visible = True
                Me.Thousands.Visible = True
                Me.TenThousands.Visible = False
                Me.HundredThousands.Visible = False
                Me.Millions.Visible = False
                ' Worked example: 2048. At x = 4, "2" sets Thousands to New2. At x = 3, "0" sets
                ' Hundreds to New0. At x = 2, "4" sets Tens to New4. At x = 1, "8" sets Ones to
                ' New8. The width is 94 + 140 = 234.
                x = 4
                For Each c As Char In StrCount
                    Select Case x
                        ' Only the first character of the four-character text reaches the
                        ' Thousands mapping.
                        Case 4
                            Select Case c
                                Case "0"
                                    Me.Thousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Thousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Thousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Thousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Thousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Thousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Thousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Thousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Thousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Thousands.BackgroundImage = My.Resources.New9
                            End Select
                        ' The second character lands on Hundreds, because x was stepped down once
                        ' after the first.
                        Case 3
                            Select Case c
                                Case "0"
                                    Me.Hundreds.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Hundreds.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Hundreds.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Hundreds.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Hundreds.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Hundreds.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Hundreds.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Hundreds.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Hundreds.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Hundreds.BackgroundImage = My.Resources.New9
                            End Select
                        Case 2
                            Select Case c
                                Case "0"
                                    Me.Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Tens.BackgroundImage = My.Resources.New9
                            End Select
                        Case 1
                            Select Case c
                                Case "0"
                                    Me.Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' Each pass moves one place lower. Four passes take x from 4 down to 0.
                    x = x - 1
                Next
            ' Five characters cover 10000 to 99999, and also -1000 to -9999. For those negatives
            ' the sign falls on TenThousands: that place is shown but keeps its previous image,
            ' because no inner Case matches the sign.
            Case 5
                ' Ones through TenThousands are shown and the two highest places are hidden,
                ' matching five characters.
                Me.Ones.Visible = True
                Me.Tens.Visible = True
                Me.Hundreds.Visible = True
                Me.Thousands.Visible = True
                Me.TenThousands.Visible = True
                Me.HundredThousands.Visible = False
                Me.Millions.Visible = False
                ' Worked example: 50321. At x = 5, "5" sets TenThousands to New5. Then "0" sets
                ' Thousands, "3" sets Hundreds, "2" sets Tens and "1" sets Ones to their matching
                ' images. The width is 94 + 175 = 269.
                x = 5
                For Each c As Char In StrCount
                    Select Case x
                        ' Only the leftmost of the five characters reaches the TenThousands
                        ' mapping.
                        Case 5
                            Select Case c
                                Case "0"
                                    Me.TenThousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.TenThousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.TenThousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.TenThousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.TenThousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.TenThousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.TenThousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.TenThousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.TenThousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.TenThousands.BackgroundImage = My.Resources.New9
                            End Select
                        ' The second character of five lands on Thousands.
                        Case 4
                            Select Case c
                                Case "0"
                                    Me.Thousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Thousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Thousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Thousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Thousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Thousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Thousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Thousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Thousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Thousands.BackgroundImage = My.Resources.New9
                            End Select
                        Case 3
                            Select Case c
                                Case "0"
                                    Me.Hundreds.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Hundreds.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Hundreds.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Hundreds.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Hundreds.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Hundreds.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Hundreds.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Hundreds.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Hundreds.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Hundreds.BackgroundImage = My.Resources.New9
                            End Select
                        Case 2
                            Select Case c
                                Case "0"
                                    Me.Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Tens.BackgroundImage = My.Resources.New9
                            End Select
                        Case 1
                            Select Case c
                                Case "0"
                                    Me.Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' Five decrements take x from 5 to 0, one for each character.
                    x = x - 1
                Next
            ' Six characters cover 100000 to 999999, and -10000 to -99999.
            Case 6
                ' Every place except Millions is shown, matching six characters.
                Me.Ones.Visible = True
                Me.Tens.Visible = True
                Me.Hundreds.Visible = True
                Me.Thousands.Visible = True
                Me.TenThousands.Visible = True
                Me.HundredThousands.Visible = True
                Me.Millions.Visible = False
                ' Worked example: 999999. Each of the six characters is "9", so the places from
                ' HundredThousands down to Ones all get New9. The width is 94 + 210 = 304.
                x = 6
                For Each c As Char In StrCount
                    Select Case x
                        ' Only the first of the six characters reaches HundredThousands.
                        Case 6
                            Select Case c
                                Case "0"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New9
                            End Select
                        ' The second character of six lands on TenThousands.
                        Case 5
                            Select Case c
                                Case "0"
                                    Me.TenThousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.TenThousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.TenThousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.TenThousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.TenThousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.TenThousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.TenThousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.TenThousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.TenThousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.TenThousands.BackgroundImage = My.Resources.New9
                            End Select
                        Case 4
                            Select Case c
                                Case "0"
                                    Me.Thousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Thousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Thousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Thousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Thousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Thousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Thousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Thousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Thousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Thousands.BackgroundImage = My.Resources.New9
                            End Select
                        Case 3
                            Select Case c
                                Case "0"
                                    Me.Hundreds.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Hundreds.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Hundreds.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Hundreds.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Hundreds.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Hundreds.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Hundreds.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Hundreds.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Hundreds.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Hundreds.BackgroundImage = My.Resources.New9
                            End Select
                        Case 2
                            Select Case c
                                Case "0"
                                    Me.Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Tens.BackgroundImage = My.Resources.New9
                            End Select
                        Case 1
                            Select Case c
                                Case "0"
                                    Me.Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' Six decrements take x from 6 to 0.
                    x = x - 1
                Next
            ' Seven characters cover 1000000 to 9999999, and -100000 to -999999. This is the
            ' widest layout handled; one more character falls outside every Case above.
            Case 7
                Me.Ones.Visible = True
                Me.Tens.Visible = True
                Me.Hundreds.Visible = True
                Me.Thousands.Visible = True
                Me.TenThousands.Visible = True
                Me.HundredThousands.Visible = True
                ' All seven place controls are shown. No branch hides anything, since there is no
                ' higher place.
                Me.Millions.Visible = True
                ' Worked example: 1234567. At x = 7, "1" sets Millions to New1. Then each
                ' following character steps one place lower, down to "7" setting Ones to New7. The
                ' width is 94 + 245 = 339.
                x = 7
                ' The loop runs exactly seven times here, once per character, and x runs from 7
                ' down to 1.
                For Each c As Char In StrCount
                    Select Case x
                        ' Only the leftmost character reaches the Millions mapping.
                        Case 7
                            Select Case c
                                Case "0"
                                    Me.Millions.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Millions.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Millions.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Millions.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Millions.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Millions.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Millions.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Millions.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Millions.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Millions.BackgroundImage = My.Resources.New9
                            End Select
                        ' The second character of seven lands on HundredThousands.
                        Case 6
                            Select Case c
                                Case "0"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.HundredThousands.BackgroundImage = My.Resources.New9
                            End Select
                        Case 5
                            Select Case c
                                Case "0"
                                    Me.TenThousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.TenThousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.TenThousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.TenThousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.TenThousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.TenThousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.TenThousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.TenThousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.TenThousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.TenThousands.BackgroundImage = My.Resources.New9
                            End Select
                        Case 4
                            Select Case c
                                Case "0"
                                    Me.Thousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Thousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Thousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Thousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Thousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Thousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Thousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Thousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Thousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Thousands.BackgroundImage = My.Resources.New9
                            End Select
                        Case 3
                            Select Case c
                                Case "0"
                                    Me.Hundreds.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Hundreds.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Hundreds.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Hundreds.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Hundreds.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Hundreds.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Hundreds.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Hundreds.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Hundreds.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Hundreds.BackgroundImage = My.Resources.New9
                            End Select
                        Case 2
                            Select Case c
                                Case "0"
                                    Me.Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Tens.BackgroundImage = My.Resources.New9
                            End Select
                        ' The seventh and last character always reaches Ones, the lowest place.
                        Case 1
                            Select Case c
                                Case "0"
                                    Me.Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Me.Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Me.Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Me.Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Me.Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Me.Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Me.Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Me.Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Me.Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Me.Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' This final decrement leaves x at 0 after the seventh character. The method
                    ' then ends without repainting explicitly, leaving the redraw to the property
                    ' changes on the child controls.
                    x = x - 1
                Next
        End Select
    End Sub

End Class
