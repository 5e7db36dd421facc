' Stand-in for the SAPI 5.4 voice (SpeechLib.SpVoice), a device that this machine lacks. Nothing in
' the project speaks, so the voice is always idle: its speak-complete event stays signalled.
Namespace SpeechLib

    Public Class SpVoice

        Private Declare Function eventfd Lib "libc" (ByVal initval As UInteger, ByVal flags As Integer) As Integer

        ' An eventfd with count 1 is readable, which stubs/kernel32.c's WaitForSingleObject takes
        ' as signalled.
        Private ReadOnly SpeakComplete As Integer = eventfd(1, 0)

        Public Function SpeakCompleteEvent() As Integer
            Return SpeakComplete
        End Function
    End Class
End Namespace
