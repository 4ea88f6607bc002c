''' <summary>
''' Plays the WAV file at the given path; every exercise form and every lamp click uses it.
''' </summary>
Public Class WinRes
    Public Sub PlaySoundFile(ByVal FileName As String)
        Dim Player As New System.Media.SoundPlayer(FileName)
        Player.Play()
    End Sub
End Class
