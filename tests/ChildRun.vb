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
                          CType(GetType(Form1).GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(MainForm), MenuItem).PerformClick()
                      Next
                      MainForm.mnu_Play_Exit.PerformClick()
                  End Sub, folder:=args(0))
    End Sub

    ''' <summary>Runs the program in folder to its exit in another process and returns what it printed.</summary>
    Public Function Run(folder As String, ParamArray menuItems() As String) As String
        Return RunOn("", folder, menuItems)
    End Function

    ''' <summary>The same on a display of its own of the size given ("1000x700"), under Xvfb.</summary>
    Public Function RunOn(screen As String, folder As String, ParamArray menuItems() As String) As String
        Dim command = """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MagnificentSolitaire.Tests.exe") & """ """ & folder & """ " & String.Join(" ", menuItems)
        Dim info As New ProcessStartInfo("mono", command) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .WorkingDirectory = folder}
        If screen <> "" Then
            info.FileName = "xvfb-run"
            info.Arguments = "-a -s ""-screen 0 " & screen & "x24"" mono " & command
        End If
        Using p = Process.Start(info)
            Dim errors = p.StandardError.ReadToEndAsync()
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output & errors.Result
        End Using
    End Function

End Module
