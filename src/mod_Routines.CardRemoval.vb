' Checks the two highlighted cards and, when their values differ by exactly TypeGame, scores them
' and takes them off the board. CkForCardRemoval scans the highlight flags Pk01 to Pk23 in slot
' order and reads each flagged slot's value from v01 to v23. On a match it calls
' RemoveHiLiteCards; otherwise it shows an alert and calls RefreshAllCards. RemoveHiLiteCards
' hides and clears every highlighted slot and replaces a used up card through DisplayLastUpCard or
' TurnOverNewUpCard. It then hands off to PlayerWonGame or CkIfGameIsOver, and DisplayLastUpCard
' pops the front card code from the dash-separated UnderUpCard string into slot 23.
Partial Module mod_Routines

#Region "Game Play Procedures"
  ''' <summary>
  ''' Walks the flags with GoTo labels so the scan can resume after the first hit: the first flagged
  ''' slot fills NewTotal1 and the second fills NewTotal2. Which card comes first doesn't matter,
  ''' because the difference is tested both ways. Example with TypeGame 7: slot 1 holds 9 and slot 4
  ''' holds 2, so 9 - 2 = 7, and the score rises by 77500 + 57500 = 135000.
  ''' </summary>
  Public Sub CkForCardRemoval()
    Dim NewTotal1, NewTotal2 As Integer
    Dim ScoreIncrement As Long
    Dim NextCheck As Integer
    ' Counts flagged slots found so far; it never passes 2, because the second hit jumps straight
    ' to ChkResult.
    Dim cCount As Integer = 0
    Dim CardValue As Integer
    Dim Increment As Long

    ' Each slot sets its value, its score weight and NextCheck, the label to resume at after the
    ' first card. Weights fall with board position, from 77500 for slot 1 down to 7500 for slots
    ' 19 to 22.
    If Pk01 = True Then
      CardValue = v01
      Increment = 77500
      NextCheck = 2
      GoTo StoreValue
    End If
ChkCard2:
    If Pk02 = True Then
      CardValue = v02
      Increment = 67500
      NextCheck = 3
      GoTo StoreValue
    End If
ChkCard3:
    If Pk03 = True Then
      CardValue = v03
      Increment = 67500
      NextCheck = 4
      GoTo StoreValue
    End If
ChkCard4:
    If Pk04 = True Then
      CardValue = v04
      Increment = 57500
      NextCheck = 5
      GoTo StoreValue
    End If
ChkCard5:
    If Pk05 = True Then
      CardValue = v05
      Increment = 57500
      NextCheck = 6
      GoTo StoreValue
    End If
ChkCard6:
    If Pk06 = True Then
      CardValue = v06
      Increment = 57500
      NextCheck = 7
      GoTo StoreValue
    End If
ChkCard7:
    If Pk07 = True Then
      CardValue = v07
      Increment = 47500
      NextCheck = 8
      GoTo StoreValue
    End If
ChkCard8:
    If Pk08 = True Then
      CardValue = v08
      Increment = 47500
      NextCheck = 9
      GoTo StoreValue
    End If
ChkCard9:
    If Pk09 = True Then
      CardValue = v09
      Increment = 47500
      NextCheck = 10
      GoTo StoreValue
    End If
ChkCard10:
    If Pk10 = True Then
      CardValue = v10
      Increment = 47500
      NextCheck = 11
      GoTo StoreValue
    End If
ChkCard11:
    If Pk11 = True Then
      CardValue = v11
      Increment = 37500
      NextCheck = 12
      GoTo StoreValue
    End If
ChkCard12:
    If Pk12 = True Then
      CardValue = v12
      Increment = 37500
      NextCheck = 13
      GoTo StoreValue
    End If
ChkCard13:
    If Pk13 = True Then
      CardValue = v13
      Increment = 27500
      NextCheck = 14
      GoTo StoreValue
    End If
ChkCard14:
    If Pk14 = True Then
      CardValue = v14
      Increment = 27500
      NextCheck = 15
      GoTo StoreValue
    End If
ChkCard15:
    If Pk15 = True Then
      CardValue = v15
      Increment = 27500
      NextCheck = 16
      GoTo StoreValue
    End If
ChkCard16:
    If Pk16 = True Then
      CardValue = v16
      Increment = 27500
      NextCheck = 17
      GoTo StoreValue
    End If
ChkCard17:
    If Pk17 = True Then
      CardValue = v17
      Increment = 17500
      NextCheck = 18
      GoTo StoreValue
    End If
ChkCard18:
    If Pk18 = True Then
      CardValue = v18
      Increment = 17500
      NextCheck = 19
      GoTo StoreValue
    End If
ChkCard19:
    If Pk19 = True Then
      CardValue = v19
      Increment = 7500
      NextCheck = 20
      GoTo StoreValue
    End If
ChkCard20:
    If Pk20 = True Then
      CardValue = v20
      Increment = 7500
      NextCheck = 21
      GoTo StoreValue
    End If
