' Stand-in for Microsoft Speech's COM library (SpeechLib), which drives a speech device that
' this machine does not have. It holds only the members AutoLogger calls. Speak does not talk:
' it writes the text it is given to standard output as one line, so a run shows what the
' program says.
Namespace SpeechLib

    Public Class SpObjectToken
        Public ReadOnly Property Id As String

        Public Sub New(ByVal id As String)
            Me.Id = id
        End Sub
    End Class

    Public Class SpVoice
        Public Property Voice As SpObjectToken

        ' One voice, standing for the console.
        Public Function GetVoices(Optional ByVal RequiredAttributes As String = "", Optional ByVal OptionalAttributes As String = "") As IEnumerable(Of SpObjectToken)
            Return {New SpObjectToken("Console")}
        End Function

        Public Function Speak(ByVal Text As String) As Integer
            Console.WriteLine(Text.Replace(vbCr, " ").Replace(vbLf, " "))
            Console.Out.Flush()
            Return 1
        End Function
    End Class
End Namespace
