' Stand-in for the Windows speech COM type SpeechLib.SpVoice: Form1 declares a field of it and
' calls no member, so the type alone is enough. Built into RalviRio0.
Namespace Global.SpeechLib
    Public Class SpVoice
    End Class
End Namespace
