''' <summary>
''' Tests the title screen. Each test starts from the start form with its splash clicked away. The
''' tests check that Play opens the mode menu and sets Started, that the music box flips the shared
''' mute flag each click, and that clicking the rolling credits hides them and brings Play back.
''' </summary>
Public Class TitleScreenTests
    Implements IDisposable

    Private ReadOnly Title As frmStart

    ''' <summary>Opens the title screen and clicks the splash away, as a player may.</summary>
    Public Sub New()
        MuteAll = False
        Title = Global.LorlaLor.My.Forms.frmStart
        Title.Show()
        ClickOn(Title.LZSplash)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub PlayOpensTheModeMenuAndMarksTheGameStarted()
        ' Started is cleared first so the assert shows that Play sets it.
        Started = False
        ClickOn(Title.Play)
        Assert.True(Started)
        Assert.True(IsOpen(GetType(frmModeMenu)))
        Assert.False(IsOpen(GetType(frmStart)))
    End Sub

    <Fact>
    Public Sub OptionsMusicBoxMutesAndUnmutes()
        ClickOn(Title.Options)
        Assert.True(Title.OptionsPanel.Visible)
        ClickOn(Title.CtlCheckBox1.MusicSound)
        Assert.True(MuteAll)
        ClickOn(Title.CtlCheckBox1.MusicSound)
        Assert.False(MuteAll)
    End Sub

    <Fact>
    Public Sub ClickOnRollingCreditsBringsTheMenuBack()
        ClickOn(Title.Credits)
        ' The credits panel is checked only after a 100 millisecond wait.
        Wait(100)
        Assert.True(Title.CreditsPanel.Visible)
        Assert.False(Title.Play.Visible)
        ClickOn(Title.CreditsImage)
        Assert.False(Title.CreditsPanel.Visible)
        Assert.True(Title.Play.Visible)
    End Sub
End Class