ChkCard21:
    If Pk21 = True Then
      CardValue = v21
      Increment = 7500
      NextCheck = 22
      GoTo StoreValue
    End If
ChkCard22:
    If Pk22 = True Then
      CardValue = v22
      Increment = 7500
      NextCheck = 23
      GoTo StoreValue
    End If
ChkCard23:
    If Pk23 = True Then
      ' The up card scores nothing and sets no NextCheck. If it is the first card found, NextCheck
      ' stays 0, no case below matches, and the sub exits with no message.
      CardValue = v23
      Increment = 0
      GoTo StoreValue
    End If
' Reached by the jump from StoreValue once two cards are stored, or by falling through ChkCard23
' when the scan ends with fewer than two; a missing total then stays 0, so with no flags set the
' totals are equal and the LikeCards alert shows.
ChkResult:
    If NewTotal1 > NewTotal2 Then
      If (NewTotal1 - NewTotal2) = TypeGame Then
        GoTo VerifyWin
      Else
        GoTo CalcError
      End If
    ElseIf NewTotal2 > NewTotal1 Then
      If (NewTotal2 - NewTotal1) = TypeGame Then
        GoTo VerifyWin
      Else
        GoTo CalcError
      End If
    ElseIf NewTotal2 = NewTotal1 Then
      GoTo LikeCards
    End If
' Shared landing point for every slot: stores the card, then either tests the pair or jumps back
' to resume the scan.
StoreValue:
    cCount += 1
    Select Case cCount

      Case 1
        NewTotal1 = CardValue
        ScoreIncrement = Increment

      Case 2
        NewTotal2 = CardValue
        ScoreIncrement += Increment
        GoTo ChkResult

    End Select

    ' Only reached after the first card; NextCheck names the label of the next slot, so slots
    ' already passed are not checked again.
    Select Case NextCheck

      Case 2
        GoTo ChkCard2
      Case 3
        GoTo ChkCard3
      Case 4
        GoTo ChkCard4
      Case 5
        GoTo ChkCard5
      Case 6
        GoTo ChkCard6
      Case 7
        GoTo ChkCard7
      Case 8
        GoTo ChkCard8
      Case 9
        GoTo ChkCard9
      Case 10
        GoTo ChkCard10
      Case 11
        GoTo ChkCard11
      Case 12
        GoTo ChkCard12
      Case 13
        GoTo ChkCard13
      Case 14
        GoTo ChkCard14
      Case 15
        GoTo ChkCard15
      Case 16
        GoTo ChkCard16
      Case 17
        GoTo ChkCard17
      Case 18
        GoTo ChkCard18
      Case 19
        GoTo ChkCard19
      Case 20
        GoTo ChkCard20
      Case 21
        GoTo ChkCard21
      Case 22
        GoTo ChkCard22
      Case 23
        GoTo ChkCard23

    End Select
    Exit Sub

VerifyWin:
    ' Score grows by the sum of both slots' weights; the "0,000" format adds thousands separators,
    ' so 135000 shows as 135,000.
    Score += ScoreIncrement
    MainForm.lbl_Score.Text = Format$(Score, "0,000")
    StartUp = True
    RemoveHiLiteCards()
    Exit Sub
CalcError:
    MsgBox("The remainder of the two cards that you highlighted, " & NL & "does not equal " & TypeGame & ". Please try again. ", , "Game Alert")
    ' Neither alert changes Score or any flag in this sub; redisplay is left to RefreshAllCards.
    RefreshAllCards()
    Exit Sub
