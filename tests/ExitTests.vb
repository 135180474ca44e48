''' <summary>J27 exit and J29 sounds: the program runs in another process, which Play > Exit ends.</summary>
Public Class ExitTests
    Inherits ProgramTest

    <Fact>
    Public Sub EachSoundOfTheDealAndTheExitIsReported()
        Dim folder = NewRunFolder()
        Dim output = ChildRun.Run(folder)
        Dim sounds = output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.Contains("/WAV/")).ToList()
        Assert.Equal({"flipcard.wav", "slidecard.wav", "harp.wav"}, sounds.Select(Function(l) Path.GetFileName(l.Trim())))
    End Sub

End Class
