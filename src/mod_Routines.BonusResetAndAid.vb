' Routines for the end and start of a game and for a few helper jobs, all working on module-level
' state shared across mod_Routines and on MainForm controls rather than on arguments or return
' values. Scoring takes the final Score, the cards left in DeckNum and ElapsedTime, builds a bonus
' total, and copies the parts into the gr variables that the score form reads. The new-game reset
' puts those same scoring variables, the clock and the board flags back to their starting values,
' and it also stops the timer. A move finder gathers the values at qualifying board positions and
' tests every pair for a difference equal to TypeGame. The rest repaints parts of the main form,
' overwrites the top-score file with empty entries, and cuts a stored path down to its file name
' in place.
Option Strict On
Option Explicit On

Partial Module mod_Routines

    ''' <summary>
    ''' Turns the end-of-game state into the final score. The total is Score (points already earned)
    ''' plus 1000 per card still in DeckNum, scaled up by a percentage that drops one point for each
    ''' band of 20 ElapsedTime. It starts at 15% and reaches nothing past 300. Score is overwritten
    ''' with the total, so this should run once per game: a second call would add the deck points
    ''' and bonus again on top.
    ''' </summary>
    Public Sub FigureBonusPoints()

        ' Multiplier from 1.15 down to 1, applied to Score plus deck points together.
        Dim iPC As Single

        ' An ElapsedTime of zero or less takes the Else branch with no bonus.
        ' NewGameResetVariables leaves it at 0, so this happens when the timer never ran.
        If ElapsedTime > 0 Then
            ' Each band is 20 wide, and BonusPC keeps the same rate as text for the score form.
            ' For example, ElapsedTime 90 lands in 81 To 100, which gives iPC 1.11 and "11%".
            Select Case ElapsedTime
                Case 0 To 20
                    iPC = 1.15
                    BonusPC = "15%"
                Case 21 To 40
                    iPC = 1.14
                    BonusPC = "14%"
                Case 41 To 60
                    iPC = 1.13
                    BonusPC = "13%"
                Case 61 To 80
                    iPC = 1.12
                    BonusPC = "12%"
                Case 81 To 100
                    iPC = 1.11
                    BonusPC = "11%"
                Case 101 To 120
                    iPC = 1.1
                    BonusPC = "10%"
                Case 121 To 140
                    iPC = 1.09
                    BonusPC = "9%"
                Case 141 To 160
                    iPC = 1.08
                    BonusPC = "8%"
                Case 161 To 180
                    iPC = 1.07
                    BonusPC = "7%"
                Case 181 To 200
                    iPC = 1.06
                    BonusPC = "6%"
                Case 201 To 220
                    iPC = 1.05
                    BonusPC = "5%"
                Case 221 To 240
                    iPC = 1.04
                    BonusPC = "4%"
                Case 241 To 260
                    iPC = 1.03
                    BonusPC = "3%"
                Case 261 To 280
                    iPC = 1.02
                    BonusPC = "2%"
                Case 281 To 300
                    iPC = 1.01
                    BonusPC = "1%"
                ' Past 300 there is no bonus, but the total still goes through the same multiply
                ' below with iPC 1.
                Case Else
                    iPC = 1
                    BonusPC = "0%"
            End Select

            'Figure bonus
            BaseScore = Score
            ' DeckPoints is added before the multiply, so the bonus is paid on deck points too.
            ' Example: Score 4000, DeckNum 6 and ElapsedTime 90 give DeckPoints 6000. The new
            ' Score is Int(10000 × 1.11) = 11100, and BonusPoints is 11100 − 4000 − 6000 = 1100.
            DeckPoints = DeckNum * 1000
            Score = Int((Score + DeckPoints) * iPC) 'Multiply the total by the PC
            ' BonusPoints is found by subtracting from the truncated total rather than worked out
            ' on its own. That way the base, deck and bonus parts shown on the score form add back
            ' to the new Score.
            BonusPoints = Int(Score - BaseScore - DeckPoints)
            ' Shows the new total on the main form with digit grouping from the "0,000" format.
            MainForm.lbl_Score.Text = Format(Score, "0,000")
        Else
            ' With no time, the same deck points are still added. BonusPC is left blank and
            ' BonusPoints is 0, so the score form shows no bonus line value.
            BonusPC = ""
            BonusPoints = 0
            BaseScore = Score
            DeckPoints = DeckNum * 1000
            Score = Int(Score + DeckPoints)
            MainForm.lbl_Score.Text = Format(Score, "0,000")
        End If

        'Setup variables for score form
        grElapsedTime = MainForm.lbl_TimeDisplay.Text
        grNumCardsRemoved = CType(CdOff, Int16) 'This could be 52
        ' This gets BaseScore, which is Score as it stood before deck points and bonus were added
        ' above.
        grPointsCardsRemoved = CType((BaseScore), Int32)
        grNumDeckCards = DeckNum
        grPointsNumDeckCards = CType((DeckPoints), Int32)
        grBonusPercent = BonusPC
        grBonusPoints = CType((BonusPoints), Int32)
        ' grTotalPoints is the same total just written to the score label.
        grTotalPoints = CType((Score), Int32)


    End Sub

    ''' <summary>
    ''' Puts the main form and the shared game variables set here back to a fresh game: clock
    ''' stopped and showing 00:00, score 0, 30 cards in the deck, the Start Timer and Game Aid menus
    ''' enabled, and all 23 Pk flags cleared.
    ''' </summary>
    Public Sub NewGameResetVariables()

        If SecurityAlert = True Then
            'Force LastAction to reset to GameOver so there is no chance of hacking by 
            'changing the dat file to say NewGame
            LastAction = "GameOver"
        End If
        MainForm.lbl_Score.Text = "000"
        MainForm.mnu_Play_StartTimer.Enabled = True
        MainForm.mnu_Options_GameAid.Enabled = True
        ' The display timer is stopped and the Start Timer menu re-enabled, so the clock stays
        ' still until it is started again.
        MainForm.timer_Display.Enabled = False
        MainForm.lbl_TimeDisplay.Text = "00:00"

        'Timer variables
        ThisHr = ""
        ThisMin = ""
        ThisSec = ""
        NumTime = 0
        NumHr = 0
        NumMin = 0
        NumSec = 0
        ' Leaving ElapsedTime at 0 sends FigureBonusPoints down its no-bonus branch if the game
        ' ends before the timer is started.
        ElapsedTime = 0
        TimeStarted = 0
        TimeNow = 0

        AidNum = 0
        BaseScore = 0
        BonusPC = ""
        BonusPoints = 0
        CdOff = 0
        DeckPoints = 0
        LastAction = ""
        DeckCards = ""
        ' DeckNum and the "30 Cards Left" label must be kept in step. FigureBonusPoints pays 1000
        ' points for each card still counted in DeckNum.
        DeckNum = 30
        DeckMouseClk = 0
        PlayedWAV = False
        Score = 0 'THIS MUST BE RESET TO ZERO HERE OR ELSE TOO MANY POINTS OVER TIME
        StartUp = False
        UnderUpCard = ""
        UpCard = True
        UpCardValue = ""
        vUP = 0
        MainForm.lbl_CardsInDeck.Text = "30 Cards Left"
        ' pic_Card_23 is hidden at each new game, while the other card pictures are not touched
        ' here.
        MainForm.pic_Card_23.Visible = False

        'Set the PK variables all false
        Pk01 = False
        Pk02 = False
        Pk03 = False
        Pk04 = False
        Pk05 = False
        Pk06 = False
        Pk07 = False
        Pk08 = False
        Pk09 = False
        Pk10 = False
        Pk11 = False
        Pk12 = False
        Pk13 = False
        Pk14 = False
        Pk15 = False
        Pk16 = False
        Pk17 = False
        Pk18 = False
        Pk19 = False
        Pk20 = False
        Pk21 = False
        Pk22 = False
        Pk23 = False

    End Sub

    ''' <summary>
    ''' Decides whether a move is open and reports the answer only through AvailableMove. It walks
    ''' positions v01 to v23 in order and collects the value of each position that passes its test
    ''' into vTest1 to vTest7. The Check24 block then compares every ordered pair of collected
    ''' values for a difference of exactly TypeGame. The labels and GoTo jumps make a loop: each
    ''' passing check jumps to StoreValue, and StoreValue jumps back to the check after it.
    ''' </summary>
    Public Sub GameAidIsOn()

        Dim vTest1 As Integer
        Dim vTest2 As Integer
        Dim vTest3 As Integer
        Dim vTest4 As Integer
        Dim vTest5 As Integer
        Dim vTest6 As Integer
        Dim vTest7 As Integer
        Dim I As Integer
        Dim NextCheck As Integer
        Dim CardValue As Integer

        ' Starting from False means every path that finds no pair leaves it False, including the
        ' Case Else exit in the jump table.
        AvailableMove = False

        ' A position qualifies when its own value is nonzero and each later position named in its
        ' test is zero. Each passing check sets NextCheck to the number of the label that follows
        ' it, which is how the scan resumes after StoreValue.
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
        ' v07 names only v11 as a later position, while v06 and earlier each name two.
        If v07 <> 0 And v11 = 0 Then
            CardValue = v07
            NextCheck = 8
            GoTo StoreValue
        End If
Check08:
        ' v08 and v09 name no other position, so any nonzero value there qualifies; the same holds
        ' for v19 to v23.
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
        ' v13 and v14 both depend on v17 alone, and v15 and v16 both on v18, so one nonzero value
        ' in v17 or v18 holds back two positions.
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
        If v23 <> 0 Then
            CardValue = v23
            NextCheck = 24
            GoTo StoreValue
        End If
Check24:
        Select Case I
            Case 0
            Case 1
            Case 2
                If (vTest1 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                End If
            Case 3
                If (vTest1 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                End If
            Case 4
                If (vTest1 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                End If
            Case 5
                If (vTest1 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                End If
            Case 6
                If (vTest1 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest6 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest6 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest6 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest6 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest6 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest6 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest6 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest6 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest6 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest6 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                End If
            Case 7
                If (vTest1 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest6 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest1 - vTest7 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest6 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest2 - vTest7 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest6 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest3 - vTest7 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest6 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest4 - vTest7 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest6 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest5 - vTest7 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest6 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest6 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest6 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest6 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest6 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest6 - vTest7 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest7 - vTest1 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest7 - vTest2 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest7 - vTest3 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest7 - vTest4 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest7 - vTest5 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                ElseIf (vTest7 - vTest6 = TypeGame) Then
                    AvailableMove = True
                    Exit Sub
                End If
        End Select
        AvailableMove = False
        Exit Sub

StoreValue:
        I = I + 1
        Select Case I
            Case 1
                vTest1 = CardValue
            Case 2
                vTest2 = CardValue
            Case 3
                vTest3 = CardValue
            Case 4
                vTest4 = CardValue
            Case 5
                vTest5 = CardValue
            Case 6
                vTest6 = CardValue
            Case 7
                vTest7 = CardValue
        End Select
        ' NextCheck must always name the check that follows the one that jumped here, or positions
        ' get skipped or rechecked. 24 leads on to the pair test.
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
            Case Else
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Forces an immediate repaint of whichever area TheDisplay selects: the small logo when it is
    ''' 1, otherwise the score picture and the score label.
    ''' </summary>
    Public Sub MenuRefresh()

        If TheDisplay = 1 Then
            MainForm.pic_LogoSmall.Refresh()
        Else
            MainForm.pic_Score.Refresh()
            MainForm.lbl_Score.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Recreates topscore.dat in the Data folder under strPath with ten entries, each a 0 followed
    ''' by an empty string. Whatever reads the file back must expect that count and that order.
    ''' </summary>
    Public Sub ResetScoresToZero()

        'This code resets the top scores to zero

        FileOpen(1, strPath & "\Data\topscore.dat", OpenMode.Output)

        ' OpenMode.Output has already replaced any existing file. Write puts each value out
        ' comma-delimited, with strings in quotes.
        Write(1, 0)
        Write(1, "")
        Write(1, 0)
        Write(1, "")
        Write(1, 0)
        Write(1, "")
        Write(1, 0)
        Write(1, "")
        Write(1, 0)
        Write(1, "")
        Write(1, 0)
        Write(1, "")
        Write(1, 0)
        Write(1, "")
        Write(1, 0)
        Write(1, "")
        Write(1, 0)
        Write(1, "")
        Write(1, 0)
        Write(1, "")

        ' File number 1 is fixed, so it must be free when this runs, because FileOpen raises an
        ' error if that number is already open. FileClose releases it for the next use.
        FileClose(1)

    End Sub

    ''' <summary>
    ''' Cuts strTemp1 down in place to the text after its last backslash. It uses the shared I, J
    ''' and strChar as working variables, so whatever they held before is lost.
    ''' </summary>
    Public Sub GetCB_FileName()

        Dim strTemp As String

        'This sub extracts the filenames from the fully qualified path name
        J = Len(strTemp1)
        I = J
        ' Walks back from the last character, putting each one in front of strTemp until a
        ' backslash is met. For example, "C:\Decks\blue.bmp" becomes "blue.bmp". An empty string
        ' skips the loop, and with no backslash the loop runs out and leaves strTemp1 unchanged.
        Do While I >= 1
            strChar = Mid(strTemp1, I, 1)
            If strChar <> "\" Then
                If I = J Then
                    strTemp = strChar
                Else
                    strTemp = strChar & strTemp
                End If
            Else
                ' A backslash as the very last character reaches here before strTemp has ever been
                ' set, so strTemp1 is then assigned Nothing.
                strTemp1 = strTemp
                Exit Do
            End If
            I = I - 1
        Loop

    End Sub

    ''' <summary>
    ''' Same backward scan as GetCB_FileName, but applied to strTemp2. It has the same results for
    ''' an empty string, no backslash or a trailing backslash, and it also overwrites I, J and
    ''' strChar.
    ''' </summary>
    Public Sub GetBG_FileName()

        Dim strTemp As String

        'This sub extracts the filenames from the fully qualified path name
        J = Len(strTemp2)
        I = J
        Do While I >= 1
            strChar = Mid(strTemp2, I, 1)
            If strChar <> "\" Then
                If I = J Then
                    strTemp = strChar
                Else
                    strTemp = strChar & strTemp
                End If
            Else
                ' strTemp2 is replaced only when a backslash is found; otherwise it keeps its full
                ' original text.
                strTemp2 = strTemp
                Exit Do
            End If
            I = I - 1
        Loop

    End Sub

End Module
