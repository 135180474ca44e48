''' <summary>
''' Test helper run as its own process (Play > Exit ends the process it runs in). Starts the program in
''' the run folder given, prints each dialog, clicks the Form1 menu items named after the folder once
''' the deal is ready, then chooses Play > Exit.
''' </summary>
Module ChildRun

    Sub Main(args As String())
        Game.Echo = True
        Game.Play(Sub()
                      For Each name In args.Skip(1)
                          CType(GetType(Form1).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(MainForm), MenuItem).PerformClick()
                      Next
                      MainForm.mnu_Play_Exit.PerformClick()
                  End Sub, folder:=args(0))
    End Sub

    ''' <summary>Runs the program in folder to its exit in another process and returns what it printed.</summary>
    Public Function Run(folder As String, ParamArray menuItems() As String) As String
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MagnificentSolitaire.Tests.exe") & """ """ & folder & """ " & String.Join(" ", menuItems)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = folder}
        Using p = Process.Start(info)
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

End Module
