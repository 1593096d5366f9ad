Imports System.Reflection

''' <summary>
''' Drives the game's forms as a player would: a click goes through the control's own Click
''' event, so it reaches the handlers the forms wire with Handles.
''' </summary>
Friend Module GameUi
    Friend Sub ClickOn(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Lets the forms' timers run for the given time.</summary>
    Friend Sub Wait(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the action and answers every message box it shows with its default button; returns
    ''' the messages in the order shown.
    ''' </summary>
    Friend Function MessagesShownBy(ByVal action As Action) As List(Of String)
        Dim messages As New List(Of String)
        Dim answerer As New Timer With {.Interval = 50}
        AddHandler answerer.Tick, Sub()
                                      For Each openForm As Form In New ArrayList(Application.OpenForms)
                                          If openForm.GetType().Name = "MessageBoxForm" Then
                                              messages.Add(CStr(openForm.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(openForm)))
                                              openForm.Close()
                                          End If
                                      Next
                                  End Sub
        answerer.Start()
        action()
        answerer.Dispose()
        Return messages
    End Function

    ''' <summary>Runs one tick of a form's timer, as if its interval had passed.</summary>
    Friend Sub Tick(ByVal timer As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(timer, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>A timer of a form, by its name in the designer.</summary>
    Friend Function TimerOf(ByVal owner As Form, ByVal name As String) As Timer
        Return CType(owner.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(owner), Timer)
    End Function

    ''' <summary>A control of a form, by its name in the designer.</summary>
    Friend Function Part(ByVal owner As Control, ByVal name As String) As Control
        Return owner.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Moves the mouse over a point of the form.</summary>
    Friend Sub Hover(ByVal target As Control, ByVal where As Drawing.Point)
        GetType(Control).GetMethod("OnMouseMove", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {New MouseEventArgs(MouseButtons.None, 0, where.X, where.Y, 0)})
    End Sub

    Friend Function ShownForm(Of T As Form)() As T
        For Each openForm As Form In Application.OpenForms
            If TypeOf openForm Is T AndAlso openForm.Visible Then Return CType(openForm, T)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The answer to the problem a form shows, worked out from its value and sign labels, by name.
    ''' A third addend counts while it is shown.
    ''' </summary>
    Friend Function ShownAnswer(ByVal owner As Form, ByVal value1Name As String, ByVal value2Name As String, ByVal signName As String, Optional ByVal value3Name As String = Nothing) As Long
        Dim value1 As Long = CLng(Part(owner, value1Name).Text)
        Dim value2 As Long = CLng(Part(owner, value2Name).Text)
        Select Case Part(owner, signName).Text
            Case "+"
                Dim value3 As Control = If(value3Name Is Nothing, Nothing, Part(owner, value3Name))
                Return value1 + value2 + If(value3 IsNot Nothing AndAlso value3.Visible, CLng(value3.Text), 0)
            Case "-"
                Return value2 - value1
            Case Else
                Return value2 * value1
        End Select
    End Function

    ''' <summary>Presses a key on a form, as its KeyDown handler sees it.</summary>
    Friend Sub PressKey(ByVal target As Form, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Where SaveToFile writes its reports.</summary>
    Friend ReadOnly ReportsFolder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "LorlaLor")

    ''' <summary>The report SaveToFile wrote for a player, read back.</summary>
    Friend Function ReportOf(ByVal playerName As String) As String
        Return IO.File.ReadAllText(IO.Directory.GetFiles(ReportsFolder, "Name_" & playerName & "_*.html").Single())
    End Function

    ''' <summary>How many problems a report lists under one of its headings.</summary>
    Friend Function ListedUnder(ByVal report As String, ByVal heading As String) As Integer
        Return Text.RegularExpressions.Regex.Match(report, heading & "</font></b>((<br>[^<]+)*)").Groups(2).Captures.Count
    End Function

    Friend Function IsOpen(ByVal formType As Type) As Boolean
        For Each openForm As Form In Application.OpenForms
            If openForm.GetType() Is formType AndAlso openForm.Visible Then Return True
        Next
        Return False
    End Function

    ''' <summary>Closes every form left open, so each test starts with none.</summary>
    Friend Sub CloseAll()
        For Each openForm As Form In New ArrayList(Application.OpenForms)
            openForm.Dispose()
        Next
        Application.DoEvents()
    End Sub
End Module
