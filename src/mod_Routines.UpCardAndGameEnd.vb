Partial Module mod_Routines

    ''' <summary>
    ''' Takes the DeckNum-th group of DeckCards, keeps it as UpCardValue, moves its picture onto
    ''' pic_Deck and starts the slide timer.
    ''' </summary>
    Public Sub TurnOverNewUpCard()
        ' Starts at zero on each call.
        Dim StoreDeckNum As Short

        ' When v01 is zero nothing is turned and the loop below does not run.
        If v01 = 0 Then
            Exit Sub
        End If

        cTemp = ""
        ' StoreDeckNum counts the separators passed, so characters are kept only from group
        ' DeckNum - 1, counted from zero, and the loop stops at the separator that closes that
        ' group. For example, DeckCards = "AB-CD-EF" with DeckNum = 2 gives cTemp = "CD". The last
        ' group needs no trailing separator. With DeckNum at zero nothing is kept.
        J = Len(DeckCards)
        For I = 1 To J

            If Mid$(DeckCards, I, 1) = "-" Then
                StoreDeckNum = StoreDeckNum + 1
                If StoreDeckNum = DeckNum Then
                    Exit For
                End If
            Else
                If StoreDeckNum = DeckNum - 1 Then
                    cTemp = cTemp + Mid$(DeckCards, I, 1)
                End If
            End If

        Next I

        ' A DeckNum of zero skips the load, sound and timer, and cTemp stays empty.
        If DeckNum > 0 Then

            LoadCard()

            ' vTemp is read only after LoadCard has run, so keep this order.
            v23 = CInt(vTemp)
            UpCardValue = cTemp

            If Sound = True Then
                WAV_FileName = "flipcard.wav"
                PlayWAVfile()
            End If

            ' Any UseDeck other than 1 takes the picture from CardForm2. pic_Temp is emptied once
            ' its image has been handed to pic_Deck.
            If UseDeck = 1 Then
                MainForm.pic_Deck.Image = CardForm.pic_Temp.Image
                CardForm.pic_Temp.Image = Nothing
            Else
                MainForm.pic_Deck.Image = CardForm2.pic_Temp.Image
                CardForm2.pic_Temp.Image = Nothing
            End If
            ' At DeckNum 1 the deck picture is hidden instead of being given a back.
            If DeckNum = 1 Then
                MainForm.pic_Deck.Visible = False
            Else
                LoadBack()
            End If

            ' Enabled only when a card was turned.
            MainForm.timer_Other_SlideCards.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Ends a won game in this order: bonus, Top 10 write, sound, a random message, then a redraw
    ''' of all cards.
    ''' </summary>
    Public Sub PlayerWonGame()

        ' Bonus points are figured before the Top 10 table is written.
        FigureBonusPoints()
        WriteTopTen()
        LastAction = "GameOver"

        If Sound = True Then
            WAV_FileName = "clap.wav"
            PlayWAVfile()
        End If

        ' Rnd is in [0, 1), so 9 * Rnd stays below 9 and CInt rounds it to a whole number from 0
        ' to 9. Both 0 (below 0.5) and 9 (8.5 and up) cover half the width of the others. A result
        ' of 0 goes to Case Else, which repeats the Case 6 text.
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
            Case Else
                win = "on winning this game. Keep up the great job! "
        End Select

        MsgBox("Congratulations... " + win, MsgBoxStyle.OkOnly, "Game Alert")
        RefreshAllCards()

        If AidNum > 0 Then
            MsgBox("Since ""Game Aid"" was turned on and was used during " & NL & _
                "this game, your score will not be considered for entry " & _
                NL & "into the ""Top 10 Scores"". Nice game! ", _
                MsgBoxStyle.Exclamation, "Game Alert")
        End If

    End Sub

    ''' <summary>
    ''' Ends the game when the deck is empty and no move is left. A move counts as left when two
    ''' collected values differ by exactly TypeGame. In that case the sub returns without changing
    ''' anything.
    ''' </summary>
    Public Sub CkIfGameIsOver()

        ' While DeckNum is above zero, the game is never ended here.
        If DeckNum > 0 Then
            Exit Sub
        End If

        ' In VB.NET the As clause applies to every name in its group, so all of these are Integer
        ' and start at zero. LookAtNums counts the values collected so far.
        Dim FirstTime, LookAtNums, CardNum As Integer, Num1, Num2, Num3, Num4, _
            Num5, Num6, Num7 As Integer

        ' Each check below takes a slot only when it is nonzero and the slots named after it are
        ' zero. FirstTime records which check fired, so BelongWithinTab1 can jump back to the
        ' label right after that check. Its value is always the check's position plus one, from 2
        ' for v01 to 24 for v23.
        If v01 <> 0 And v02 = 0 And v03 = 0 Then
            CardNum = v01
            FirstTime = 2
            GoTo BelongWithinTab1
        End If
ImStillInside1:
        If v02 <> 0 And v04 = 0 And v05 = 0 Then
            CardNum = v02
            FirstTime = 3
            GoTo BelongWithinTab1
        End If
ImStillInside2:
        If v03 <> 0 And v05 = 0 And v06 = 0 Then
            CardNum = v03
            FirstTime = 4
            GoTo BelongWithinTab1
        End If
ImStillInside3:
        If v04 <> 0 And v07 = 0 And v08 = 0 Then
            CardNum = v04
            FirstTime = 5
            GoTo BelongWithinTab1
        End If
ImStillInside4:
        If v05 <> 0 And v08 = 0 And v09 = 0 Then
            CardNum = v05
            FirstTime = 6
            GoTo BelongWithinTab1
        End If
ImStillInside5:
        If v06 <> 0 And v09 = 0 And v10 = 0 Then
            CardNum = v06
            FirstTime = 7
            GoTo BelongWithinTab1
        End If
ImStillInside6:
        If v07 <> 0 And v11 = 0 Then
            CardNum = v07
            FirstTime = 8
            GoTo BelongWithinTab1
        End If
ImStillInside7:
        ' v08, v09 and v19 through v23 need no other slot to be zero.
        If v08 <> 0 Then
            CardNum = v08
            FirstTime = 9
            GoTo BelongWithinTab1
        End If
ImStillInside8:
        If v09 <> 0 Then
            CardNum = v09
            FirstTime = 10
            GoTo BelongWithinTab1
        End If
ImStillInside9:
        If v10 <> 0 And v12 = 0 Then
            CardNum = v10
            FirstTime = 11
            GoTo BelongWithinTab1
        End If
ImStillInside10:
        If v11 <> 0 And v13 = 0 And v14 = 0 Then
            CardNum = v11
            FirstTime = 12
            GoTo BelongWithinTab1
        End If
ImStillInside11:
        If v12 <> 0 And v15 = 0 And v16 = 0 Then
            CardNum = v12
            FirstTime = 13
            GoTo BelongWithinTab1
        End If
ImStillInside12:
        If v13 <> 0 And v17 = 0 Then
            CardNum = v13
            FirstTime = 14
            GoTo BelongWithinTab1
        End If
ImStillInside13:
        If v14 <> 0 And v17 = 0 Then
            CardNum = v14
            FirstTime = 15
            GoTo BelongWithinTab1
        End If
ImStillInside14:
        If v15 <> 0 And v18 = 0 Then
            CardNum = v15
            FirstTime = 16
            GoTo BelongWithinTab1
        End If
ImStillInside15:
        If v16 <> 0 And v18 = 0 Then
            CardNum = v16
            FirstTime = 17
            GoTo BelongWithinTab1
        End If
ImStillInside16:
        If v17 <> 0 And v19 = 0 And v20 = 0 Then
            CardNum = v17
            FirstTime = 18
            GoTo BelongWithinTab1
        End If
ImStillInside17:
        If v18 <> 0 And v21 = 0 And v22 = 0 Then
            CardNum = v18
            FirstTime = 19
            GoTo BelongWithinTab1
        End If
ImStillInside18:
        If v19 <> 0 Then
            CardNum = v19
            FirstTime = 20
            GoTo BelongWithinTab1
        End If
ImStillInside19:
        If v20 <> 0 Then
            CardNum = v20
            FirstTime = 21
            GoTo BelongWithinTab1
        End If
ImStillInside20:
        If v21 <> 0 Then
            CardNum = v21
            FirstTime = 22
            GoTo BelongWithinTab1
        End If
ImStillInside21:
        If v22 <> 0 Then
            CardNum = v22
            FirstTime = 23
            GoTo BelongWithinTab1
        End If
ImStillInside22:
        ' v23 is set in TurnOverNewUpCard from vTemp, so the card turned there takes part in the
        ' pairing too.
        If v23 <> 0 Then
            CardNum = v23
            FirstTime = 24
            GoTo BelongWithinTab1
        End If
ImStillInside22A:
        ' With zero or one value no pair can exist, so those cases fall through and the game ends.
        ' Both orders of every pair are tested, which amounts to testing the absolute difference.
        ' For example, Num1 = 4, Num2 = 9 and TypeGame = 5 exits on Num2 - Num1. A value is never
        ' paired with itself.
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

        ' The display timer stops before GameHasFinished shows its message.
        MainForm.timer_Display.Enabled = False
        GameHasFinished()
        Exit Sub

BelongWithinTab1:

        ' Values go into Num1 through Num7 in the order the checks fire.
        LookAtNums = LookAtNums + 1

        Select Case LookAtNums
            Case 1
                Num1 = CardNum
            Case 2
                Num2 = CardNum
            Case 3
                Num3 = CardNum
            Case 4
                Num4 = CardNum
            Case 5
                Num5 = CardNum
            Case 6
                Num6 = CardNum
            Case 7
                Num7 = CardNum
        End Select

        ' This is the return jump. Each case must match the FirstTime set by its check, or the
        ' scan resumes at the wrong slot and skips or repeats checks. A value of 24 leads on to
        ' the pair test.
        Select Case FirstTime
            Case 2
                GoTo ImStillInside1
            Case 3
                GoTo ImStillInside2
            Case 4
                GoTo ImStillInside3
            Case 5
                GoTo ImStillInside4
            Case 6
                GoTo ImStillInside5
            Case 7
                GoTo ImStillInside6
            Case 8
                GoTo ImStillInside7
            Case 9
                GoTo ImStillInside8
            Case 10
                GoTo ImStillInside9
            Case 11
                GoTo ImStillInside10
            Case 12
                GoTo ImStillInside11
            Case 13
                GoTo ImStillInside12
            Case 14
                GoTo ImStillInside13
            Case 15
                GoTo ImStillInside14
            Case 16
                GoTo ImStillInside15
            Case 17
                GoTo ImStillInside16
            Case 18
                GoTo ImStillInside17
            Case 19
                GoTo ImStillInside18
            Case 20
                GoTo ImStillInside19
            Case 21
                GoTo ImStillInside20
            Case 22
                GoTo ImStillInside21
            Case 23
                GoTo ImStillInside22
            Case 24
                GoTo ImStillInside22A
        End Select

    End Sub

    ''' <summary>
    ''' Ends a lost game. CkIfGameIsOver calls this after stopping the display timer.
    ''' </summary>
    Public Sub GameHasFinished()

        ' The slide timer is stopped first, because a Windows Forms timer keeps ticking while a
        ' message box is open.
        MainForm.timer_Other_SlideCards.Enabled = False

        FigureBonusPoints()

        MsgBox("Sorry...  this game is over." & NL & _
            "There are no more possible moves. " & NL & _
            "Better luck on your next game! ", MsgBoxStyle.Exclamation, "Game Alert")

        ' Set before WriteTopTen, the same as in PlayerWonGame.
        LastAction = "GameOver"
        WriteTopTen()

    End Sub

End Module