LikeCards:
    MsgBox("Since both of the highlighted cards are of the same " & NL & "value, it would be quite impossible to subtract one " & NL & "from the other. Please try again.", , "Game Alert")
    RefreshAllCards()
  End Sub
  ''' <summary>
  ''' Clears every flagged slot, not only two, so any flag still set when this runs is removed as
  ''' well.
  ''' </summary>
  Public Sub RemoveHiLiteCards()
    Dim CardsUnderUpCard As Boolean

    ' True means cards remain beneath the up card. Only an empty UnderUpCard turns it False, and
    ' that same case hides slot 23.
    CardsUnderUpCard = True

    If Pk23 = True Then
      If UnderUpCard = "" Then
        MainForm.pic_Card_23.Visible = False
        CardsUnderUpCard = False
      End If
    End If

    If Pk01 = True Then
      MainForm.pic_Card_01.Visible = False
      Pk01 = False
      v01 = Nothing
      LastAction = "CardRemoved"
      ' CdOff counts each card taken from slots 1 to 22; the up card in slot 23 is not counted.
      CdOff += 1
    End If
    If Pk02 = True Then
      MainForm.pic_Card_02.Visible = False
      Pk02 = False
      v02 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk03 = True Then
      MainForm.pic_Card_03.Visible = False
      Pk03 = False
      v03 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk04 = True Then
      MainForm.pic_Card_04.Visible = False
      Pk04 = False
      v04 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk05 = True Then
      MainForm.pic_Card_05.Visible = False
      Pk05 = False
      v05 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk06 = True Then
      MainForm.pic_Card_06.Visible = False
      Pk06 = False
      v06 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk07 = True Then
      MainForm.pic_Card_07.Visible = False
      Pk07 = False
      v07 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk08 = True Then
      MainForm.pic_Card_08.Visible = False
      Pk08 = False
      v08 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk09 = True Then
      MainForm.pic_Card_09.Visible = False
      Pk09 = False
      v09 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk10 = True Then
      MainForm.pic_Card_10.Visible = False
      Pk10 = False
      v10 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk11 = True Then
      MainForm.pic_Card_11.Visible = False
      Pk11 = False
      v11 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk12 = True Then
      MainForm.pic_Card_12.Visible = False
      Pk12 = False
      v12 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk13 = True Then
      MainForm.pic_Card_13.Visible = False
      Pk13 = False
      v13 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk14 = True Then
      MainForm.pic_Card_14.Visible = False
      Pk14 = False
      v14 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk15 = True Then
      MainForm.pic_Card_15.Visible = False
      Pk15 = False
      v15 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk16 = True Then
      MainForm.pic_Card_16.Visible = False
      Pk16 = False
      v16 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk17 = True Then
      MainForm.pic_Card_17.Visible = False
      Pk17 = False
      v17 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk18 = True Then
      MainForm.pic_Card_18.Visible = False
      Pk18 = False
      v18 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk19 = True Then
      MainForm.pic_Card_19.Visible = False
      Pk19 = False
      v19 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk20 = True Then
      MainForm.pic_Card_20.Visible = False
      Pk20 = False
      v20 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk21 = True Then
      MainForm.pic_Card_21.Visible = False
      Pk21 = False
      v21 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    If Pk22 = True Then
      MainForm.pic_Card_22.Visible = False
      Pk22 = False
      v22 = Nothing
      LastAction = "CardRemoved"
      CdOff += 1
    End If
    ' Handled last, so its LastAction value replaces the "CardRemoved" set by the other slot.
    If Pk23 = True Then
      If CardsUnderUpCard = True Then
        LastAction = "UsedUpCard-ShowLast"
        ' DisplayLastUpCard expects a non-empty UnderUpCard, which the check at the top guarantees
        ' on this branch.
        DisplayLastUpCard()
        Pk23 = False
      Else
        LastAction = "UsedUpCard-NoneUnder"
        TurnOverNewUpCard()
        Pk23 = False
      End If
    End If

    ' The game counts as won once slot 1 holds no value; the display timer is stopped before
    ' PlayerWonGame runs.
    If v01 = Nothing Then
      MainForm.timer_Display.Enabled = False
      PlayerWonGame()
    Else
      CkIfGameIsOver()
    End If
  End Sub
  ''' <summary>
  ''' UnderUpCard holds card codes separated by "-"; this takes the code before the first dash into
  ''' cTemp and keeps the rest. Example: "AB-CD-EF" gives J = 8, and the dash at I = 3 makes Y = 3.
  ''' So K = 5, UnderUpCard becomes "CD-EF" and cTemp is "AB".
  ''' </summary>
  Public Sub DisplayLastUpCard()
    ' Counts characters consumed, the dash included, so the remainder can be sized.
    Dim Y As Short

    cTemp = ""
    ' I, J and K are not declared here, so they are shared with other code and keep the values
    ' this loop leaves.
    J = Len(UnderUpCard)

    For I = 1 To J
      If J > 0 Then
        If Mid$(UnderUpCard, I, 1) <> "-" Then
          cTemp = cTemp & Mid$(UnderUpCard, I, 1)
          Y += 1
        Else
          Y += 1

          ' A dash in the last position leaves nothing after it, so the string is emptied, as with
          ' "AB-" where J and Y are both 3.
          If (J - Y) > 0 Then
            K = (J - Y)
            UnderUpCard = Right$(UnderUpCard, K)
          Else
            UnderUpCard = ""
          End If

          GoTo DisplayIt
        End If
      Else
        Exit Sub
      End If
    Next I
' With no dash, the loop ends after copying the whole string into cTemp and leaves UnderUpCard as
' it was.
DisplayIt:
    ' LoadCard runs with cTemp already set; afterwards vTemp supplies the numeric value and
    ' pic_Temp the image, taken from CardForm or CardForm2 according to UseDeck.
    LoadCard()
    ' v23 is the value CkForCardRemoval reads for slot 23 when the next pair is checked.
    v23 = CInt(vTemp)
    UpCardValue = cTemp

    If UseDeck = 1 Then
      MainForm.pic_Card_23.Image = CardForm.pic_Temp.Image
    Else
      MainForm.pic_Card_23.Image = CardForm2.pic_Temp.Image
    End If

    MainForm.pic_Card_23.Visible = True
  End Sub
#End Region

End Module
