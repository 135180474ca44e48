' Turns over the next deck card and decides how a game ends: as a win with a random message, or as
' a loss when no two open values differ by TypeGame. TurnOverNewUpCard takes the DeckNum-th field
' of DeckCards, shows its image in MainForm.pic_Deck, puts its value in v23 and starts the slide
' timer. CkIfGameIsOver works only once DeckNum is 0. It collects the nonzero slots among v01 to
' v23 whose listed blocking slots are zero, and calls GameHasFinished when no pair fits. These
' routines share module-level state such as I, J, cTemp, vTemp, DeckNum and the v slots.
Partial Module mod_Routines

    Public Sub TurnOverNewUpCard()
        Dim StoreDeckNum As Short

        ' When v01 is 0 the routine returns at once. DeckCards is not read, v23 is unchanged and
        ' no timer starts.
        If v01 = 0 Then
            Exit Sub
        End If

        ' Fields in DeckCards end at each "-". StoreDeckNum counts the dashes passed so far, so
        ' field n is the run of characters seen while the count is n-1. Example: "AH-2S-KD-" with
        ' DeckNum 2 skips "AH", collects "2S" while the count is 1, then stops at the second dash.
        ' With DeckNum 0 the count never equals -1, cTemp stays empty and the If below skips
        ' everything.
        cTemp = ""
        J = Len(DeckCards)
        For I = 1 To J

            If Mid$(DeckCards, I, 1) = "-" Then
                StoreDeckNum = StoreDeckNum + 1
                ' Stopping at the dash that ends the wanted field keeps the later fields out of
                ' cTemp. If there is no trailing dash, the loop instead ends when the string runs
                ' out.
                If StoreDeckNum = DeckNum Then
                    Exit For
                End If
            Else
                If StoreDeckNum = DeckNum - 1 Then
                    cTemp = cTemp + Mid$(DeckCards, I, 1)
                End If
            End If

        Next I

        ' Only a positive DeckNum turns a card. Every screen and timer change below depends on it.
        If DeckNum > 0 Then

            ' vTemp is read straight after LoadCard, and v23 takes its integer value.
            ' CkIfGameIsOver later reads v23 as the last value in its scan.
            LoadCard()

            v23 = CInt(vTemp)
            ' UpCardValue keeps the raw field text, while v23 keeps the number.
            UpCardValue = cTemp

            If Sound = True Then
                WAV_FileName = "flipcard.wav"
                PlayWAVfile()
            End If

            ' UseDeck chooses which form's pic_Temp holds the loaded face. That image moves to
            ' pic_Deck, and the temp picture is set to Nothing so the same image is not left
            ' behind on the card form.
            If UseDeck = 1 Then
                MainForm.pic_Deck.Image = CardForm.pic_Temp.Image
                CardForm.pic_Temp.Image = Nothing
            Else
                MainForm.pic_Deck.Image = CardForm2.pic_Temp.Image
                CardForm2.pic_Temp.Image = Nothing
            End If
            ' When DeckNum is 1 the deck picture is hidden instead of being given a back through
            ' LoadBack. All other values reload the back.
            If DeckNum = 1 Then
                MainForm.pic_Deck.Visible = False
            Else
                LoadBack()
            End If

            ' Starts the timer that GameHasFinished later turns off. It runs only when a card was
            ' actually turned.
            MainForm.timer_Other_SlideCards.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Ends a won game. It scores bonus points, writes the top-ten list, marks LastAction as
    ''' "GameOver", then shows a random message and refreshes the cards.
    ''' </summary>
    Public Sub PlayerWonGame()

        ' Bonus points are worked out before WriteTopTen runs, so the stored score includes them.
        FigureBonusPoints()
        WriteTopTen()
        LastAction = "GameOver"

        If Sound = True Then
            WAV_FileName = "clap.wav"
            PlayWAVfile()
        End If

        ' Rnd returns a value in [0, 1), so 9 * Rnd() lies in [0, 9), and CInt rounds it to a
        ' whole number from 0 to 9. For example, Rnd 0.03 gives 0.27, which becomes 0 and uses
        ' Case Else, while Rnd 0.95 gives 8.55, which becomes 9. This overwrites the shared I.
        Randomize()
        I = CInt(9 * Rnd())

        Dim win As String

        Select Case I
            Case 1
                win = "another big win to your credit. Way to Go! "
            Case 2
                win = "on your fantastic win! How about a High Five? "
            Case 3
                win = "you're now addicted to Magnificent Solitaire! "
            Case 4
                win = "winning is always better than the alternative! "
            Case 5
                win = "you won again! Can you do it one more time? "
            Case 6
                win = "on winning this game. Keep up the great job! "
            Case 7
                win = "did you make the ""Top 10"" with this win? "
            Case 8
                win = "on doing such a great job. What a Pro! "
            Case 9
                win = "you have been credited with another big WIN! "
            ' Case Else takes the value 0, since CInt can round small results down to it. Its text
            ' is the same as Case 6.
            Case Else
                win = "on winning this game. Keep up the great job! "
        End Select

        MsgBox("Congratulations... " + win, MsgBoxStyle.OkOnly, "Game Alert")
        ' MsgBox is modal, so the cards are redrawn only after the player closes the message.
        RefreshAllCards()

        ' This notice appears after WriteTopTen has already run. It only informs the player and
        ' does not change what was written.
        If AidNum > 0 Then
            MsgBox("Since ""Game Aid"" was turned on and was used during " & NL & _
                "this game, your score will not be considered for entry " & _
                NL & "into the ""Top 10 Scores"". Nice game! ", _
                MsgBoxStyle.Exclamation, "Game Alert")
        End If

    End Sub

    ''' <summary>
    ''' Decides whether the game is lost once the deck is empty. It stores up to seven values from
    ''' the playable slots in Num1 to Num7, then tests every ordered pair for a difference equal to
    ''' TypeGame. Finding any such pair returns quietly. Finding none stops the display timer and
    ''' calls GameHasFinished. Control moves between the slot checks and StoreValue by GoTo, not by
    ''' loops.
    ''' </summary>
    Public Sub CkIfGameIsOver()

        ' The layout is judged only when DeckNum is 0. While deck cards remain, the routine
        ' returns without looking at any slot.
        If DeckNum > 0 Then
            Exit Sub
        End If

        ' In Visual Basic all ten names here are Integer, and as locals they start at 0. So
        ' LookAtNums counts from 0, and any Num slot not filled below stays 0.
        Dim NextCheck, LookAtNums, CardValue As Integer, Num1, Num2, Num3, Num4, _
            Num5, Num6, Num7 As Integer

        ' Each check below takes a slot only when it is nonzero and the slots named after it are
        ' zero. NextCheck names the check right after the one that fired, so StoreValue can jump
        ' back to it. Its value is always the check's position plus one, from 2 for v01 to 24 for
        ' v23.
        If v01 <> 0 And v02 = 0 And v03 = 0 Then
            CardValue = v01
            NextCheck = 2
            GoTo StoreValue
        End If
Check02:
        If v02 <> 0 And v04 = 0 And v05 = 0 Then
            CardValue = v02
            NextCheck = 3
            GoTo StoreValue
        End If
Check03:
        If v03 <> 0 And v05 = 0 And v06 = 0 Then
            CardValue = v03
            NextCheck = 4
            GoTo StoreValue
        End If
Check04:
        If v04 <> 0 And v07 = 0 And v08 = 0 Then
            CardValue = v04
            NextCheck = 5
            GoTo StoreValue
        End If
Check05:
        If v05 <> 0 And v08 = 0 And v09 = 0 Then
            CardValue = v05
            NextCheck = 6
            GoTo StoreValue
        End If
Check06:
        If v06 <> 0 And v09 = 0 And v10 = 0 Then
            CardValue = v06
            NextCheck = 7
            GoTo StoreValue
        End If
Check07:
        If v07 <> 0 And v11 = 0 Then
            CardValue = v07
            NextCheck = 8
            GoTo StoreValue
        End If
Check08:
        ' v08 has no blocking slots listed, so any nonzero value counts. The same holds for v09,
        ' v19 to v22 and v23.
        If v08 <> 0 Then
            CardValue = v08
            NextCheck = 9
            GoTo StoreValue
        End If
Check09:
        If v09 <> 0 Then
            CardValue = v09
            NextCheck = 10
            GoTo StoreValue
        End If
Check10:
        If v10 <> 0 And v12 = 0 Then
            CardValue = v10
            NextCheck = 11
            GoTo StoreValue
        End If
Check11:
        If v11 <> 0 And v13 = 0 And v14 = 0 Then
            CardValue = v11
            NextCheck = 12
            GoTo StoreValue
        End If
Check12:
        If v12 <> 0 And v15 = 0 And v16 = 0 Then
            CardValue = v12
            NextCheck = 13
            GoTo StoreValue
        End If
Check13:
        If v13 <> 0 And v17 = 0 Then
            CardValue = v13
            NextCheck = 14
            GoTo StoreValue
        End If
Check14:
        If v14 <> 0 And v17 = 0 Then
            CardValue = v14
            NextCheck = 15
            GoTo StoreValue
        End If
Check15:
        If v15 <> 0 And v18 = 0 Then
            CardValue = v15
            NextCheck = 16
            GoTo StoreValue
        End If
Check16:
        If v16 <> 0 And v18 = 0 Then
            CardValue = v16
            NextCheck = 17
            GoTo StoreValue
        End If
Check17:
        If v17 <> 0 And v19 = 0 And v20 = 0 Then
            CardValue = v17
            NextCheck = 18
            GoTo StoreValue
        End If
Check18:
        If v18 <> 0 And v21 = 0 And v22 = 0 Then
            CardValue = v18
            NextCheck = 19
            GoTo StoreValue
        End If
Check19:
        If v19 <> 0 Then
            CardValue = v19
            NextCheck = 20
            GoTo StoreValue
        End If
Check20:
        If v20 <> 0 Then
            CardValue = v20
            NextCheck = 21
            GoTo StoreValue
        End If
Check21:
        If v21 <> 0 Then
            CardValue = v21
            NextCheck = 22
            GoTo StoreValue
        End If
Check22:
        If v22 <> 0 Then
            CardValue = v22
            NextCheck = 23
            GoTo StoreValue
        End If
Check23:
        ' v23 is the value TurnOverNewUpCard stores for the up card, so it is always the last
        ' value collected when nonzero.
        If v23 <> 0 Then
            CardValue = v23
            NextCheck = 24
            GoTo StoreValue
        End If
Check24:
        ' At Check24, LookAtNums holds how many values were stored. With 0 or 1 there is no pair,
        ' so control drops through to the game-over steps. Each case tests both orders of every
        ' pair, so the test amounts to the absolute difference equalling TypeGame. Example:
        ' TypeGame 1 with Num1 = 6 and Num2 = 5 gives 6 - 5 = 1, so the routine exits and the game
        ' goes on.
        Select Case LookAtNums
            Case Is = 0

            Case Is = 1

            Case Is = 2
                If Num1 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num1 = TypeGame Then
                    Exit Sub
                End If
            Case Is = 3
                If Num1 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num2 = TypeGame Then
                    Exit Sub
                End If
            Case Is = 4
                If Num1 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num3 = TypeGame Then
                    Exit Sub
                End If
            Case Is = 5
                If Num1 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num4 = TypeGame Then
                    Exit Sub
                End If
            Case Is = 6
                If Num1 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num6 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num6 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num6 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num6 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num6 = TypeGame Then
                    Exit Sub
                End If
                If Num6 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num6 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num6 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num6 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num6 - Num5 = TypeGame Then
                    Exit Sub
                End If
            Case Is = 7
                If Num1 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num6 = TypeGame Then
                    Exit Sub
                End If
                If Num1 - Num7 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num6 = TypeGame Then
                    Exit Sub
                End If
                If Num2 - Num7 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num6 = TypeGame Then
                    Exit Sub
                End If
                If Num3 - Num7 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num6 = TypeGame Then
                    Exit Sub
                End If
                If Num4 - Num7 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num6 = TypeGame Then
                    Exit Sub
                End If
                If Num5 - Num7 = TypeGame Then
                    Exit Sub
                End If
                If Num6 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num6 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num6 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num6 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num6 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num6 - Num7 = TypeGame Then
                    Exit Sub
                End If
                If Num7 - Num1 = TypeGame Then
                    Exit Sub
                End If
                If Num7 - Num2 = TypeGame Then
                    Exit Sub
                End If
                If Num7 - Num3 = TypeGame Then
                    Exit Sub
                End If
                If Num7 - Num4 = TypeGame Then
                    Exit Sub
                End If
                If Num7 - Num5 = TypeGame Then
                    Exit Sub
                End If
                If Num7 - Num6 = TypeGame Then
                    Exit Sub
                End If
        End Select

        ' This point is reached only when no tested pair matched. The display timer is stopped
        ' before GameHasFinished shows its modal message.
        MainForm.timer_Display.Enabled = False
        GameHasFinished()
        ' Without this Exit Sub, control would fall into StoreValue and store CardValue again
        ' after the game had already been ended.
        Exit Sub

StoreValue:

        ' LookAtNums picks the next free Num variable. The first slot found goes to Num1, the
        ' second to Num2, and so on in check order.
        LookAtNums = LookAtNums + 1

        Select Case LookAtNums
            Case 1
                Num1 = CardValue
            Case 2
                Num2 = CardValue
            Case 3
                Num3 = CardValue
            Case 4
                Num4 = CardValue
            Case 5
                Num5 = CardValue
            Case 6
                Num6 = CardValue
            Case 7
                Num7 = CardValue
        End Select

        ' This is the return jump. Each case must match the NextCheck set by its check, or the
        ' scan resumes at the wrong slot and skips or repeats checks. A value of 24 leads on to
        ' the pair test.
        Select Case NextCheck
            Case 2
                GoTo Check02
            Case 3
                GoTo Check03
            Case 4
                GoTo Check04
            Case 5
                GoTo Check05
            Case 6
                GoTo Check06
            Case 7
                GoTo Check07
            Case 8
                GoTo Check08
            Case 9
                GoTo Check09
            Case 10
                GoTo Check10
            Case 11
                GoTo Check11
            Case 12
                GoTo Check12
            Case 13
                GoTo Check13
            Case 14
                GoTo Check14
            Case 15
                GoTo Check15
            Case 16
                GoTo Check16
            Case 17
                GoTo Check17
            Case 18
                GoTo Check18
            Case 19
                GoTo Check19
            Case 20
                GoTo Check20
            Case 21
                GoTo Check21
            Case 22
                GoTo Check22
            Case 23
                GoTo Check23
            Case 24
                GoTo Check24
        End Select

    End Sub

    ''' <summary>
    ''' Ends a lost game. It stops the slide timer, adds bonus points, tells the player no moves
    ''' remain, then marks LastAction and writes the top-ten list.
    ''' </summary>
    Public Sub GameHasFinished()

        ' This turns off the timer that TurnOverNewUpCard enables, so no slide starts after the
        ' game has ended.
        MainForm.timer_Other_SlideCards.Enabled = False

        ' As in PlayerWonGame, bonus points are figured before WriteTopTen, so the written score
        ' includes them.
        FigureBonusPoints()

        MsgBox("Sorry...  this game is over." & NL & _
            "There are no more possible moves. " & NL & _
            "Better luck on your next game! ", MsgBoxStyle.Exclamation, "Game Alert")

        ' Here LastAction becomes "GameOver" before WriteTopTen runs. In PlayerWonGame it is set
        ' afterwards.
        LastAction = "GameOver"
        WriteTopTen()

    End Sub

End Module
