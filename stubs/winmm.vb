' Stand-in for PlaySound of winmm.dll, which only Windows has. It hands the work to
' System.Media.SoundPlayer: SND_PURGE stops what plays, SND_LOOP plays the file in a loop,
' otherwise it plays once. A new call replaces what is playing, and a file that does not exist
' plays nothing and returns False.
Module winmm

    Private player As System.Media.SoundPlayer

    Public Function PlaySound(ByVal pszSound As String, ByVal hmod As IntPtr, ByVal fdwSound As Form1.PlaySoundFlags) As Boolean
        If player IsNot Nothing Then
            player.Stop()
            player = Nothing
        End If
        If (fdwSound And Form1.PlaySoundFlags.SND_PURGE) <> 0 Then
            Return True
        End If
        If Not System.IO.File.Exists(pszSound) Then
            Return False
        End If
        player = New System.Media.SoundPlayer(pszSound)
        If (fdwSound And Form1.PlaySoundFlags.SND_LOOP) <> 0 Then
            player.PlayLooping()
        Else
            player.Play()
        End If
        Return True
    End Function

End Module
