''' <summary>The dialogs: J6, J9, J10, J11, J12, J17, J18, J19, J23.</summary>
Public Class DialogTests
    Inherits ProgramTest

    ''' <summary>
    ''' Setting a name trims its outer spaces and switches the menu caption from Enter to Change,
    ''' while an empty entry stores and shows Unknown Player instead.
    ''' </summary>
    <Fact>
    Public Sub NameIsEnteredOrBecomesUnknownPlayer()
        Game.Play(
            Sub()
                ' The caption is read only after PerformSelect, as it would be when the menu
                ' opens, so it reflects the name set so far.
                MainForm.mnu_Options.PerformSelect()
                Assert.Equal("Enter Your Name", MainForm.mnu_Options_EnterName.Text)
                During(Sub() MainForm.mnu_Options_EnterName.PerformClick(), Typing("  Ann Lee "))
                Assert.Equal("Ann Lee", GameName)
                Assert.Equal("Ann Lee", MainForm.lbl_PlayersName.Text)
                MainForm.mnu_Options.PerformSelect()
                Assert.Equal("Change Your Name", MainForm.mnu_Options_EnterName.Text)
                During(Sub() MainForm.mnu_Options_EnterName.PerformClick(), Typing(""))
                Assert.Equal("Unknown Player", GameName)
                Assert.Equal("Unknown Player", MainForm.lbl_PlayersName.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub StandardBackgroundIsChosenOrKept()
        Game.Play(
            Sub()
                ' CustomBackground starts True so the test can see that choosing a standard
                ' background clears it.
                CustomBackground = True
                Dim opened As Boolean
                During(Sub() MainForm.mnu_Options_Background_Standard.PerformClick(),
                       Sub(f)
                           ' Records which radio button was checked when the dialog opened, so the
                           ' assertion after it closes can confirm that the dialog starts on
                           ' background 01.
                           opened = BackgroundForm.rad_01.Checked
                           BackgroundForm.rad_05.Checked = True
                           BackgroundForm.btn_OK.PerformClick()
                       End Sub)
                Assert.True(opened)
                Assert.Equal(5, Background)
                Assert.Same(BackgroundForm.pic_Background_05.Image, MainForm.BackgroundImage)
                Assert.False(CustomBackground)
                ' Cancel after moving the selection to 07 must leave background 5 and its very
                ' same Image object in place.
                During(Sub() MainForm.mnu_Options_Background_Standard.PerformClick(),
                       Sub(f)
                           BackgroundForm.rad_07.Checked = True
                           BackgroundForm.btn_Cancel.PerformClick()
                       End Sub)
                Assert.Equal(5, Background)
                Assert.Same(BackgroundForm.pic_Background_05.Image, MainForm.BackgroundImage)
            End Sub)
    End Sub

    <Fact>
    Public Sub CustomBackgroundIsAnImageFileOrRefused()
        Game.Play(
            Sub()
                ' A text file with an image extension has to be refused because of its content,
                ' whatever its name says.
                Dim notes = Path.Combine(RunFolder, "notes.gif")
                File.WriteAllText(notes, "not a picture")
                Dim before = MainForm.BackgroundImage
                Dim refused = During(Sub() MainForm.mnu_Options_Background_Selects.PerformClick(), Choosing(notes))
                ' The message is checked word for word, including the trailing space and the vbLf
                ' between its two sentences.
                Assert.Equal("Unacceptable file type or damaged file. " & vbLf & "Please make another selection.", refused.Last().Text)
                Assert.Same(before, MainForm.BackgroundImage)
                Assert.False(CustomBackground)
                ' The 8 by 8 size checked below ties the new background to this file rather than
                ' to one of the standard images.
                Dim felt = Picture("felt.gif", Imaging.ImageFormat.Gif)
                During(Sub() MainForm.mnu_Options_Background_Selects.PerformClick(), Choosing(felt))
                Assert.True(CustomBackground)
                Assert.Equal(felt, strCustomBackground)
                Assert.Equal(New Size(8, 8), MainForm.BackgroundImage.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub StandardCardBackIsChosen()
        Game.Play(
            Sub()
                CustomCardBack = True
                During(Sub() MainForm.mnu_Options_CardBacks_Standard.PerformClick(),
                       Sub(f)
                           BackForm.rad_03.Checked = True
                           BackForm.btn_OK.PerformClick()
                       End Sub)
                Assert.Equal(3, BackNum)
                Assert.Same(CardForm.pic_Back_3.Image, MainForm.pic_Deck.Image)
                Assert.False(CustomCardBack)
            End Sub)
    End Sub

    <Fact>
    Public Sub CustomCardBackIsABitmapOrRefused()
        Game.Play(
            Sub()
                Dim notes = Path.Combine(RunFolder, "notes.bmp")
                File.WriteAllText(notes, "not a picture")
                ' The card back refusal is checked only by its File Error title, unlike the
                ' background refusal, whose text is checked.
                Dim refused = During(Sub() MainForm.mnu_Options_CardBacks_Selects.PerformClick(), Choosing(notes))
                Assert.Equal("File Error", refused.Last().Title)
                Assert.False(CustomCardBack)
                Dim back = Picture("back.bmp", Imaging.ImageFormat.Bmp)
                During(Sub() MainForm.mnu_Options_CardBacks_Selects.PerformClick(), Choosing(back))
                Assert.True(CustomCardBack)
                Assert.Equal(back, strCustomCardBack)
                ' A custom back reaches the deck through CardForm.pic_CustomTemp, so the deck must
                ' show that same Image object.
                Assert.Same(CardForm.pic_CustomTemp.Image, MainForm.pic_Deck.Image)
                Assert.Equal(New Size(8, 8), MainForm.pic_Deck.Image.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub CustomImagesThatHaveGoneFallBackAtTheStart()
        ' prepare runs WriteCustom before the game plays, recording a background and a card back
        ' in RunFolder that this test never writes.
        Game.Play(
            Sub()
                ' Both startup messages are expected in this order, card back first, and
                ' afterwards back 1 and background 03 are in use.
                Assert.Equal({"Selected Card Back file, """ & Path.Combine(RunFolder, "gone.bmp") & """ " & vbLf & "has been moved or has been deleted. ",
                              "Selected Background file, """ & Path.Combine(RunFolder, "gone.gif") & """ " & vbLf & "has been moved or has been deleted. "},
                             Shown.Where(Function(d) d.Title = "File Error").Select(Function(d) d.Text))
                Assert.False(CustomBackground OrElse CustomCardBack)
                Assert.Equal(1, BackNum)
                Assert.Same(BackgroundForm.pic_Background_03.Image, MainForm.BackgroundImage)
                Assert.Same(CardForm.pic_Back_1.Image, MainForm.pic_Deck.Image)
            End Sub,
            prepare:=Sub() WriteCustom(Path.Combine(RunFolder, "gone.gif"), Path.Combine(RunFolder, "gone.bmp")))
    End Sub

    <Fact>
    Public Sub RecapShowsTheLastFinishedGame()
        Game.Play(
            Sub()
                ' Before any game has finished, the recap brings up exactly one apology message
                ' and no recap form.
                Dim early = During(Sub() MainForm.mnu_Scores_GameRecap.PerformClick())
                Assert.StartsWith("Sorry... the ""Game Recap"" will not be available", early.Single().Text)
                MainForm.mnu_Play_StartTimer.PerformClick()
                Lay(1, 9, 19, 2, 20, 3, 21, 5, 23, 12)
                ' With DeckNum set to 0, the recap below reports no deck cards and 0 deck points.
                DeckNum = 0
                Press(Card(19)) : Press(Card(20))
                ' The right click goes through During because it can bring up a dialog that must
                ' be answered for the test to go on.
                During(Sub() Press(Card(20), MouseButtons.Right))
                ' Starting a new game ends the current one, which gives the recap a finished game
                ' to report.
                MainForm.mnu_Play_NewGame.PerformClick()
                Settle()
                Dim labels As New Dictionary(Of String, String)
                During(Sub() MainForm.mnu_Scores_GameRecap.PerformClick(),
                       Sub(f)
                           For Each c As Control In f.Controls
                               labels(c.Name) = c.Text
                           Next
                           GameRecapForm.btn_Close.PerformClick()
                       End Sub)
                ' The subtotal is the card points plus the deck points, 15,000 + 0 = 15,000.
                Assert.Equal("2", labels("lbl_CardNum"))
                Assert.Equal("15,000", labels("lbl_Num_CardsRemoved"))
                Assert.Equal("0", labels("lbl_DeckNum"))
                Assert.Equal("No Remaining Deck Cards", labels("lbl_RemainingDeckCards"))
                Assert.Equal("0", labels("lbl_Num_DeckCards"))
                Assert.Equal("15,000", labels("lbl_Num_Subtotal"))
                ' The total and the percentage are compared with the program's own values, since
                ' they depend on more than this test sets.
                Assert.Equal(Format(grTotalPoints, "0,000"), labels("lbl_Num_TotalPoints"))
                Assert.Equal("(" & BonusPC & ")", labels("lbl_Num_Percent"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RecapWordsTheDeckCardsByTheirNumber()
        ' No game is played here; the recap values are set directly before the form is opened.
        grTotalPoints = 1
        ' The label is singular for 1 card and plural for 7, and the deck points are 1000 per
        ' card, so 7 cards show 7,000.
        For Each deck In {New With {.Cards = 1, .Text = "Remaining Deck Card", .Points = "1,000"},
                          New With {.Cards = 7, .Text = "Remaining Deck Cards", .Points = "7,000"}}
            grNumDeckCards = CShort(deck.Cards) : grPointsNumDeckCards = deck.Cards * 1000
            During(Sub() MainForm.mnu_Scores_GameRecap.PerformClick())
            Assert.Equal(deck.Text, GameRecapForm.lbl_RemainingDeckCards.Text)
            Assert.Equal(deck.Points, GameRecapForm.lbl_Num_DeckCards.Text)
        Next
    End Sub

    <Fact>
    Public Sub TopTenShowsEachRankInItsFormatWithTheLeaderMarked()
        ' Three ranks are filled: 1234567 shows as 1,234,567, 26400 as 26,400, and 500 as 0,500
        ' under the 0,000 pattern, while the unused fourth rank shows 0 with an empty name.
        WriteScores(1234567, "Ann", 26400, "Bob", 500, "Cy")
        Dim labels As New Dictionary(Of String, Label)
        Dim pulsars As Boolean
        During(Sub() MainForm.mnu_Scores_ViewScores.PerformClick(),
               Sub(f)
                   ' The pulsars are read while the form is still open, before Close is clicked.
                   pulsars = ScoreForm.pic_L_Pulsar.Visible AndAlso ScoreForm.pic_R_Pulsar.Visible
                   For Each shownLabel In f.Controls.OfType(Of Label)()
                       labels(shownLabel.Name) = shownLabel
                   Next
                   ScoreForm.btn_Close.PerformClick()
               End Sub)
        Assert.Equal({"1,234,567", "Ann", "26,400", "Bob", "0,500", "Cy", "0", ""},
                     {"Score_1", "Name_1", "Score_2", "Name_2", "Score_3", "Name_3", "Score_4", "Name_4"}.Select(Function(n) labels("lbl_" & n).Text))
        ' Only the leader's name is red, and both pulsar pictures have to be visible.
        Assert.Equal(Color.Red, labels("lbl_Name_1").ForeColor)
        Assert.Equal(Color.White, labels("lbl_Name_2").ForeColor)
        Assert.True(pulsars)
    End Sub

    <Fact>
    Public Sub ResetScoresEmptiesTheTopTenOnlyOnYes()
        WriteScores(26400, "Bob")
        ' scores reads the file again on each call, so before and after compare the file as it
        ' actually is on disk.
        Dim scores = Function() File.ReadAllText(Path.Combine(RunFolder, "Data", "topscore.dat"))
        Dim before = scores()
        During(Sub() MainForm.mnu_Scores_ResetScores.PerformClick(), Answer(DialogResult.No))
        ' Neither No nor Cancel may change the score file.
        During(Sub() MainForm.mnu_Scores_ResetScores.PerformClick(), Answer(DialogResult.Cancel))
        Assert.Equal(before, scores())
        Dim asked = During(Sub() MainForm.mnu_Scores_ResetScores.PerformClick(), Answer(DialogResult.Yes))
        Assert.StartsWith("All of the Top 10 Scores will be permanently deleted.", asked.Single().Text)
        ' After Yes, each of the ten entries becomes a score of 0 followed by an empty quoted
        ' name, repeated ten times with a trailing comma.
        Assert.Equal(String.Concat(Enumerable.Repeat("0,"""",", 10)), scores())
    End Sub

    <Fact>
    Public Sub AboutShowsThisCopyIsNotRegistered()
        ' The About labels are checked while the form is open, and Close is clicked so that During
        ' can return.
        During(Sub() MainForm.mnu_Help_About.PerformClick(),
               Sub(f)
                   Assert.Equal("Non-Registered Software", AboutForm.lbl_Reg_Name.Text)
                   Assert.Equal("Reminder:", AboutForm.lbl_Warning.Text)
                   AboutForm.btn_Close.PerformClick()
               End Sub)
    End Sub

End Class
