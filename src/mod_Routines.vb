' Lays out the main game form for one of two fixed window sizes and checks the player's card
' selection. CheckDisplayWidth parses the primary screen's bounds text into the shared
' DisplayWidth and DisplayHeight, which the two layout routines read to place the form. The layout
' routines record the chosen mode in TheDisplay, so asking for the current mode again only shows a
' message. CkHiLiteOnCards counts the 23 shared picked flags and passes exactly two picks on to
' CkForCardRemoval. Any other count gets a warning, then RefreshAllCards repaints the board and
' clears every flag. I, J, strTemp and strChar are module-level variables shared with other
' routines, not locals.
Partial Module mod_Routines

    Sub CheckDisplayWidth()
        Dim EqualsCount As Short

        EqualsCount = 0
        Dim ScreenInfo As Screen
        ScreenInfo = Screen.AllScreens(0)
        strTemp = ScreenInfo.Bounds.ToString()
        J = Len(strTemp)
        Dim strHeightChar As String
        Dim strDimH As String
        Dim strDimW As String
        For I = 1 To J
            strChar = Mid(strTemp, I, 1)
            ' The count is tested before the "=" on this pass is counted, so the third "=" itself
            ' is skipped and collection starts with the character after it.
            If EqualsCount = 3 Then
                If strChar = "," Then
                    Exit For
                End If
                strDimW = strDimW & strChar
            End If
            If strChar = "=" Then
                EqualsCount = EqualsCount + 1
            End If
        Next

        DisplayWidth = strDimW

        ' The second pass rescans from the first character, so the count must start again at zero
        ' to reach the fourth "=".
        EqualsCount = 0
        For I = 1 To J
            strHeightChar = Mid(strTemp, I, 1)
            If EqualsCount = 4 Then
                If strHeightChar = "}" Then
                    Exit For
                End If
                strDimH = strDimH & strHeightChar
            End If
            If strHeightChar = "=" Then
                EqualsCount = EqualsCount + 1
            End If
        Next

        DisplayHeight = strDimH

    End Sub

    ''' <summary>
    ''' Does nothing but show a message when the 800 x 600 layout is already active. Otherwise it
    ''' places the form, switches to the small logo, and moves every control to fixed coordinates
    ''' for that size. The form is resized last.
    ''' </summary>
    Sub Screen_800x600()
        Dim XX As Short
        Dim YY As Short

        If TheDisplay = 1 Then
            MsgBox("Screen display is already set at 800 x 600.", , "Screen Setup Information")
        Else
            ' Uses the DisplayWidth and DisplayHeight left by an earlier CheckDisplayWidth call.
            ' If the screen is narrower than 800, the form keeps its current location.
            If DisplayWidth = 800 Then
                MainForm.Location = New Point(0, 0)
            ElseIf DisplayWidth > 800 Then
                ' On a 1024 x 768 screen, XX = 112 and YY = 84 * 0.6 = 50.4, stored in the Short
                ' as 50. Only 60% of the vertical slack is used, so the form sits above center.
                XX = (DisplayWidth - 800) / 2
                YY = ((DisplayHeight - 600) / 2) * 0.6
                MainForm.Location = New Point(XX, YY)
            End If

            TheDisplay = 1

            MainForm.pic_Logo.Visible = False
            MainForm.pic_LogoSmall.Visible = True
            MainForm.pic_PlayersName.Location = New Point(611, 11)
            MainForm.lbl_PlayersName.Location = New Point(624, 19)
            MainForm.pic_Score.Location = New Point(632, 56)
            MainForm.lbl_Score.Location = New Point(645, 64)
            MainForm.pic_Card_01.Location = New Point(353, 12)
            MainForm.pic_Card_02.Location = New Point(296, 53)
            MainForm.pic_Card_03.Location = New Point(410, 53)
            MainForm.pic_Card_04.Location = New Point(239, 94)
            MainForm.pic_Card_05.Location = New Point(353, 94)
            MainForm.pic_Card_06.Location = New Point(467, 94)
            MainForm.pic_Card_07.Location = New Point(182, 135)
            MainForm.pic_Card_08.Location = New Point(296, 135)
            MainForm.pic_Card_09.Location = New Point(410, 135)
            MainForm.pic_Card_10.Location = New Point(524, 135)
            MainForm.pic_Card_11.Location = New Point(125, 186)
            MainForm.pic_Card_12.Location = New Point(581, 186)
            MainForm.pic_Card_13.Location = New Point(56, 237)
            MainForm.pic_Card_14.Location = New Point(170, 237)
            MainForm.pic_Card_15.Location = New Point(536, 237)
            MainForm.pic_Card_16.Location = New Point(650, 237)
            MainForm.pic_Card_17.Location = New Point(101, 288)
            MainForm.pic_Card_18.Location = New Point(605, 288)
            MainForm.pic_Card_19.Location = New Point(32, 335)
            MainForm.pic_Card_20.Location = New Point(146, 335)
            MainForm.pic_Card_21.Location = New Point(560, 335)
            MainForm.pic_Card_22.Location = New Point(674, 335)
            MainForm.pic_CenterInfo.Location = New Point(273, 262)
            MainForm.lbl_Difficulty.Location = New Point(285, 272)
            MainForm.lbl_TimeDisplay.Location = New Point(368, 272)
            MainForm.lbl_GameAid.Location = New Point(436, 272)
            MainForm.lbl_Outline_Deck.Location = New Point(284, 305)
            MainForm.pic_Deck.Location = New Point(284, 305)
            MainForm.pic_Post.Location = New Point(378, 305)
            MainForm.lbl_Outline_UpCard.Location = New Point(422, 305)
            MainForm.pic_Card_23.Location = New Point(422, 305)

            ' Exactly one of the two info panels is shown. lbl_Games appears only with the
            ' unregistered panel, just below it.
            If RegisteredVersion = True Then
                MainForm.pic_RegCardInfo.Location = New Point(273, 433)
                MainForm.lbl_Games.Visible = False
                MainForm.pic_CardInfo.Visible = False
                MainForm.pic_RegCardInfo.Visible = True
            Else
                MainForm.pic_RegCardInfo.Visible = False
                MainForm.pic_CardInfo.Location = New Point(273, 433)
                MainForm.lbl_Games.Location = New Point(285, 472)
                MainForm.lbl_Games.Visible = True
                MainForm.pic_CardInfo.Visible = True
            End If

            MainForm.lbl_CardsInDeck.Location = New Point(284, 443)
            MainForm.lbl_Discards.Location = New Point(422, 443)

            ' Re-reads the screen bounds so the shared dimensions are current for the next layout
            ' call.
            Call CheckDisplayWidth()

            MainForm.Size = New Size(800, 600)
        End If

    End Sub

    ''' <summary>
    ''' On the first call at startup, StartingUp is cleared and the already-set check is skipped, so
    ''' the large layout is always applied once. On later calls it returns early if this layout is
    ''' already active.
    ''' </summary>
    Sub Screen_1024x768()
        Dim XX As Short
        Dim YY As Short

        If StartingUp = True Then
            StartingUp = False
        Else
            If TheDisplay = 2 Then
                MsgBox("Screen display is already set at 1024 x 768.", , "Screen Setup Information")
                Exit Sub
            Else
                ' The form is enlarged before the controls move, because some new positions, such
                ' as pic_PlayersName at x = 805, lie outside an 800-wide form.
                MainForm.Size = New Size(1024, 768)
            End If
        End If

        TheDisplay = 2

        MainForm.pic_LogoSmall.Visible = False
        MainForm.pic_Score.Location = New Point(64, 38)
        MainForm.lbl_Score.Location = New Point(77, 46)
        MainForm.pic_Logo.Visible = True
        MainForm.pic_PlayersName.Location = New Point(805, 38)
        MainForm.lbl_PlayersName.Location = New Point(820, 46)
        MainForm.pic_Card_01.Location = New Point(465, 132)
        MainForm.pic_Card_02.Location = New Point(408, 173)
        MainForm.pic_Card_03.Location = New Point(522, 173)
        MainForm.pic_Card_04.Location = New Point(351, 214)
        MainForm.pic_Card_05.Location = New Point(465, 214)
        MainForm.pic_Card_06.Location = New Point(579, 214)
        MainForm.pic_Card_07.Location = New Point(294, 255)
        MainForm.pic_Card_08.Location = New Point(408, 255)
        MainForm.pic_Card_09.Location = New Point(522, 255)
        MainForm.pic_Card_10.Location = New Point(636, 255)
        MainForm.pic_Card_11.Location = New Point(237, 306)
        MainForm.pic_Card_12.Location = New Point(693, 306)
        MainForm.pic_Card_13.Location = New Point(168, 357)
        MainForm.pic_Card_14.Location = New Point(282, 357)
        MainForm.pic_Card_15.Location = New Point(648, 357)
        MainForm.pic_Card_16.Location = New Point(762, 357)
        MainForm.pic_Card_17.Location = New Point(213, 408)
        MainForm.pic_Card_18.Location = New Point(717, 408)
        MainForm.pic_Card_19.Location = New Point(144, 455)
        MainForm.pic_Card_20.Location = New Point(258, 455)
        MainForm.pic_Card_21.Location = New Point(672, 455)
        MainForm.pic_Card_22.Location = New Point(786, 455)
        MainForm.pic_CenterInfo.Location = New Point(385, 383)
        MainForm.lbl_Difficulty.Location = New Point(397, 392)
        MainForm.lbl_TimeDisplay.Location = New Point(480, 392)
        MainForm.lbl_GameAid.Location = New Point(549, 392)
        MainForm.lbl_Outline_Deck.Location = New Point(396, 427)
        MainForm.pic_Deck.Location = New Point(396, 427)
        MainForm.pic_Post.Location = New Point(490, 427)
        MainForm.lbl_Outline_UpCard.Location = New Point(534, 427)
        MainForm.pic_Card_23.Location = New Point(534, 427)

        If RegisteredVersion = True Then
            MainForm.pic_CardInfo.Visible = False
            MainForm.pic_RegCardInfo.Location = New Point(385, 555)
            MainForm.lbl_Games.Visible = False
            MainForm.pic_RegCardInfo.Visible = True
        Else
            MainForm.pic_RegCardInfo.Visible = False
            MainForm.pic_CardInfo.Location = New Point(385, 555)
            MainForm.lbl_Games.Location = New Point(397, 594)
            MainForm.lbl_Games.Visible = True
            MainForm.pic_CardInfo.Visible = True
        End If

        MainForm.lbl_CardsInDeck.Location = New Point(396, 565)
        MainForm.lbl_Discards.Location = New Point(534, 565)

        Call CheckDisplayWidth()

        ' Sizing again here covers the startup path, which skips the earlier resize. Unlike the
        ' 800 x 600 routine, the location below uses the freshly read dimensions.
        MainForm.Size = New Size(1024, 768)

        If DisplayWidth = 1024 Then
            MainForm.Location = New Point(0, 0)
        ElseIf DisplayWidth > 1024 Then
            ' For 1280 x 1024: XX = 128 and YY = 128 * 0.6 = 76.8, stored as 77. When the width is
            ' under 1024, the location is not changed.
            XX = (DisplayWidth - 1024) / 2
            YY = ((DisplayHeight - 768) / 2) * 0.6
            MainForm.Location = New Point(XX, YY)
        End If

    End Sub

    ''' <summary>
    ''' Checks the picks when the player asks to remove cards, and does nothing once LastAction is
    ''' "GameOver".
    ''' </summary>
    Sub CkHiLiteOnCards()
        Dim PickedCards As Short

        If LastAction = "GameOver" Then Exit Sub

        PickedCards = 0
        ' Each of the 23 board and up-card positions adds one to the count when its flag is set.
        If Pk01 = True Then PickedCards = PickedCards + 1
        If Pk02 = True Then PickedCards = PickedCards + 1
        If Pk03 = True Then PickedCards = PickedCards + 1
        If Pk04 = True Then PickedCards = PickedCards + 1
        If Pk05 = True Then PickedCards = PickedCards + 1
        If Pk06 = True Then PickedCards = PickedCards + 1
        If Pk07 = True Then PickedCards = PickedCards + 1
        If Pk08 = True Then PickedCards = PickedCards + 1
        If Pk09 = True Then PickedCards = PickedCards + 1
        If Pk10 = True Then PickedCards = PickedCards + 1
        If Pk11 = True Then PickedCards = PickedCards + 1
        If Pk12 = True Then PickedCards = PickedCards + 1
        If Pk13 = True Then PickedCards = PickedCards + 1
        If Pk14 = True Then PickedCards = PickedCards + 1
        If Pk15 = True Then PickedCards = PickedCards + 1
        If Pk16 = True Then PickedCards = PickedCards + 1
        If Pk17 = True Then PickedCards = PickedCards + 1
        If Pk18 = True Then PickedCards = PickedCards + 1
        If Pk19 = True Then PickedCards = PickedCards + 1
        If Pk20 = True Then PickedCards = PickedCards + 1
        If Pk21 = True Then PickedCards = PickedCards + 1
        If Pk22 = True Then PickedCards = PickedCards + 1
        If Pk23 = True Then PickedCards = PickedCards + 1

        Select Case PickedCards
            Case 0
                MsgBox("You have not selected any cards. Please try again. ", , "Game Alert!")
            Case 1
                MsgBox("You have only selected 1 card.  Please try again. ", , "Game Alert!")
            Case 2
                ' Exactly two picks go on to CkForCardRemoval. The Exit skips RefreshAllCards
                ' here, so these two flags are not cleared by this routine.
                Call CkForCardRemoval()
                Exit Sub
            Case Else
                ' Three or more picks are rejected like zero or one. Every rejected count falls
                ' through to RefreshAllCards, which clears all picks so the player starts the
                ' selection over.
                MsgBox("You have selected more than 2 cards. Please try again. ", , "Game Alert!")
        End Select

        Call RefreshAllCards()

    End Sub

    ''' <summary>
    ''' Repaints the center info panel, its three labels and all 23 card boxes. Each card's picked
    ''' flag is cleared right after its box is repainted. After this runs, CkHiLiteOnCards counts
    ''' zero picks until the player selects again.
    ''' </summary>
    Sub RefreshAllCards()

        MainForm.pic_CenterInfo.Refresh()
        MainForm.lbl_Difficulty.Refresh()
        MainForm.lbl_TimeDisplay.Refresh()
        MainForm.lbl_GameAid.Refresh()
        MainForm.pic_Card_01.Refresh()
        Pk01 = False
        MainForm.pic_Card_02.Refresh()
        Pk02 = False
        MainForm.pic_Card_03.Refresh()
        Pk03 = False
        MainForm.pic_Card_04.Refresh()
        Pk04 = False
        MainForm.pic_Card_05.Refresh()
        Pk05 = False
        MainForm.pic_Card_06.Refresh()
        Pk06 = False
        MainForm.pic_Card_07.Refresh()
        Pk07 = False
        MainForm.pic_Card_08.Refresh()
        Pk08 = False
        MainForm.pic_Card_09.Refresh()
        Pk09 = False
        MainForm.pic_Card_10.Refresh()
        Pk10 = False
        MainForm.pic_Card_11.Refresh()
        Pk11 = False
        MainForm.pic_Card_12.Refresh()
        Pk12 = False
        MainForm.pic_Card_13.Refresh()
        Pk13 = False
        MainForm.pic_Card_14.Refresh()
        Pk14 = False
        MainForm.pic_Card_15.Refresh()
        Pk15 = False
        MainForm.pic_Card_16.Refresh()
        Pk16 = False
        MainForm.pic_Card_17.Refresh()
        Pk17 = False
        MainForm.pic_Card_18.Refresh()
        Pk18 = False
        MainForm.pic_Card_19.Refresh()
        Pk19 = False
        MainForm.pic_Card_20.Refresh()
        Pk20 = False
        MainForm.pic_Card_21.Refresh()
        Pk21 = False
        MainForm.pic_Card_22.Refresh()
        Pk22 = False
        MainForm.pic_Card_23.Refresh()
        Pk23 = False

    End Sub

End Module
