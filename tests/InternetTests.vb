''' <summary>Internet, help and registration: J20, J21, J22, J24, J25, J26.</summary>
Public Class InternetTests
    Inherits ProgramTest

    ''' <summary>The browser stand-in from stubs/.</summary>
    Private Shared ReadOnly Browser As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "browser.exe")

    ''' <summary>The addresses the browser stand-in has been given in the run folder.</summary>
    Private Shared Function Opened(count As Integer) As String()
        ' The browser runs as a separate process and appends to this log later, so Pump polls for
        ' up to ten seconds until at least count lines exist. Every line is returned, which can be
        ' more than count.
        Dim log = Path.Combine(RunFolder, "browser.log")
        Pump(Function() File.Exists(log) AndAlso File.ReadAllLines(log).Length >= count)
        Return File.ReadAllLines(log)
    End Function

    Private Shared Function Clicking(ParamArray buttons() As Button) As Action(Of Form)
        ' The dialog argument is ignored; the buttons are fields of the program's forms and are
        ' clicked in the order given.
        Return Sub(f) Array.ForEach(buttons, Sub(b) b.PerformClick())
    End Function

    <Fact>
    Public Sub BrowserSetupTakesOnlyAPathEndingInExe()
        ' A prior value, so the checks below show that only an accepted entry replaces it and
        ' Cancel keeps it.
        BrowserPath = "old.exe"
        Dim shown = During(Sub() MainForm.mnu_Internet_Browser.PerformClick(),
            Sub(f)
                ' An empty target and a quoted path without .exe are both refused. Each OK opens
                ' an alert that the default handler answers OK, giving the two alert titles after
                ' Browser Setup.
                For Each target In {"", """/usr/bin/browser"""}
                    BrowserForm.txt_Target.Text = target
                    BrowserForm.btn_OK.PerformClick()
                Next
                BrowserForm.btn_Clear.PerformClick()
                Assert.Equal("", BrowserForm.txt_Target.Text)
                ' Spaces and quotes around the path are stripped, so BrowserPath ends up as the
                ' bare path.
                BrowserForm.txt_Target.Text = " """ & Browser & """ "
                BrowserForm.btn_OK.PerformClick()
            End Sub)
        Assert.Equal({"Browser Setup", "Registration Alert", "Browser Setup Alert"}, shown.Select(Function(d) d.Title))
        Assert.Equal(Browser, BrowserPath)
        During(Sub() MainForm.mnu_Internet_Browser.PerformClick(),
            Sub(f)
                BrowserForm.txt_Target.Text = """/usr/bin/other.exe"""
                BrowserForm.btn_Cancel.PerformClick()
            End Sub)
        Assert.Equal(Browser, BrowserPath)
    End Sub

    <Fact>
    Public Sub InternetItemsOpenTheirPagesOrSayTheBrowserCannotStart()
        Dim items = {MainForm.mnu_Internet_Website, MainForm.mnu_Internet_Website_PostScore, MainForm.mnu_Internet_Website_Register,
                     MainForm.mnu_Internet_Website_Support, MainForm.mnu_Internet_Website_FreeUtility}
        Dim pages = {"http://www.cardgames.example/", "http://www.cardgames.example/games-freeware-shareware-ms_top_10_score_board.html",
                     "http://www.cardgames.example/games-freeware-shareware-ms_registration.html", "http://www.cardgames.example/support.html",
                     "http://www.games.example/games-freeware-shareware-free_game_utility.html"}
        ' PerformSelect runs the menu's opening code, which decides whether the register item is
        ' visible.
        MainForm.mnu_Internet_Website.PerformSelect()
        Assert.True(MainForm.mnu_Internet_Website_Register.Visible)
        ' This path does not exist here, so each item opens one Browser Alert whose text ends with
        ' the page it wanted.
        BrowserPath = "C:\Program Files\Internet Explorer\iexplore.exe"
        For n = 0 To 4
            Dim alert = During(AddressOf items(n).PerformClick).Single()
            Assert.Equal("Browser Alert", alert.Title)
            ' Spaces are removed first, so the address matches however the alert text spaces it.
            Assert.EndsWith(pages(n), alert.Text.Replace(" ", ""))
        Next
        BrowserPath = Browser
        For Each item In items
            Assert.Empty(During(AddressOf item.PerformClick))
            ' Each click waits for its own log line before the next one, so the log keeps the menu
            ' order. Index plus one is the count expected so far.
            Opened(Array.IndexOf(items, item) + 1)
        Next
        Assert.Equal(pages, Opened(5))
    End Sub

    <Fact>
    Public Sub HelpContentsOpensTheHelpFileAndTheGameGoesOn()
        Assert.Equal(Shortcut.F1, MainForm.mnu_Help_Contents.Shortcut)
        ' A process of its own: the program looks for Help/ beside the exe it runs in.
        Dim output = ChildRun.Run(RunFolder, "mnu_Help_Contents", "mnu_Help_About")
        ' help.log is written in the run folder by whatever the program launched for help, with
        ' the file's full path.
        Dim help = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Help", "Quick Action Help.chm")
        Assert.Equal(help, File.ReadAllText(Path.Combine(RunFolder, "help.log")).Trim())
        ' DIALOG| lines come from the child echoing each dialog as Title|Text.
        Assert.Contains("DIALOG|About|", output)
        Assert.DoesNotContain("Exception", output)
    End Sub

    <Fact>
    Public Sub HowToRegisterAndProgrammersOpenTheirPages()
        BrowserPath = Browser
        ' Register opens one page and Cancel then closes the form. Both clicks run inside the
        ' form's own message loop.
        During(Sub() MainForm.mnu_Help_Register_HowTo.PerformClick(), Clicking(RegisterForm.btn_Register, RegisterForm.btn_Cancel))
        During(Sub() MainForm.mnu_Help_Programmers.PerformClick(), Clicking(ProgrammersForm.btn_Website, ProgrammersForm.btn_Cancel))
        Assert.Equal({"http://www.FenvaVikSoftware.com/games-freeware-shareware-ms_registration.html",
                      "http://www.cardgamesoftware.example/games-freeware-shareware-programmers.html"}, Opened(2))
        BrowserPath = "C:\Program Files\Internet Explorer\iexplore.exe"
        ' With the browser missing, the Website button raises a second dialog after the form's
        ' own, in this order.
        Dim shown = During(Sub() MainForm.mnu_Help_Programmers.PerformClick(), Clicking(ProgrammersForm.btn_Website, ProgrammersForm.btn_Cancel))
        Assert.Equal({"Fantastic Prices", "Browser Alert"}, shown.Select(Function(d) d.Title))
    End Sub

    <Fact>
    Public Sub EveryKeyTriedIsRefusedWithTheFormsOwnMessage()
        ' Eight pairs: the first is empty and the rest hold an unacceptable name, an unacceptable
        ' key, or a pair that does not match. Each Confirm opens one alert, which is answered OK.
        Dim tries = {({"", ""}), ({"ann lee", "1234567890123451"}), ({"Ann LEE", "1234567890123451"}), ({"Ann Lee", "12345"}),
                     ({"Ann Lee", "9bcdefghijklmn1"}), ({"Ann Lee", "xbcdefghijklmn1"}), ({"Ann Lee", "1bcdefghijklmn7"}),
                     ({"Ann Lee", "1xyzabcdefghij1"})}
        ' Captured inside the handler and asserted after During returns, once the form is closed.
        Dim cleared As Boolean
        Dim shown = During(Sub() MainForm.mnu_Help_Register_EnterID.PerformClick(),
            Sub(f)
                For Each attempt In tries
                    EnterKeyIDForm.txt_Name.Text = attempt(0)
                    EnterKeyIDForm.txt_KeyID.Text = attempt(1)
                    EnterKeyIDForm.btn_Confirm.PerformClick()
                Next
                EnterKeyIDForm.btn_Clear.PerformClick()
                cleared = EnterKeyIDForm.txt_Name.Text = "" AndAlso EnterKeyIDForm.txt_KeyID.Text = ""
                EnterKeyIDForm.btn_Cancel.PerformClick()
            End Sub)
        Dim name = "Sorry... the information entered for " & vbLf & "the Name is not acceptable. "
        Dim key = "Sorry... the information entered for " & vbLf & "the Key ID is not acceptable. "
        ' Skip(1) drops the key entry form itself, which is the first dialog in Shown. The eight
        ' messages match the eight tries in order: empty, two names, four keys, then a mismatch.
        Assert.Equal({"Please enter both your Name and your Key ID " & vbLf & "before confirming your registration. ", name, name, key, key, key, key,
                      "Sorry... the information entered is not accurate. " & vbLf & "Both entries are case sensitive. Please try again. "},
                     shown.Skip(1).Select(Function(d) d.Text))
        Assert.True(cleared)
        Assert.False(RegisteredVersion)
        ' A refused key leaves no registration file behind.
        Assert.False(File.Exists(Path.Combine(RunFolder, "Data", "registration.dat")))
    End Sub

End Class
