''' <summary>Playing a game from its menu items and clicks: J2, J3, J4, J5, J7, J8, J13, J14, J15, J16.</summary>
Public Class PlayTests
    Inherits ProgramTest

    <Fact>
    Public Sub NewGameRedealsSilentlyWhenReadyAndSummarisesASurrender()
        Game.Play(
            Sub()
                ' strAllCards holds the whole deal, so a redeal must change it.
                Dim before = strAllCards
                ' Before the timer runs, New Game redeals without any dialog.
                Assert.Empty(During(Sub() MainForm.mnu_Play_NewGame.PerformClick()))
                Settle()
                Assert.NotEqual(before, strAllCards)
                Assert.Equal("Ready for Timer", LastAction)
                MainForm.mnu_Play_StartTimer.PerformClick()
                ' Score and CdOff are set by hand so that the surrender has progress to discard;
                ' both must be back to 0 afterwards.
                Score = 15000 : CdOff = 2
                Dim shown = During(Sub() MainForm.mnu_Play_NewGame.PerformClick())
                Assert.Equal("Surrender Accepted!", shown.Single().Title)
                ' Dialog strips carriage returns, so only the line feed remains in the expected
                ' text.
                Assert.Equal("20 cards are still in play and" & vbLf & "29 cards are still remaining in the deck. ", shown.Single().Text)
                Settle()
                Assert.Equal(0, Score)
                Assert.Equal(0, CdOff)
                Assert.Equal("000", MainForm.lbl_Score.Text)
                Assert.True(MainForm.mnu_Play_StartTimer.Enabled)
                Assert.False(MainForm.timer_Display.Enabled)
                Assert.Equal("29 Cards Left", MainForm.lbl_CardsInDeck.Text)
                Assert.Equal("Ready for Timer", LastAction)
            End Sub)
    End Sub

    <Fact>
    Public Sub TimerShowsElapsedTimeChimesEachMinuteAndAlertsAfterFive()
        Game.Play(
            Sub()
                MainForm.mnu_Play_StartTimer.PerformClick()
                Assert.False(MainForm.mnu_Play_StartTimer.Enabled)
                Assert.Equal(Shortcut.F3, MainForm.mnu_Play_StartTimer.Shortcut)
                ' Waits for the first real second. The "00:0" prefix then holds only while
                ' ElapsedTime is below 10.
                Pump(Function() ElapsedTime > 0)
                Assert.Equal("00:0" & ElapsedTime, MainForm.lbl_TimeDisplay.Text)
                ' The real timer is stopped so that its ticks cannot overwrite what TickAt
                ' produces below.
                MainForm.timer_Display.Enabled = False
                ' A tick at 60 seconds shows 01:00 and plays the minute chime, which sets
                ' PlayedWAV.
                TickAt(60)
                Assert.Equal("01:00", MainForm.lbl_TimeDisplay.Text)
                Assert.True(PlayedWAV)
                ' 125 seconds is 2 × 60 + 5, so the label reads 02:05.
                TickAt(125)
                Assert.Equal("02:05", MainForm.lbl_TimeDisplay.Text)
                Dim alert = During(Sub()
                                       ' Two ticks past five minutes still give exactly one expiry
                                       ' alert, as Single requires.
                                       TickAt(301)
                                       TickAt(301)
                                   End Sub)
                Assert.StartsWith("Sorry... Time has expired", alert.Single().Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeckTurnsItsNextCardOnlyOnceTheTimerRuns()
        Game.Play(
            Sub()
                ' Before the timer, pressing the deck only prompts and deals nothing, so DeckNum
                ' stays 29.
                Dim shown = During(Sub() Press(MainForm.pic_Deck))
                Assert.StartsWith("Please turn on the Timer", shown.Single().Text)
                Assert.Equal(29, DeckNum)
                MainForm.mnu_Play_StartTimer.PerformClick()
                Dim firstUp = C23
                Press(MainForm.pic_Deck)
                Settle()
                Assert.Equal("28 Cards Left", MainForm.lbl_CardsInDeck.Text)
                ' Maps a card number to a rank from 1 to 13. For example, C52 = 27 gives (26 Mod
                ' 13) + 1 = 1, so the up slot holds that card's rank.
                Assert.Equal((C52 - 1) Mod 13 + 1, v23)
                ' The previous up card is kept in UnderUpCard followed by a dash.
                Assert.Equal(firstUp & "-", UnderUpCard)
                Assert.True(MainForm.pic_Card_23.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub TwoOutlinedCardsOneApartAreRemovedAndScored()
        Game.Play(
            Sub()
                MainForm.mnu_Play_StartTimer.PerformClick()
                ' The values 3 and 4 are one apart, which makes the two slots a removable pair.
                v19 = 3 : v20 = 4
                Press(Card(19))
                Press(Card(20))
                Assert.True(Pk19 AndAlso Pk20)
                ' Left presses outline the two cards, and a right press on one of them removes the
                ' pair with no dialog.
                Assert.Empty(During(Sub() Press(Card(20), MouseButtons.Right)))
                Assert.False(Card(19).Visible)
                Assert.False(Card(20).Visible)
                Assert.Equal(0, v19 + v20)
                ' The pair scores 15000, which the label shows with a thousands separator.
                Assert.Equal(15000, Score)
                Assert.Equal("15,000", MainForm.lbl_Score.Text)
                Assert.Equal(2, CdOff)
            End Sub)
    End Sub

    <Fact>
    Public Sub RemovingTheTopCardWinsAndAGameWithNoPairLeftIsOver()
        Game.Play(
            Sub()
                MainForm.mnu_Play_StartTimer.PerformClick()
                ' Slot, value pairs: top slot 1 = 9, 19 = 2, 20 = 3, 21 = 5, up card 23 = 12. With
                ' DeckNum 0 and 2 and 3 removed, the values 9, 5 and 12 leave no pair one apart,
                ' so the game ends.
                Lay(1, 9, 19, 2, 20, 3, 21, 5, 23, 12)
                DeckNum = 0
                Press(Card(19)) : Press(Card(20))
                Dim over = During(Sub() Press(Card(20), MouseButtons.Right))
                Assert.StartsWith("Sorry...  this game is over.", over.Single().Text)
                Assert.Equal("GameOver", LastAction)
                Assert.False(MainForm.timer_Display.Enabled)
                Assert.Equal(15000, grPointsCardsRemoved)
                Assert.Equal(24, FreeGames)
                ' topscore.dat is written with the top score as its first field, so the game's
                ' 15000 was recorded.
                Assert.Equal("15000", File.ReadAllText(Path.Combine(RunFolder, "Data", "topscore.dat")).Split(","c)(0))
            End Sub)
        Game.Play(
            Sub()
                MainForm.mnu_Play_StartTimer.PerformClick()
                ' Top slot 1 = 5 and up card 6 are one apart, so removing them clears the top card
                ' and wins.
                Lay(1, 5, 23, 6)
                Press(Card(1)) : Press(MainForm.pic_Card_23)
                Dim won = During(Sub() Press(Card(1), MouseButtons.Right))
                Assert.StartsWith("Congratulations... ", won.Single().Text)
                Assert.Equal("GameOver", LastAction)
                Assert.True(Score >= 77500 + 29000)
                Assert.Equal(CStr(Score), File.ReadAllText(Path.Combine(RunFolder, "Data", "topscore.dat")).Split(","c)(0))
                ' Winning also writes score.dat.
                Assert.True(File.Exists(Path.Combine(RunFolder, "Data", "score.dat")))
            End Sub)
    End Sub

    <Fact>
    Public Sub GameAidTurnsOnAndWarnsOfAMoveInsteadOfDealing()
        Game.Play(
            Sub()
                ' Turning the aid on also disables its menu item, as checked below.
                MainForm.mnu_Options_GameAid.PerformClick()
                Assert.True(GameAid)
                Assert.Equal("Aid = On", MainForm.lbl_GameAid.Text)
                Assert.False(MainForm.mnu_Options_GameAid.Enabled)
                ' Opening the Options menu refreshes the item's text to the opposite action.
                MainForm.mnu_Options.PerformSelect()
                Assert.Equal("Turn Game Aid Off", MainForm.mnu_Options_GameAid.Text)
                MainForm.mnu_Play_StartTimer.PerformClick()
                v19 = 3 : v20 = 4
                ' With a pair available, the deck press warns instead of dealing: AidNum counts
                ' the warning and DeckNum stays 29.
                Dim shown = During(Sub() Press(MainForm.pic_Deck))
                Assert.Equal("Game Aid has dectected an available move! ", shown.Single().Text)
                Assert.Equal(1, AidNum)
                Assert.Equal(29, DeckNum)
            End Sub)
    End Sub

    <Fact>
    Public Sub DifficultyIsOfferedOnlyBeforeTheTimerRuns()
        Game.Play(
            Sub()
                MainForm.mnu_Options_Difficulty.PerformSelect()
                ' The current difficulty is checked and disabled. Once the timer runs, all three
                ' are disabled.
                Assert.True(MainForm.mnu_Options_Game_1.Checked)
                Assert.False(MainForm.mnu_Options_Game_1.Enabled)
                Assert.True(MainForm.mnu_Options_Game_3.Enabled)
                MainForm.mnu_Options_Game_3.PerformClick()
                Assert.Equal(3, TypeGame)
                Assert.Equal("Diff = 3", MainForm.lbl_Difficulty.Text)
                MainForm.mnu_Play_StartTimer.PerformClick()
                MainForm.mnu_Options_Difficulty.PerformSelect()
                Assert.False(MainForm.mnu_Options_Game_1.Enabled OrElse MainForm.mnu_Options_Game_2.Enabled OrElse MainForm.mnu_Options_Game_3.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub DominoDeckIsDealtAtOnceBeforeTheTimer()
        Game.Play(
            Sub()
                MainForm.mnu_Options_GameDeck.PerformSelect()
                Assert.True(MainForm.mnu_Options_GameDeck_Domino.Enabled)
                MainForm.mnu_Options_GameDeck_Domino.PerformClick()
                Settle()
                Assert.Equal(2, UseDeck)
                ' Every slot image must be one of the domino faces held on CardForm2, which shows
                ' the domino deck was dealt.
                Dim faces = CardForm2.Controls.OfType(Of PictureBox)().Select(Function(p) p.Image).ToList()
                Assert.All(Enumerable.Range(1, 23), Sub(n) Assert.Contains(Card(n).Image, faces))
                Assert.Equal("29 Cards Left", MainForm.lbl_CardsInDeck.Text)
                Assert.Equal("Ready for Timer", LastAction)
            End Sub)
    End Sub

    <Fact>
    Public Sub ScreenSizeMovesTheWindowAndEveryControl()
        Game.Play(
            Sub()
                MainForm.mnu_Options_ScreenSize_1024x768.PerformClick()
                Assert.Equal(2, TheDisplay)
                Assert.Equal(New Size(1024, 768), MainForm.Size)
                ' Each screen size moves the cards: slot 1 sits at a different point for 1024 x
                ' 768 and for 800 x 600.
                Assert.Equal(New Point(465, 132), Card(1).Location)
                Assert.True(MainForm.pic_Logo.Visible)
                ' Choosing the current size again only shows a message.
                Dim shown = During(Sub() MainForm.mnu_Options_ScreenSize_1024x768.PerformClick())
                Assert.Equal("Screen display is already set at 1024 x 768.", shown.Single().Text)
                MainForm.mnu_Options_ScreenSize_800x600.PerformClick()
                Assert.Equal(1, TheDisplay)
                Assert.Equal(New Size(800, 600), MainForm.Size)
                Assert.Equal(New Point(353, 12), Card(1).Location)
                Assert.True(MainForm.pic_LogoSmall.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ScreenSizeIsRefusedOnASmallerDisplay()
        ' The child is given a display below 1024 x 768, so the switch is refused. Carriage
        ' returns are removed before the text is matched.
        Dim output = ChildRun.RunOn("1000x700", RunFolder, "mnu_Options_ScreenSize_1024x768")
        Assert.Contains("DIALOG|Display Alert|Sorry... your Screen Display " & vbLf & "is set below 1024 x 768. ", output.Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub ExitSoundAndSoundAreChosenFromTheOptionsMenu()
        Game.Play(
            Sub()
                MainForm.mnu_Options_ExitSound.PerformSelect()
                ' A fresh start has Harp checked. Choosing None and then Harp sets ExitSound to 1
                ' and then 2.
                Assert.True(MainForm.mnu_Options_ExitSound_Harp.Checked)
                MainForm.mnu_Options_ExitSound_None.PerformClick()
                Assert.Equal(1, ExitSound)
                MainForm.mnu_Options_ExitSound_Harp.PerformClick()
                Assert.Equal(2, ExitSound)
                ' With sound on, the test plays with no dialog. With sound off, the same item
                ' opens "No Sound" instead.
                Assert.Empty(During(Sub() MainForm.mnu_Options_ExitSound_TestHarp.PerformClick()))
                MainForm.mnu_Options_ToggleSound.PerformClick()
                Assert.False(Sound)
                MainForm.mnu_Options.PerformSelect()
                Assert.Equal("Turn Sound On", MainForm.mnu_Options_ToggleSound.Text)
                Dim shown = During(Sub() MainForm.mnu_Options_ExitSound_TestHarp.PerformClick())
                Assert.Equal("No Sound", shown.Single().Title)
                MainForm.mnu_Options_ToggleSound.PerformClick()
                Assert.True(Sound)
            End Sub)
    End Sub

    ''' <summary>Runs one tick of the game clock when the elapsed time is the one given.</summary>
    Private Shared Sub TickAt(elapsed As Integer)
        ' TimeString reads HH:mm:ss, and TimeStarted becomes the current second of the day minus
        ' elapsed. At 10:00:00 with elapsed 60 that is 36000 − 60 = 35940, so the tick computes
        ' 60.
        Dim t = DateAndTime.TimeString
        TimeStarted = CInt(t.Substring(0, 2)) * 3600 + CInt(t.Substring(3, 2)) * 60 + CInt(t.Substring(6, 2)) - elapsed
        ' OnTick is called through reflection, so the Tick handler runs even though the timer is
        ' disabled.
        GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(MainForm.timer_Display, {EventArgs.Empty})
    End Sub

End Class
