' Plays looping background music and ambience, plus one-shot sound effects, through DirectX
' AudioVideoPlayback Audio objects held in module-level slots. Each numbered music or ambience
' slot has a start routine that disposes whatever the slot holds, creates a new Audio that begins
' playing at once, and hooks an Ending handler that rewinds that same slot so the track loops. The
' matching end routine disposes the slot and sets it to Nothing, which is how later calls tell an
' empty slot from an occupied one. SoundEffect creates a separate Audio for each call, while
' SoundEffect2 reuses a single private slot. Each public method catches its own exceptions and
' shows the message in a message box instead of passing it to the caller.
Option Explicit On
Option Strict On
Imports Microsoft.DirectX.AudioVideoPlayback
Module modSound
    ''' <summary>
    ''' Seven independent music slots, each Nothing when empty and otherwise holding a playing or
    ''' finished Audio. Nothing ties a slot to a particular track, so callers choose which slot each
    ''' tune uses and which slots to stop.
    ''' </summary>
    Public MusicObject0 As Audio = Nothing
    Public MusicObject1 As Audio = Nothing
    Public MusicObject2 As Audio = Nothing
    Public MusicObject3 As Audio = Nothing
    Public MusicObject4 As Audio = Nothing
    Public MusicObject5 As Audio = Nothing
    Public MusicObject6 As Audio = Nothing
    ''' <summary>
    ''' Two ambience slots, managed the same way as the music slots but not stopped by EndAllMusic.
    ''' </summary>
    Public AmbienceObject0 As Audio = Nothing
    Public AmbienceObject1 As Audio = Nothing
    ''' <summary>
    ''' Module-private slot for SoundEffect2; only one effect is held here at a time, and it stays
    ''' after it finishes playing until a later call replaces it.
    ''' </summary>
    Dim SoundEffectObject2 As Audio = Nothing
    ''' <summary>
    ''' Stops music slots 0 through 6 in order. Each EndMusic call catches its own errors, so a
    ''' failing slot shows a message and the remaining slots are still stopped. Ambience slots and
    ''' sound effects keep playing.
    ''' </summary>
    Public Sub EndAllMusic()
        Dim exp As Exception
        Try
            EndMusic0()
            EndMusic1()
            EndMusic2()
            EndMusic3()
            EndMusic4()
            EndMusic5()
            EndMusic6()
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    Public Sub BackgroundMusic0(ByVal SoundFilePath As String, ByVal Volume As Integer)
        Dim exp As Exception
        Try
            ' The Ending handler is attached before the volume is set, and it is what makes the
            ' track repeat. A track already in the slot is stopped first. If the constructor fails,
            ' for example because the file is missing, the slot stays empty and the error is shown.
            EndMusic0()
            ' The second Audio argument makes the object start playing as soon as it is loaded.
            ' Volume uses the library's scale of hundredths of a decibel, where 0 is full volume
            ' and -10000 is silence, so a caller passing -1000 hears the track 10 dB quieter.
            MusicObject0 = New Audio(SoundFilePath, True) : AddHandler MusicObject0.Ending, AddressOf MusicEnds0 : MusicObject0.Volume = Volume
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Handles Ending for slot 0 by seeking back to the start. It reads the field rather than
    ''' sender, so it acts on whatever slot 0 holds at that moment; if the slot has been emptied,
    ''' the null reference is caught and shown as a message.
    ''' </summary>
    Public Sub MusicEnds0(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim exp As Exception
        Try
            MusicObject0.CurrentPosition = 0
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Disposes the Audio in slot 0 and clears the field. On an empty slot it does nothing, so it
    ''' may be called any number of times. If Dispose throws, the field keeps its old reference
    ''' because the assignment to Nothing is skipped.
    ''' </summary>
    Public Sub EndMusic0()
        Dim exp As Exception
        Try
            If (MusicObject0 Is Nothing) = False Then
                MusicObject0.Dispose()
                MusicObject0 = Nothing
            End If
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same stop, load, loop and volume steps as slot 0, acting on slot 1. Slots 2 to 6 and both
    ''' ambience slots repeat this pattern, each with its own field and handler.
    ''' </summary>
    Public Sub BackgroundMusic1(ByVal SoundFilePath As String, ByVal Volume As Integer)
        Dim exp As Exception
        Try
            EndMusic1()
            MusicObject1 = New Audio(SoundFilePath, True) : AddHandler MusicObject1.Ending, AddressOf MusicEnds1 : MusicObject1.Volume = Volume
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rewinds slot 1 only; each slot needs its own handler because the handler reads a fixed
    ''' field, not sender.
    ''' </summary>
    Public Sub MusicEnds1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim exp As Exception
        Try
            MusicObject1.CurrentPosition = 0
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    Public Sub EndMusic1()
        Dim exp As Exception
        Try
            If (MusicObject1 Is Nothing) = False Then
                MusicObject1.Dispose()
                MusicObject1 = Nothing
            End If
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub BackgroundMusic2(ByVal SoundFilePath As String, ByVal Volume As Integer)
        Dim exp As Exception
        Try
            EndMusic2()
            MusicObject2 = New Audio(SoundFilePath, True) : AddHandler MusicObject2.Ending, AddressOf MusicEnds2 : MusicObject2.Volume = Volume
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    Public Sub MusicEnds2(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim exp As Exception
        Try
            MusicObject2.CurrentPosition = 0
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    Public Sub EndMusic2()
        Dim exp As Exception
        Try
            If (MusicObject2 Is Nothing) = False Then
                MusicObject2.Dispose()
                MusicObject2 = Nothing
            End If
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub BackgroundMusic3(ByVal SoundFilePath As String, ByVal Volume As Integer)
        Dim exp As Exception
        Try
            EndMusic3()
            MusicObject3 = New Audio(SoundFilePath, True) : AddHandler MusicObject3.Ending, AddressOf MusicEnds3 : MusicObject3.Volume = Volume
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub MusicEnds3(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim exp As Exception
        Try
            MusicObject3.CurrentPosition = 0
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    Public Sub EndMusic3()
        Dim exp As Exception
        Try
            If (MusicObject3 Is Nothing) = False Then
                MusicObject3.Dispose()
                MusicObject3 = Nothing
            End If
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub BackgroundMusic4(ByVal SoundFilePath As String, ByVal Volume As Integer)
        Dim exp As Exception
        Try
            EndMusic4()
            MusicObject4 = New Audio(SoundFilePath, True) : AddHandler MusicObject4.Ending, AddressOf MusicEnds4 : MusicObject4.Volume = Volume
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub MusicEnds4(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim exp As Exception
        Try
            MusicObject4.CurrentPosition = 0
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub EndMusic4()
        Dim exp As Exception
        Try
            If (MusicObject4 Is Nothing) = False Then
                MusicObject4.Dispose()
                MusicObject4 = Nothing
            End If
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub BackgroundMusic5(ByVal SoundFilePath As String, ByVal Volume As Integer)
        Dim exp As Exception
        Try
            EndMusic5()
            MusicObject5 = New Audio(SoundFilePath, True) : AddHandler MusicObject5.Ending, AddressOf MusicEnds5 : MusicObject5.Volume = Volume
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub MusicEnds5(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim exc As Exception
        Try
            MusicObject5.CurrentPosition = 0
        Catch exc
            MessageBox.Show(exc.Message)
        End Try
    End Sub

    Public Sub EndMusic5()
        Dim exp As Exception
        Try
            If (MusicObject5 Is Nothing) = False Then
                MusicObject5.Dispose()
                MusicObject5 = Nothing
            End If
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub BackgroundMusic6(ByVal SoundFilePath As String, ByVal Volume As Integer)
        Dim exp As Exception
        Try
            EndMusic6()
            MusicObject6 = New Audio(SoundFilePath, True) : AddHandler MusicObject6.Ending, AddressOf MusicEnds6 : MusicObject6.Volume = Volume
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    Public Sub MusicEnds6(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim exp As Exception
        Try
            MusicObject6.CurrentPosition = 0
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    Public Sub EndMusic6()
        Dim exp As Exception
        Try
            If (MusicObject6 Is Nothing) = False Then
                MusicObject6.Dispose()
                MusicObject6 = Nothing
            End If
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Ambience slot 0 loops like the music slots, but only EndAmbience0 stops it; EndAllMusic
    ''' never does.
    ''' </summary>
    Public Sub BackgroundAmbience0(ByVal SoundFilePath As String, ByVal Volume As Integer)
        Dim exp As Exception
        Try
            EndAmbience0()
            AmbienceObject0 = New Audio(SoundFilePath, True) : AddHandler AmbienceObject0.Ending, AddressOf AmbienceEnds0 : AmbienceObject0.Volume = Volume
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    Public Sub AmbienceEnds0(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim exp As Exception
        Try
            AmbienceObject0.CurrentPosition = 0
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    Public Sub EndAmbience0()
        Dim exp As Exception
        Try
            If (AmbienceObject0 Is Nothing) = False Then
                AmbienceObject0.Dispose()
                AmbienceObject0 = Nothing
            End If
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub BackgroundAmbience1(ByVal SoundFilePath As String, ByVal Volume As Integer)
        Dim exp As Exception
        Try
            EndAmbience1()
            AmbienceObject1 = New Audio(SoundFilePath, True) : AddHandler AmbienceObject1.Ending, AddressOf AmbienceEnds1 : AmbienceObject1.Volume = Volume
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub AmbienceEnds1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim exp As Exception
        Try
            AmbienceObject1.CurrentPosition = 0
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    Public Sub EndAmbience1()
        Dim exp As Exception
        Try
            If (AmbienceObject1 Is Nothing) = False Then
                AmbienceObject1.Dispose()
                AmbienceObject1 = Nothing
            End If
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    Public Sub SoundEffect(ByVal SoundFilePath As String, ByVal Volume As Integer)
        Dim exp As Exception
        Try
            ' A new local Audio per call, so several effects can overlap. The module keeps no
            ' reference to it, so it cannot be stopped early from here.
            Dim SoundEffectObject As Audio
            SoundEffectObject = New Audio(SoundFilePath, True)
            ' The handler casts sender back to Audio and disposes it. Each effect therefore
            ' releases its own resources when playback ends, without needing a field to find it.
            AddHandler SoundEffectObject.Ending, Sub(Effect As Object, Args As EventArgs) CType(Effect, Audio).Dispose()
            SoundEffectObject.Volume = Volume
            Do While SoundEffectObject.CurrentPosition = SoundEffectObject.Duration
                'Sleep for the duration of the audio effect.
                System.Threading.Thread.Sleep(CInt(SoundEffectObject.Duration * 1000))
                SoundEffectObject.Dispose()
                SoundEffectObject = Nothing
                Exit Do
            Loop
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Plays an effect in the single shared slot and cuts off any effect still playing there, so at
    ''' most one SoundEffect2 sound is heard at a time.
    ''' </summary>
    Public Sub SoundEffect2(ByVal SoundFilePath As String, ByVal Volume As Integer)
        Dim exp As Exception
        Try
            If (SoundEffectObject2 Is Nothing) = False Then SoundEffectObject2.Dispose()
            ' No Ending handler is attached, so the finished Audio stays in the field until the
            ' next SoundEffect2 call disposes it.
            SoundEffectObject2 = New Audio(SoundFilePath, True) : SoundEffectObject2.Volume = Volume
            Do While SoundEffectObject2.CurrentPosition = SoundEffectObject2.Duration
                'Sleep for the duration of the audio effect.
                System.Threading.Thread.Sleep(CInt(SoundEffectObject2.Duration * 1000))
                SoundEffectObject2.Dispose()
                SoundEffectObject2 = Nothing
                Exit Do
            Loop


        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
    
    ''' <summary>
    ''' Seeks the current shared effect to its end, which stops it being heard without disposing it.
    ''' The object stays in SoundEffectObject2 until the next SoundEffect2 call disposes it. When
    ''' the slot is empty, nothing happens.
    ''' </summary>
    Public Sub EndSoundEffect2()
        Dim exp As Exception
        Try
            If (SoundEffectObject2 Is Nothing) = False Then
                SoundEffectObject2.CurrentPosition = SoundEffectObject2.Duration
            End If
        Catch exp
            MessageBox.Show(exp.Message)
        End Try
    End Sub
End Module
