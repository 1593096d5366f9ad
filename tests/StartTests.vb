Imports System.Reflection

Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' Registered is a shared setting, so it is reset after each test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        Global.LorlaLor.My.Settings.Registered = False
    End Sub

    Private Function MainFormAtStart() As Form
        Dim app As New Global.LorlaLor.My.MyApplication()
        ' Invoking OnCreateMainForm sets the main form just as startup would, without running the
        ' application. The form is then read from the base class's non-public MainForm property.
        GetType(Global.LorlaLor.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Return CType(GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app), Form)
    End Function

    <Fact>
    Public Sub StartOpensRegistrationUntilRegisteredThenTitle()
        Global.LorlaLor.My.Settings.Registered = False
        Assert.IsType(Of frmRegister)(MainFormAtStart())
        Global.LorlaLor.My.Settings.Registered = True
        Assert.IsType(Of frmStart)(MainFormAtStart())
    End Sub

    <Fact>
    Public Sub RandomStringDrawsOnlyFromTheGivenLettersAndNumbers()
        Dim key As String = RandomString(40)
        Assert.Equal(40, key.Length)
        Assert.Matches("^[a-zA-Z_0-9]+$", key)
        ' Two 40-character draws are expected to differ. A match by chance is vanishingly
        ' unlikely.
        Assert.NotEqual(key, RandomString(40))
    End Sub
End Class
