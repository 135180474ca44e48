''' <summary>J1: start the program.</summary>
Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartReadsTheSettingsAndDealsTheGame()
        ' Game.Play starts the program and then runs the body against the resulting state.
        Game.Play(
            Sub()
                Assert.Equal(1, TypeGame)
                Assert.True(Sound)
                Assert.Equal(25, FreeGames)
                Assert.False(PlayersName)
                Assert.Equal("C:\Program Files\Internet Explorer\iexplore.exe", BrowserPath)
                Assert.True(File.Exists(Marker("MS-VT-001.DAT")))
                Assert.True(MainForm.Visible)
                Assert.False(StartingUp)
                ' Each of the 22 pyramid slots holds a code and its rank (code - 1) Mod 13 + 1, so
                ' code 27 gives 1, and its picture is visible.
                For n = 1 To 22
                    Dim code = CInt(Slot("C" & n.ToString("00")))
                    Assert.Equal((code - 1) Mod 13 + 1, CInt(Slot("v" & n.ToString("00"))))
                    Assert.True(MainForm.Controls("pic_Card_" & n.ToString("00")).Visible)
                Next
                ' 52 codes, less 22 in the pyramid and 1 up card, leave 29 in the deck, which
                ' matches the label.
                Assert.Equal(29, DeckCards.Split("-"c).Count(Function(c) c <> ""))
                Assert.True(MainForm.pic_Card_23.Visible)
                Assert.Equal((C23 - 1) Mod 13 + 1, v23)
                Assert.Equal("29 Cards Left", MainForm.lbl_CardsInDeck.Text)
                Assert.Equal("Remaining Free-Trial Games: 25", MainForm.lbl_Games.Text)
                ' Exactly one message is shown at start: the free-trial notice.
                Assert.Equal({"Non-Registered Version"}, Shown.Select(Function(s) s.Title))
                Assert.StartsWith("During your free-trial period", Shown(0).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ShuffleGivesEveryCodeOnce()
        ShuffleCards()
        ' Nine one-digit codes take 2 characters each and 43 two-digit codes take 3, so 18 + 129 =
        ' 147. The sorted comparison then checks that each of 1 to 52 appears once.
        Assert.Equal(147, strAllCards.Length)
        Assert.EndsWith("-", strAllCards)
        Assert.Equal(Enumerable.Range(1, 52), strAllCards.TrimEnd("-"c).Split("-"c).Select(Function(c) CInt(c)).OrderBy(Function(c) c))
    End Sub

    <Fact>
    Public Sub CardValuesSplitIntoPyramidUpCardAndDeck()
        ' Feeding codes 52 down to 1 shows the split order: the first 22 codes fill C01 to C22,
        ' the 23rd becomes the up card, and the last 29 stay in DeckCards in order.
        strAllCards = String.Join("", Enumerable.Range(1, 52).Reverse().Select(Function(c) c & "-"))
        GetCardValues()
        Assert.Equal(52, CInt(C01))
        Assert.Equal(31, CInt(C22))
        Assert.Equal(30, CInt(C23))
        Assert.Equal(String.Join("", Enumerable.Range(1, 29).Reverse().Select(Function(c) c & "-")), DeckCards)
    End Sub

    <Theory>
    <InlineData(13, "Spade_13", 13)>
    <InlineData(14, "Diamond_1", 1)>
    <InlineData(30, "Club_4", 4)>
    <InlineData(52, "Heart_13", 13)>
    Public Sub LoadCardsGivesRankAndFaceOfEitherDeck(code As Integer, face As String, rank As Integer)
        ' A code gives the same rank under either deck, and UseDeck only chooses which form
        ' supplies the face. For example, 30 gives (30-1) Mod 13 + 1 = 4 and a Club face.
        For Each deck As Form In {CardForm, CardForm2}
            UseDeck = If(deck Is CardForm, 1, 2)
            cTemp = CStr(code)
            LoadCards()
            Assert.Equal(CStr(rank), vTemp)
            Assert.Same(CType(deck.Controls("pic_" & face), PictureBox).Image, CType(deck.Controls("pic_Temp"), PictureBox).Image)
        Next
    End Sub

End Class
