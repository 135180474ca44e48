' The program keeps its state in shared modules and forms: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Each test begins from a new start of the program's state, in a fresh run folder.</summary>
Public MustInherit Class ProgramTest
    Protected Sub New()
        Game.Fresh()
    End Sub
End Class
