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
