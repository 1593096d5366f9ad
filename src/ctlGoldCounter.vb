''' <summary>
''' Shows GoldCount as up to seven digit pictures to the right of the gold icon. The digit slots are
''' docked Right and Ones was added last, so Ones takes the right edge and each higher place sits
''' one slot further left. A hidden docked control takes no space, so hiding the high places keeps
''' the shown digits packed against the right edge.
''' </summary>
Public Class ctlGoldCounter
    ''' <summary>
    ''' Running total. Assigning this field directly changes nothing on screen; only UpdateGoldCount
    ''' resizes the control and redraws the digits.
    ''' </summary>
    Public GoldCount As Integer = 0

    ''' <summary>
    ''' The digit slots have no image until the first UpdateGoldCount call, so until then the
    ''' control shows the icon beside seven blank slots at its designer width of 312.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.DoubleBuffered = True
        ' Double buffering with all painting done in WM_PAINT cuts flicker when the slot images
        ' change. SupportsTransparentBackColor must stay on because the designer sets BackColor to
        ' Transparent, and Windows Forms rejects a transparent BackColor without that style.
        Me.SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint, True)
        ' UpdateStyles applies the changed style bits to the window now rather than waiting for
        ' the handle to be recreated.
        Me.UpdateStyles()
    End Sub

    ''' <summary>
    ''' NewGold is an amount to add, not a new total, so a negative value lowers the total. It is
    ''' passed ByRef but never assigned, so the caller's variable keeps its value. The control is
    ''' resized and every visible digit redrawn on each call, even when NewGold is zero.
    ''' </summary>
    Public Sub UpdateGoldCount(ByRef NewGold As Integer)
        ' The addition runs before formatting, so the digits always show the new running total.
        ' With Visual Basic's default integer overflow checking, a sum past 2147483647 or below
        ' -2147483648 raises OverflowException here. That happens before the width or any slot
        ' changes, and GoldCount keeps its earlier value because the assignment never completes.
        GoldCount += NewGold
        ' This holds only the width of the digit area, 35 pixels per character; the icon's 64
        ' pixels are added separately. The width is applied even when the character count matches
        ' no branch below. A nine-digit total such as 123456789 sets the width to 64 + 315 = 379,
        ' while every slot keeps its visibility and image from the previous call.
        Dim WidthChange As Integer
        ' Everything below is driven from this string: its length picks the branch, sets the width
        ' and bounds the loop, and its characters pick the images. A negative total formats with a
        ' leading negative sign, so -5 yields two characters, the sign and the 5.
        Dim newGoldText As String
        ' For a total of zero or more, the text holds only the characters 0 to 9, most significant
        ' first, one character per digit slot.
        newGoldText = GoldCount.ToString
        ' Count here is the LINQ count of the string's characters. Each digit slot is 35 pixels
        ' wide, so a total of 4520 gives 4 characters and 140 pixels.
        WidthChange = newGoldText.Count * 35
        ' 64 is the width of the gold icon on the left. For 4520 the width is 64 + 140 = 204,
        ' which fits the icon plus the Thousands to Ones slots exactly, so no blank slot shows.
        Me.Width = 64 + WidthChange
        ' Each branch shows exactly as many slots as there are digits and hides every higher
        ' place, so images left in those slots by an earlier, longer total never appear.
        Select Case newGoldText.Count
            ' Totals 0 to 9 land here, and no negative total can, because a negative total always
            ' has its sign plus at least one digit. The control is then 64 + 35 = 99 pixels wide,
            ' the icon plus the Ones slot.
            Case 1
                ' Ones is set visible in each branch of this Select, so the right-most slot shows
                ' whenever the text has one to eight characters.
                Ones.Visible = True
                Tens.Visible = False
                Hundreds.Visible = False
                Thousands.Visible = False
                TenThousands.Visible = False
                HundredThousands.Visible = False
                ' Millions is hidden in every branch except the widest, so it appears only when
                ' the text has seven or eight characters.
                Millions.Visible = False

                ' With one digit the whole string is that digit, so it is matched without a loop.
                ' A character outside 0 to 9 matches no case, and the slot keeps whatever image it
                ' had before.
                Select Case newGoldText
                    ' A total of 0, reached for example by adding -7 to 7, gives the text "0", so
                    ' Ones gets New0. A zero total still shows one digit rather than an empty
                    ' counter.
                    Case "0"
                        Ones.BackgroundImage = My.Resources.New0
                    Case "1"
                        Ones.BackgroundImage = My.Resources.New1
                    Case "2"
                        Ones.BackgroundImage = My.Resources.New2
                    Case "3"
                        Ones.BackgroundImage = My.Resources.New3
                    Case "4"
                        Ones.BackgroundImage = My.Resources.New4
                    Case "5"
                        Ones.BackgroundImage = My.Resources.New5
                    Case "6"
                        Ones.BackgroundImage = My.Resources.New6
                    Case "7"
                        Ones.BackgroundImage = My.Resources.New7
                    Case "8"
                        Ones.BackgroundImage = My.Resources.New8
                    Case "9"
                        Ones.BackgroundImage = My.Resources.New9
                End Select
            ' Two characters cover the totals 10 to 99 and also -1 to -9, whose text is a sign
            ' followed by one digit. The width becomes 64 + 70 = 134.
            Case 2
                Ones.Visible = True
                ' Tens must be shown again here after a one-digit total hid it. Without this line,
                ' going from 9 to 10 would widen the control by 35 pixels while only Ones stayed
                ' visible.
                Tens.Visible = True
                Hundreds.Visible = False
                Thousands.Visible = False
                TenThousands.Visible = False
                HundredThousands.Visible = False
                Millions.Visible = False

                ' Each Case block of the outer Select is its own scope in Visual Basic. So
                ' goldChar and ctr are declared afresh in every branch and carry nothing over
                ' between branches or between calls.
                Dim goldChar As Char
                ' The loop walks the text from its most significant character, so ctr starts at
                ' the digit count and names the place of the current character: 2 is Tens and 1 is
                ' Ones. For 47, the 4 goes to Tens and the 7 to Ones.
                Dim ctr As Short = 2
                ' For Each over a String yields its Chars in order from index 0, which is the most
                ' significant place. The body therefore runs once per character, pairing each with
                ' the current ctr value.
                For Each goldChar In newGoldText
                    ' In this branch ctr takes 2 and then 1, so exactly one arm runs per character
                    ' and each of the two slots is written at most once per call.
                    Select Case ctr
                        ' Only the first character reaches this arm. For -5 that character is the
                        ' sign, which matches none of the digit arms, so Tens stays visible with
                        ' the image it last held.
                        Case 2
                            ' Each digit character selects the picture of the same digit, New0 to
                            ' New9; the same mapping repeats for every slot in the branches below.
                            Select Case goldChar
                                Case "0"
                                    Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.New9
                            End Select
                        ' The second character always comes here, so for 47 the 7 becomes the Ones
                        ' picture. For -5 it is the 5, the only digit drawn.
                        Case 1
                            Select Case goldChar
                                ' A total such as 40 ends in this arm, drawing New0 in Ones beside
                                ' New4 in Tens, so the trailing zero is shown rather than left
                                ' blank.
                                Case "0"
                                    Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' Stepping down after each character sends the next one to the place one slot
                    ' to the right.
                    ctr -= 1
                Next
            ' Three characters cover 100 to 999 and -10 to -99. The width becomes 64 + 105 = 169,
            ' and Thousands and every place above it are hidden.
            Case 3
                Ones.Visible = True
                Tens.Visible = True
                ' Going from 99 to 100 moves the text from two to three characters, and this line
                ' brings back the Hundreds slot that the two-digit branch had hidden.
                Hundreds.Visible = True
                Thousands.Visible = False
                TenThousands.Visible = False
                HundredThousands.Visible = False
                Millions.Visible = False

                Dim goldChar As Char
                ' Same walk for three digits, with 3 as Hundreds. For 305, the 3 goes to Hundreds,
                ' the 0 to Tens and the 5 to Ones.
                Dim ctr As Short = 3
                ' ctr steps 3, 2, 1 over the three characters and ends at 0. The loop stops
                ' because the string runs out, not because ctr reaches 0.
                For Each goldChar In newGoldText
                    Select Case ctr
                        ' For 305 this arm sees the 3 and gives Hundreds the New3 picture. For a
                        ' negative total such as -42, the sign arrives here instead and Hundreds
                        ' keeps its old image.
                        Case 3
                            Select Case goldChar
                                Case "0"
                                    Hundreds.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Hundreds.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Hundreds.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Hundreds.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Hundreds.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Hundreds.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Hundreds.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Hundreds.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Hundreds.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Hundreds.BackgroundImage = My.Resources.New9
                            End Select
                        ' This is the middle character. For 305 it is the 0, so Tens shows New0
                        ' and the inner zero is drawn.
                        Case 2
                            Select Case goldChar
                                Case "0"
                                    Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.New9
                            End Select
                        ' The last of the three characters goes to Ones. For -42 the 4 and 2 have
                        ' filled Tens and Ones by the end of the walk.
                        Case 1
                            Select Case goldChar
                                Case "0"
                                    Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' Stepping down after each character sends the next one to the place one slot
                    ' to the right.
                    ctr -= 1
                Next
            ' Four characters cover 1000 to 9999 and -100 to -999, with TenThousands,
            ' HundredThousands and Millions hidden.
            Case 4
                Ones.Visible = True
                Tens.Visible = True
                Hundreds.Visible = True
                ' Going from 999 to 1000 lengthens the text to four characters, and this line
                ' shows the Thousands slot again after the three-digit branch hid it.
                Thousands.Visible = True
                ' When a total shrinks, for example 12000 minus 3000 giving 9000, this hides the
                ' TenThousands slot that still holds the 1 from the earlier total.
                TenThousands.Visible = False
                HundredThousands.Visible = False
                Millions.Visible = False

                Dim goldChar As Char
                ' Four digits, with 4 as Thousands. For 4520 the slots get 4 in Thousands, 5 in
                ' Hundreds, 2 in Tens and 0 in Ones.
                Dim ctr As Short = 4
                For Each goldChar In newGoldText
                    Select Case ctr
                        ' The first of four characters comes here, so for 4520 Thousands gets
                        ' New4. For -512 it sees the sign and leaves Thousands unchanged.
                        Case 4
                            Select Case goldChar
                                Case "0"
                                    Thousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Thousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Thousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Thousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Thousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Thousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Thousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Thousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Thousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Thousands.BackgroundImage = My.Resources.New9
                            End Select
                        ' The second character arrives with ctr at 3, so for 4520 the 5 becomes
                        ' the Hundreds picture.
                        Case 3
                            Select Case goldChar
                                Case "0"
                                    Hundreds.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Hundreds.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Hundreds.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Hundreds.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Hundreds.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Hundreds.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Hundreds.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Hundreds.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Hundreds.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Hundreds.BackgroundImage = My.Resources.New9
                            End Select
                        ' The third character lands in Tens; for 4520 that is the 2.
                        Case 2
                            Select Case goldChar
                                Case "0"
                                    Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.New9
                            End Select
                        ' The fourth and last character lands in Ones, the 0 of 4520. ctr then
                        ' drops to 0 as the loop finishes.
                        Case 1
                            Select Case goldChar
                                Case "0"
                                    Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' Stepping down after each character sends the next one to the place one slot
                    ' to the right.
                    ctr -= 1
                Next
            ' Five characters cover 10000 to 99999 and -1000 to -9999. The width becomes 64 + 175
            ' = 239.
            Case 5
                Ones.Visible = True
                Tens.Visible = True
                Hundreds.Visible = True
                Thousands.Visible = True
                ' Crossing from 9999 to 10000 is the step that needs this line, since the
                ' four-digit branch left TenThousands hidden.
                TenThousands.Visible = True
                HundredThousands.Visible = False
                Millions.Visible = False

                Dim goldChar As Char
                ' Five digits, with 5 as TenThousands. For 12345, the 1 lands in TenThousands and
                ' the 5 in Ones.
                Dim ctr As Short = 5
                For Each goldChar In newGoldText
                    Select Case ctr
                        ' Only the first character reaches this arm; for 12345 that is the 1,
                        ' shown as New1 in TenThousands.
                        Case 5
                            Select Case goldChar
                                Case "0"
                                    TenThousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    TenThousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    TenThousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    TenThousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    TenThousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    TenThousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    TenThousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    TenThousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    TenThousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    TenThousands.BackgroundImage = My.Resources.New9
                            End Select
                        ' With ctr at 4, the second character fills Thousands; for 12345 that is
                        ' the 2.
                        Case 4
                            Select Case goldChar
                                Case "0"
                                    Thousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Thousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Thousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Thousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Thousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Thousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Thousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Thousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Thousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Thousands.BackgroundImage = My.Resources.New9
                            End Select
                        ' The third character of 12345, the 3, is drawn in Hundreds.
                        Case 3
                            Select Case goldChar
                                Case "0"
                                    Hundreds.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Hundreds.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Hundreds.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Hundreds.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Hundreds.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Hundreds.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Hundreds.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Hundreds.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Hundreds.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Hundreds.BackgroundImage = My.Resources.New9
                            End Select
                        ' The fourth character, the 4 of 12345, is drawn in Tens.
                        Case 2
                            Select Case goldChar
                                Case "0"
                                    Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.New9
                            End Select
                        ' The fifth and final character, the 5 of 12345, ends the walk in Ones.
                        Case 1
                            Select Case goldChar
                                Case "0"
                                    Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' Stepping down after each character sends the next one to the place one slot
                    ' to the right.
                    ctr -= 1
                Next
            ' Six characters cover 100000 to 999999 and -10000 to -99999. The width becomes 64 +
            ' 210 = 274, and only Millions stays hidden.
            Case 6
                Ones.Visible = True
                Tens.Visible = True
                Hundreds.Visible = True
                Thousands.Visible = True
                TenThousands.Visible = True
                ' HundredThousands is shown only by this branch and the widest one. Any shorter
                ' total hides it again on the next call.
                HundredThousands.Visible = True
                Millions.Visible = False

                Dim goldChar As Char
                ' Six digits, with 6 as HundredThousands. For 100000, the 1 lands in
                ' HundredThousands and the five zeros fill TenThousands down to Ones.
                Dim ctr As Short = 6
                ' Six characters are visited, so the arms below run in the order 6, 5, 4, 3, 2, 1,
                ' once each.
                For Each goldChar In newGoldText
                    Select Case ctr
                        ' For 100000 this arm receives the 1 and draws New1 in HundredThousands.
                        Case 6
                            Select Case goldChar
                                Case "0"
                                    HundredThousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    HundredThousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    HundredThousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    HundredThousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    HundredThousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    HundredThousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    HundredThousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    HundredThousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    HundredThousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    HundredThousands.BackgroundImage = My.Resources.New9
                            End Select
                        ' For 100000, each remaining arm from this one down to Ones receives a 0
                        ' and draws New0.
                        Case 5
                            Select Case goldChar
                                Case "0"
                                    TenThousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    TenThousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    TenThousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    TenThousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    TenThousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    TenThousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    TenThousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    TenThousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    TenThousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    TenThousands.BackgroundImage = My.Resources.New9
                            End Select
                        Case 4
                            Select Case goldChar
                                Case "0"
                                    Thousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Thousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Thousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Thousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Thousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Thousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Thousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Thousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Thousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Thousands.BackgroundImage = My.Resources.New9
                            End Select
                        Case 3
                            Select Case goldChar
                                Case "0"
                                    Hundreds.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Hundreds.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Hundreds.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Hundreds.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Hundreds.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Hundreds.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Hundreds.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Hundreds.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Hundreds.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Hundreds.BackgroundImage = My.Resources.New9
                            End Select
                        Case 2
                            Select Case goldChar
                                Case "0"
                                    Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.New9
                            End Select
                        ' This is the last of the six characters; after it ctr is 0 and the string
                        ' is exhausted.
                        Case 1
                            Select Case goldChar
                                Case "0"
                                    Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' Stepping down after each character sends the next one to the place one slot
                    ' to the right.
                    ctr -= 1
                Next
            ' Every slot is shown in this branch, so the control reaches its widest layout.
            Case 7, 8
                ' Seven characters cover 1000000 to 9999999 and -100000 to -999999, and the width
                ' is 64 + 245 = 309. Eight characters cover 10000000 to 99999999 and -1000000 to
                ' -9999999, and the width is 64 + 280 = 344, one slot wider than the seven slots.
                Ones.Visible = True
                Tens.Visible = True
                Hundreds.Visible = True
                Thousands.Visible = True
                TenThousands.Visible = True
                HundredThousands.Visible = True
                ' Millions is made visible only here. Every narrower branch hides it again once
                ' the text falls below seven characters.
                Millions.Visible = True

                ' ctr is a Short, and across all branches it stays between 0 and 7, well inside
                ' that type's range.
                Dim goldChar As Char
                ' ctr starts at 7, so the first character goes to Millions. For 1234567, the 1
                ' goes to Millions and the 7 to Ones, filling all seven slots.
                Dim ctr As Short = 7
                ' With eight characters ctr runs from 7 down to 0, and the eighth character meets
                ' a ctr of 0, which has no arm. For 12345678 the 1 goes to Millions, the 7 to
                ' Ones, and the 8 is not placed. For -1234567 the sign reaches Millions and
                ' matches nothing, and the final 7 is the unplaced character.
                For Each goldChar In newGoldText
                    Select Case ctr
                        ' For 1234567 the 1 lands here, in Millions, the left-most digit slot.
                        Case 7
                            Select Case goldChar
                                Case "0"
                                    Millions.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Millions.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Millions.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Millions.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Millions.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Millions.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Millions.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Millions.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Millions.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Millions.BackgroundImage = My.Resources.New9
                            End Select
                        ' The second character fills HundredThousands; for 1234567 that is the 2.
                        Case 6
                            Select Case goldChar
                                Case "0"
                                    HundredThousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    HundredThousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    HundredThousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    HundredThousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    HundredThousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    HundredThousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    HundredThousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    HundredThousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    HundredThousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    HundredThousands.BackgroundImage = My.Resources.New9
                            End Select
                        ' With ctr at 5, the third character, the 3 of 1234567, is drawn in
                        ' TenThousands.
                        Case 5
                            Select Case goldChar
                                Case "0"
                                    TenThousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    TenThousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    TenThousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    TenThousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    TenThousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    TenThousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    TenThousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    TenThousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    TenThousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    TenThousands.BackgroundImage = My.Resources.New9
                            End Select
                        ' The fourth character, the 4 of 1234567, is drawn in Thousands.
                        Case 4
                            Select Case goldChar
                                Case "0"
                                    Thousands.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Thousands.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Thousands.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Thousands.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Thousands.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Thousands.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Thousands.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Thousands.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Thousands.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Thousands.BackgroundImage = My.Resources.New9
                            End Select
                        ' The fifth character, the 5 of 1234567, is drawn in Hundreds.
                        Case 3
                            Select Case goldChar
                                Case "0"
                                    Hundreds.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Hundreds.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Hundreds.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Hundreds.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Hundreds.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Hundreds.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Hundreds.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Hundreds.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Hundreds.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Hundreds.BackgroundImage = My.Resources.New9
                            End Select
                        ' The sixth character, the 6 of 1234567, is drawn in Tens.
                        Case 2
                            Select Case goldChar
                                Case "0"
                                    Tens.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Tens.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Tens.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Tens.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Tens.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Tens.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Tens.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Tens.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Tens.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Tens.BackgroundImage = My.Resources.New9
                            End Select
                        ' For a seven-character text the seventh character ends here, so 1234567
                        ' finishes with New7 in Ones and every slot holding a fresh image.
                        Case 1
                            Select Case goldChar
                                Case "0"
                                    Ones.BackgroundImage = My.Resources.New0
                                Case "1"
                                    Ones.BackgroundImage = My.Resources.New1
                                Case "2"
                                    Ones.BackgroundImage = My.Resources.New2
                                Case "3"
                                    Ones.BackgroundImage = My.Resources.New3
                                Case "4"
                                    Ones.BackgroundImage = My.Resources.New4
                                Case "5"
                                    Ones.BackgroundImage = My.Resources.New5
                                Case "6"
                                    Ones.BackgroundImage = My.Resources.New6
                                Case "7"
                                    Ones.BackgroundImage = My.Resources.New7
                                Case "8"
                                    Ones.BackgroundImage = My.Resources.New8
                                Case "9"
                                    Ones.BackgroundImage = My.Resources.New9
                            End Select
                    End Select
                    ' Stepping down after each character sends the next one to the place one slot
                    ' to the right.
                    ctr -= 1
                Next

        End Select
    End Sub

  
End Class
