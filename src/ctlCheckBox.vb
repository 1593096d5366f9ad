''' <summary>
''' Two picture toggles bound to the shared FullScreenEnabled and MuteAll flags. Load copies each
''' flag into its picture, and each click flips the flag and swaps the check_on/check_off image.
''' Unmuting also starts the background track, while muting calls every EndMusic and EndAmbience
''' routine.
''' </summary>
Public Class ctlCheckBox
    Private Sub FullScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullScreen.Click
        If FullScreenEnabled Then
            FullScreen.BackgroundImage = My.Resources.check_off
            FullScreenEnabled = False
        Else
            FullScreen.BackgroundImage = My.Resources.check_on
            FullScreenEnabled = True
        End If
    End Sub
    ''' <summary>
    ''' A click on either the MusicSound picture or PictureBox1 toggles the music.
    ''' </summary>
    Private Sub Music_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusicSound.Click, PictureBox1.Click
        If MuteAll Then
            ' The track path is built from the current working directory, so it resolves only when
            ' the program runs from the folder that holds Assets.
            BackgroundMusic0(System.Environment.CurrentDirectory + "\Assets\Sound\Adventurer.mp3", -1500)
            MusicSound.BackgroundImage = My.Resources.check_on
            MuteAll = False
        Else
            Call EndMusic0()
            Call EndMusic1()
            Call EndMusic2()
            Call EndMusic3()
            Call EndMusic4()
            Call EndMusic5()
            Call EndMusic6()
            Call EndAmbience0()
            Call EndAmbience1()
            MusicSound.BackgroundImage = My.Resources.check_off
            MuteAll = True
        End If
    End Sub
    Private Sub ctlCheckBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MuteAll Then
            MusicSound.BackgroundImage = My.Resources.check_off
        Else
            MusicSound.BackgroundImage = My.Resources.check_on
        End If

        If FullScreenEnabled Then
            FullScreen.BackgroundImage = My.Resources.check_on
        Else
            FullScreen.BackgroundImage = My.Resources.check_off
        End If
    End Sub
End Class
