Imports System.Diagnostics
Imports System.IO

''' <summary>
''' Starts the registration server's stand-in on the tests' own port, with its own rows file, and
''' points the game's connection string at it.
''' </summary>
Public Class RegistrationServerFixture
    Implements IDisposable

    ''' <summary>
    ''' The server appends rows to this temp file, and Dispose deletes it.
    ''' </summary>
    Public ReadOnly RowsFile As String = Path.GetTempFileName()
    Private ReadOnly Server As Process

    Public Sub New()
        ' The game's connection string points at this port before the server is started.
        UseServerOn(14330)
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RegistrationServer.exe")
        ' The server is launched through the running test process's own executable, with the
        ' server's path, the port and the rows file as arguments.
        Server = Process.Start(New ProcessStartInfo(Process.GetCurrentProcess().MainModule.FileName, """" & exe & """ 14330 """ & RowsFile & """") With {.UseShellExecute = False})
        ' The loop polls every 100 ms, for about ten seconds in all, until a connection succeeds.
        ' If none does, the tests go on and fail at their first registration.
        For attempt As Integer = 1 To 100
            Try
                Using probe As New Net.Sockets.TcpClient("127.0.0.1", 14330)
                    Exit For
                End Using
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Shared Sub UseServerOn(ByVal port As Integer)
        ' Connect Timeout=2 keeps the offline test's failed connection short.
        Global.LorlaLor.My.Settings("RegistrationConnectionString") = "Data Source=127.0.0.1," & port & ";Initial Catalog=LorlaLor;User ID=lorlalor;Password=lorlalor;Connect Timeout=2;"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The server's accept loop never ends, so it is killed.
        Server.Kill()
        File.Delete(RowsFile)
    End Sub
End Class

Public Class RegistrationTests
    Implements IClassFixture(Of RegistrationServerFixture), IDisposable

    Private ReadOnly Server As RegistrationServerFixture
    Private ReadOnly Register As frmRegister

    Public Sub New(ByVal server As RegistrationServerFixture)
        Me.Server = server
        ' Registered is a shared setting, so each test starts with a registration form that is not
        ' yet registered.
        Global.LorlaLor.My.Settings.Registered = False
        Register = New frmRegister()
        Register.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        ' This restores the port, which the offline test changes.
        RegistrationServerFixture.UseServerOn(14330)
        Global.LorlaLor.My.Settings.Registered = False
    End Sub

    Private Function Rows() As String()
        Return File.ReadAllLines(Server.RowsFile)
    End Function

    <Fact>
    Public Sub ContinueStoresTheRegistrationAndOpensTheTitle()
        Register.txtFirst.Text = "Ada"
        Register.txtMiddle.Text = "B"
        Register.txtLast.Text = "O'Neil"
        Register.txtEmail.Text = "ada@example.org"
        ' All tests in the class share one fixture and rows file, so only the rows added after
        ' this count are compared.
        Dim before As Integer = Rows().Length
        Assert.Empty(MessagesShownBy(Sub() ClickOn(Register.btnGo)))
        ' The server joins the values after sp_executesql's statement and parameter list with
        ' tabs. The apostrophe must arrive unchanged.
        Assert.Equal({"Ada" & vbTab & "B" & vbTab & "O'Neil" & vbTab & "ada@example.org"}, Rows().Skip(before))
        Assert.True(Global.LorlaLor.My.Settings.Registered)
        Assert.True(IsOpen(GetType(frmStart)))
        Assert.False(IsOpen(GetType(frmRegister)))
    End Sub

    <Fact>
    Public Sub ContinueWithoutEmailAsksForItAndStoresNothing()
        Register.txtFirst.Text = "Ada"
        Dim before As Integer = Rows().Length
        Dim shown As List(Of String) = MessagesShownBy(Sub() ClickOn(Register.btnGo))
        Assert.Contains("You must enter an email address", Assert.Single(shown))
        Assert.Equal(before, Rows().Length)
        Assert.False(Global.LorlaLor.My.Settings.Registered)
        Assert.True(IsOpen(GetType(frmRegister)))
    End Sub

    <Fact>
    Public Sub ContinueWithTheServerDownShowsTheErrorAndStaysUnregistered()
        ' The first form is disposed so that IsOpen sees only the offline one. Nothing listens on
        ' 14331, so the connection fails within the timeout.
        Register.Dispose()
        RegistrationServerFixture.UseServerOn(14331)
        Dim offline As New frmRegister()
        offline.Show()
        offline.txtEmail.Text = "ada@example.org"
        Dim shown As List(Of String) = MessagesShownBy(Sub() ClickOn(offline.btnGo))
        Assert.NotEmpty(Assert.Single(shown))
        Assert.False(Global.LorlaLor.My.Settings.Registered)
        Assert.True(IsOpen(GetType(frmRegister)))
    End Sub

    <Fact>
    Public Sub SupportLinkLeavesTheRegistrationOpen()
        ' Clicking Label6 must not close the form.
        ClickOn(Register.Label6)
        Assert.True(IsOpen(GetType(frmRegister)))
    End Sub
End Class
