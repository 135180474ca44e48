''' <summary>J27 exit and J29 sounds: the program runs in another process, which Play > Exit ends.</summary>
Public Class ExitTests
    Inherits ProgramTest

    <Fact>
    Public Sub EachSoundOfTheDealAndTheExitIsReported()
        ' A new folder with copies of the shipped Data and WAV files is made here, so the child
        ' run starts from shipped settings and shares no state with this process.
        Dim folder = NewRunFolder()
        Dim output = ChildRun.Run(folder)
        ' The output is split on line feeds only, so each line can keep a trailing carriage
        ' return. Trim removes it before GetFileName keeps the last path part. Only lines
        ' containing "/WAV/" are kept, which drops dialog echoes and other output.
        Dim sounds = output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(line) line.Contains("/WAV/")).ToList()
        ' Sequences are compared element by element, so the two deal sounds must come before the
        ' exit sound and no sound may be reported twice.
        Assert.Equal({"flipcard.wav", "slidecard.wav", "harp.wav"}, sounds.Select(Function(line) Path.GetFileName(line.Trim())))
    End Sub


    <Fact>
    Public Sub ExitSavesTheSettingsAndTheNextStartReadsThemBack()
        ' The same folder goes to the child run and to Game.Play below, so the second start reads
        ' whatever the child wrote at exit.
        Dim folder = RunFolder
        Dim felt = Picture("felt.gif", Imaging.ImageFormat.Gif)
        ' Names the 8 x 8 picture as background and no card back, so the child starts with a
        ' custom background to save again.
        WriteCustom(felt, "")
        FileOpen(4, Path.Combine(folder, "Data", "browser.dat"), OpenMode.Output)
        Write(4, "/usr/bin/browser.exe")
        FileClose(4)
        ' The assertions below expect these item clicks to survive exit and restart: difficulty 3,
        ' deck 2, game aid on.
        Dim output = ChildRun.Run(folder, "mnu_Options_Game_3", "mnu_Options_GameDeck_Domino", "mnu_Options_GameAid", "mnu_Options_EnterName")
        ' The harp sound shows that the child got as far as its exit before its saved files are
        ' checked.
        Assert.Contains("/WAV/harp.wav", output)
        Game.Play(
            Sub()
                Assert.Empty(Shown)
                Assert.Equal({3, 2}, {TypeGame, UseDeck})
                Assert.True(GameAid)
                Assert.Equal("Aid = On", MainForm.lbl_GameAid.Text)
                Assert.False(FirstGame)
                Assert.Equal("Unknown Player", MainForm.lbl_PlayersName.Text)
                Assert.True(CustomBackground)
                Assert.Equal(felt, strCustomBackground)
                ' Picture makes 8 x 8 bitmaps, so this size shows the background really was loaded
                ' from felt.gif.
                Assert.Equal(New Size(8, 8), MainForm.BackgroundImage.Size)
                Assert.Equal("/usr/bin/browser.exe", BrowserPath)
            End Sub, folder:=folder)
    End Sub

    <Fact>
    Public Sub WhenTheFreeGamesAreUsedUpExitWritesTheMarkerAndTheDeckStaysLocked()
        ' Decode, change and encode in that order: the stored info has no free games left and is
        ' not a first game before the child starts.
        DeCodeInfo()
        FreeGames = 0 : FirstGame = False
        EncryptInfo()
        ' The first marker exists, although empty, so this start is not treated as missing it,
        ' unlike the next test.
        File.WriteAllText(Marker("MS-VT-001.DAT"), "")
        Dim folder = RunFolder
        ChildRun.Run(folder)
        ' Marker joins RunFolder with the backslash name, and the links made by NewRunFolder send
        ' the program's write to that same file.
        Assert.True(File.Exists(Marker("MS-VT-002.DAT")))
        Game.Play(
            Sub()
                Assert.Equal({"Free Trial Period Has Expired"}, Shown.Select(Function(s) s.Title))
                MainForm.mnu_Play_StartTimer.PerformClick()
                ' The deck is locked, so pressing it opens no dialog and deals nothing, and
                ' DeckNum stays 29.
                Assert.Empty(During(Sub() Press(MainForm.pic_Deck)))
                Press(Card(19))
                Assert.Equal(29, DeckNum)
                Assert.False(Pk19)
            End Sub, folder:=folder)
    End Sub

    <Fact>
    Public Sub ALaterStartWithoutTheFirstMarkerRaisesTheSecurityAlert()
        ' No folder is given, so Play makes a fresh one where the first marker link has nothing to
        ' point at.
        Game.Play(
            Sub()
                Assert.Equal({"Critical Alert"}, Shown.Select(Function(s) s.Title))
                Assert.True(SecurityAlert)
                MainForm.mnu_Play_StartTimer.PerformClick()
                Assert.Empty(During(Sub() Press(MainForm.pic_Deck)))
                Assert.Equal(29, DeckNum)
            End Sub,
            prepare:=Sub()
                         ' prepare runs after Fresh has reset the modules and before Sub Main, so
                         ' the change lands on a new-process state.
                         DeCodeInfo()
                         FirstGame = False
                         EncryptInfo()
                     End Sub)
    End Sub

End Class
