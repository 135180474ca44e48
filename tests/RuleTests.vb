''' <summary>The rules that playing a game rests on (issue: play a game).</summary>
Public Class RuleTests
    Inherits ProgramTest

    ''' <summary>
    ''' Only the Text of each message that During records while the action runs is kept, so
    ''' comparing the whole array also fails when an extra message appears or an expected one is
    ''' missing.
    ''' </summary>
    Private Shared Function Texts(action As Action) As String()
        Return During(action).Select(Function(d) d.Text).ToArray()
    End Function

    <Fact>
    Public Sub PairMustBeTwoCardsThatDifferByTheDifficultyInEitherOrder()
        ' With TypeGame 1 a pair must differ by exactly one, as the "does not equal 1" message
        ' shows; the three count checks come first and need no card values.
        TypeGame = 1
        Assert.Equal({"You have not selected any cards. Please try again. "}, Texts(Sub() CkHiLiteOnCards()))
        Pk19 = True
        Assert.Equal({"You have only selected 1 card.  Please try again. "}, Texts(Sub() CkHiLiteOnCards()))
        Pk19 = True : Pk20 = True : Pk21 = True
        Assert.Equal({"You have selected more than 2 cards. Please try again. "}, Texts(Sub() CkHiLiteOnCards()))
        Lay(1, 9, 19, 5, 20, 5)
        Pk19 = True : Pk20 = True
        ' Slots 19 and 20 both hold rank 5, so the same-rank message is the single message shown.
        Assert.StartsWith("Since both of the highlighted cards are of the same", Texts(Sub() CkHiLiteOnCards()).Single())
        ' A refused pair also drops both highlights, so each retry sets Pk19 and Pk20 again.
        Assert.False(Pk19 OrElse Pk20)
        Pk19 = True : Pk20 = True : v20 = 7
        ' 5 and 7 differ by 2, not 1, so the pair is refused and v19 keeps its 5.
        Assert.Equal({"The remainder of the two cards that you highlighted, " & vbLf & "does not equal 1. Please try again. "}, Texts(Sub() CkHiLiteOnCards()))
        Assert.Equal(5, v19)
        Pk19 = True : Pk20 = True : v20 = 4
        Assert.Empty(Texts(Sub() CkHiLiteOnCards()))
        ' 5 and 4 differ by one, and an accepted pair sets both values to zero.
        Assert.Equal(0, v19 + v20)
        Lay(1, 9, 21, 4, 22, 5)
        Pk21 = True : Pk22 = True
        ' Here the lower card comes first (4, then 5), so the order of the two cards does not
        ' matter.
        Assert.Empty(Texts(Sub() CkHiLiteOnCards()))
        Assert.Equal(0, v21 + v22)
        ' Two accepted pairs took off four cards, scored at 7500 each.
        Assert.Equal(4 * 7500, Score)
        Assert.Equal(4, CdOff)
    End Sub

    <Fact>
    Public Sub OnlyACardWhoseCoveringCardsAreGoneCanBeOutlined()
        ' Card 1 cannot be outlined while v02 is 3, and card 17 cannot be outlined while v20 is 2.
        ' Once both values are zero, both cards can be outlined.
        Lay(1, 9, 2, 3, 17, 6, 20, 2)
        Press(Card(1))
        Assert.False(Pk01)
        Press(Card(17))
        Assert.False(Pk17)
        v02 = 0 : v20 = 0
        Press(Card(1))
        Press(Card(17))
        Assert.True(Pk01 AndAlso Pk17)
        ' A second press on an outlined card removes the outline.
        Press(Card(1))
        Assert.False(Pk01)
        ' A right-click while the game timer is off gives only the prompt to start it with F3.
        Assert.Equal({"Please turn on the Timer before starting " & vbLf & "the game. F3 starts Timer. "}, Texts(Sub() Press(Card(19), MouseButtons.Right)))
    End Sub

    <Fact>
    Public Sub UsingTheUpCardBringsBackTheCardUnderItOrTurnsANewOne()
        TypeGame = 1 : UseDeck = 1
        Lay(1, 9, 19, 3, 23, 4)
        ' UnderUpCard holds dash-terminated card codes, so "17-" is one card waiting under the up
        ' card.
        UnderUpCard = "17-"
        Pk19 = True : Pk23 = True
        ' 3 and 4 differ by one, so slots 19 and 23 pair off. The up card is refilled from
        ' UnderUpCard: code 17 gives rank (17-1) Mod 13 + 1 = 4 and the Diamond 4 face.
        CkForCardRemoval()
        Assert.Equal("", UnderUpCard)
        Assert.Equal(4, v23)
        Assert.Same(CardForm.pic_Diamond_4.Image, MainForm.pic_Card_23.Image)
        ' With UnderUpCard empty, the refill comes from DeckCards at position DeckNum. The third
        ' code, 40, gives rank (40-1) Mod 13 + 1 = 1.
        DeckCards = "5-17-40-" : DeckNum = 3
        v20 = 5 : Pk20 = True : Pk23 = True
        CkForCardRemoval()
        Assert.Equal(1, v23)
        Assert.True(MainForm.timer_Other_SlideCards.Enabled)
        ' The deck count is checked only after the slide timer has stopped.
        Pump(Function() Not MainForm.timer_Other_SlideCards.Enabled)
        Assert.Equal(2, DeckNum)
        MainForm.timer_Display.Enabled = True
        ' Turning the deck pushes the up card's code 40 onto UnderUpCard and shows code 17 (rank
        ' 4), which is the code at the new DeckNum of 2.
        Press(MainForm.pic_Deck)
        Assert.Equal("40-", UnderUpCard)
        Assert.Equal(4, v23)
    End Sub

    <Fact>
    Public Sub DeckAndUnderUpCardCodesAreReadInTurn()
        DeckCards = "5-17-40-" : DeckNum = 2 : v01 = 9 : UseDeck = 1
        ' DeckNum is a 1-based position in DeckCards: 2 picks "17", whose rank is 4, and its
        ' Diamond 4 face appears on pic_Deck.
        TurnOverNewUpCard()
        Assert.Equal("17", cTemp)
        Assert.Equal(4, v23)
        Assert.Same(CardForm.pic_Diamond_4.Image, MainForm.pic_Deck.Image)
        UnderUpCard = "12-3-"
        ' DisplayLastUpCard takes the first code off UnderUpCard: "12-3-" gives 12 and leaves
        ' "3-". The next call gives 3 and empties it, with rank 3 in v23.
        DisplayLastUpCard()
        Assert.Equal("12", cTemp)
        Assert.Equal("3-", UnderUpCard)
        DisplayLastUpCard()
        Assert.Equal("3", cTemp)
        Assert.Equal("", UnderUpCard)
        Assert.Equal(3, v23)
    End Sub

    <Fact>
    Public Sub GameEndsOnlyWithAnEmptyDeckAndNoPairAmongTheFreeCards()
        TypeGame = 1 : FreeGames = 25
        ResetScoresToZero()
        ' Slot 17 (3) and slot 19 (2) differ by one yet count as no move. The TypeGame 3 check at
        ' the end shows that 19 and 20 are free, so slot 17 is not.
        Lay(1, 9, 17, 3, 19, 2, 20, 7, 23, 11)
        GameAidIsOn()
        Assert.False(AvailableMove)
        ' Without a move, the game is still not over while DeckNum keeps its fresh-state value.
        CkIfGameIsOver()
        Assert.NotEqual("GameOver", LastAction)
        ' The 7 in slot 20 and the 8 in slot 23 differ by one, which gives a move.
        v23 = 8
        GameAidIsOn()
        Assert.True(AvailableMove)
        ' An empty deck alone does not end the game while a move remains.
        DeckNum = 0
        CkIfGameIsOver()
        Assert.NotEqual("GameOver", LastAction)
        ' With an empty deck and no move, the game-over message appears and LastAction becomes
        ' "GameOver".
        v23 = 11
        Dim shown = Texts(Sub() CkIfGameIsOver())
        Assert.StartsWith("Sorry...  this game is over.", shown.Single())
        Assert.Equal("GameOver", LastAction)
        ' With TypeGame 3, the 2 in slot 19 and the 5 in slot 20 differ by three; no other pair of
        ' the laid values does.
        TypeGame = 3 : v20 = 5
        GameAidIsOn()
        Assert.True(AvailableMove)
    End Sub

    <Fact>
    Public Sub BonusFallsOnePercentEveryTwentySeconds()
        ' The bonus starts at 15% and loses one point as each 20 seconds passes: 20 s keeps 15%,
        ' 21 s gives 14%, 300 s keeps 1% and 301 s reaches 0%. At 0 s, BonusPC stays empty.
        For Each band In {New With {.Time = 0, .PC = ""}, New With {.Time = 20, .PC = "15%"}, New With {.Time = 21, .PC = "14%"},
                          New With {.Time = 300, .PC = "1%"}, New With {.Time = 301, .PC = "0%"}}
            ElapsedTime = band.Time : Score = 15000 : DeckNum = 9
            FigureBonusPoints()
            Assert.Equal(band.PC, BonusPC)
        Next
        ' At 110 s the bonus is 10%. Nine deck cards give 9 × 1000 = 9000, and 10% of 15000 + 9000
        ' = 24000 is 2400, for 26400 in all.
        ElapsedTime = 110 : Score = 15000 : DeckNum = 9
        FigureBonusPoints()
        Assert.Equal(26400, grTotalPoints)
        Assert.Equal(2400, grBonusPoints)
        Assert.Equal(9000, grPointsNumDeckCards)
        Assert.Equal("26,400", MainForm.lbl_Score.Text)
    End Sub

    ''' <summary>
    ''' topscore.dat is read as Input fields that alternate between score and name. File number 9 is
    ''' closed again so that the next call can reopen it.
    ''' </summary>
    Private Shared Function TopTen() As String()
        Dim fields As New List(Of String)
        FileOpen(9, Path.Combine(RunFolder, "Data", "topscore.dat"), OpenMode.Input)
        Do Until EOF(9)
            Dim field As String = ""
            Input(9, field)
            fields.Add(field)
        Loop
        FileClose(9)
        Return fields.ToArray()
    End Function

    ''' <summary>
    ''' A finished game is recorded by setting GameName and Score and then calling WriteTopTen.
    ''' </summary>
    Private Shared Sub Finish(name As String, points As Double)
        GameName = name : Score = points
        WriteTopTen()
    End Sub

    <Fact>
    Public Sub TopTenKeepsScoresHighestFirstWithTiesBelow()
        FreeGames = 25
        ResetScoresToZero()
        Finish("A", 5000)
        Finish("B", 9000)
        ' C ties B at 9000 and lands below it.
        Finish("C", 9000)
        Finish("D", 7000)
        Assert.Equal({"9000", "B", "9000", "C", "7000", "D", "5000", "A"}, TopTen().Take(8))
        ' With only four entries, the fifth score field reads "0".
        Assert.Equal("0", TopTen()(8))
        For n = 1 To 6
            Finish("E" & n, 1000 * n)
        Next
        ' After six more finishes, E6 (6000) and A (5000) are fourth and fifth. A stays above E5,
        ' whose 5000 came later.
        Assert.Equal({"6000", "E6", "5000", "A"}, TopTen().Skip(6).Take(4))
        Assert.Equal({"1000", "E1"}, TopTen().Skip(18))
        ' The bytes of score.dat are kept here to show that the next two finishes leave the file
        ' unchanged.
        Dim log = File.ReadAllBytes(Path.Combine(RunFolder, "Data", "score.dat"))
        ' 500 is below the tenth score of 1000, so the list stays as it was.
        Finish("Low", 500)
        Assert.Equal({"1000", "E1"}, TopTen().Skip(18))
        ' 1500 beats 1000, so Last replaces E1 as tenth and the list keeps twenty fields.
        Finish("Last", 1500)
        Assert.Equal({"1500", "Last"}, TopTen().Skip(18))
        Assert.Equal(20, TopTen().Length)
        Assert.Equal(log, File.ReadAllBytes(Path.Combine(RunFolder, "Data", "score.dat")))
    End Sub

    <Fact>
    Public Sub FreeTrialCountsDownFinishedGamesThenExpires()
        ResetScoresToZero()
        ' With one free game left, a finish counts down to zero without a message and updates the
        ' label.
        FreeGames = 1
        Assert.Empty(Texts(Sub() Finish("A", 5000)))
        Assert.Equal(0, FreeGames)
        Assert.Equal("Remaining Free-Trial Games: 0", MainForm.lbl_Games.Text)
        ' At zero, a finish shows exactly one message, titled as expired, and the count stays at
        ' zero.
        Dim shown = During(Sub() Finish("B", 6000))
        Assert.Equal("Free Trial Period Has Expired", shown.Single().Title)
        Assert.Equal(0, FreeGames)
        ' With AidNum set, the last message says Game Aid was on. C's 9000 never enters the list,
        ' although B's 6000 was recorded after the trial expired.
        AidNum = 1
        Dim aided = Texts(Sub() Finish("C", 9000))
        Assert.StartsWith("Since ""Game Aid"" was turned on", aided.Last())
        Assert.Equal({"6000", "B", "5000", "A"}, TopTen().Take(4))
    End Sub

    <Fact>
    Public Sub SettingsSurviveEncryptInfoAndDeCodeInfo()
        Background = 7 : Sound = False : TheDisplay = 2 : BackNum = 5 : GameAid = True : TypeGame = 3
        FirstGame = False : ExitSound = 1 : UseDeck = 2 : FreeGames = 11 : FreeOver = 1 : RegisteredVersion = False
        EncryptInfo()
        ' Each value except RegisteredVersion is overwritten here, so the asserts pass only if
        ' DeCodeInfo brings back what EncryptInfo stored.
        Background = 0 : Sound = True : TheDisplay = 0 : BackNum = 0 : GameAid = False : TypeGame = 0
        FirstGame = True : ExitSound = 0 : UseDeck = 0 : FreeGames = 0 : FreeOver = 0
        DeCodeInfo()
        Assert.Equal({7, 2, 5, 3, 1, 2, 11, 1}, {Background, TheDisplay, BackNum, TypeGame, ExitSound, UseDeck, FreeGames, FreeOver})
        Assert.Equal({False, True, False, False}, {Sound, GameAid, FirstGame, RegisteredVersion})
    End Sub

End Class
