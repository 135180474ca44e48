' Records the end of a game: it spends one free-trial game when the copy is unregistered and then,
' unless the game aid was used, merges the finished game's Score and GameName into a ten-entry
' high-score list kept in topscore.dat. WriteTopTen first reads the whole file as ten
' score-and-name pairs, highest first, and closes it. It then reopens the same path for output and
' rewrites the full list, with the new pair inserted at its rank. A score of 0 in a slot is
' treated as an empty entry. Only when the new pair lands in the first slot does it fill the
' shared strToEncrypt and call EncryptTopScore, so that string must be set before that call.
Partial Module mod_Routines
    ''' <summary>
    ''' Reads Score, GameName, AidNum, FreeGames, RegisteredVersion and strPath from state outside
    ''' this method, so they must hold the finished game's values before it is called.
    ''' </summary>
    Public Sub WriteTopTen()
        ' Set to True only by the two branches that put the new pair in the first slot. It alone
        ' decides whether the encryption step runs after the file is closed.
        Dim blnWriteToTopscore As Boolean
        ' Each name follows its score in the file: s4 is the first rank's name and s22 the
        ' tenth's.
        Dim s4, s6, s8, s10, s12, s14, s16, s18, s20, s22 As String
        ' Scores in file order: s3 is the highest and s21 the tenth. A value of 0 marks an unused
        ' rank, and the insert search stops at the first such slot.
        Dim s3, s5, s7, s9, s11, s13, s15, s17, s19, s21 As Double
        blnWriteToTopscore = False
        ' Re-enabled on every call before either early exit, so the Game Aid option is available
        ' again even when this score is refused below.
        MainForm.mnu_Options_GameAid.Enabled = True
        ' Unregistered copies spend one free game per call. The count only drops while it is
        ' positive, so it never goes below zero; for example, 1 becomes 0 and the label shows 0,
        ' and the next call takes the Else path.
        If RegisteredVersion = False Then
            If FreeGames > 0 Then
                FreeGames = FreeGames - 1
                MainForm.lbl_Games.Text = "Remaining Free-Trial Games: " & Trim(FreeGames)

            Else
                ' Any count of zero or less is pinned to 0 before being shown.
                FreeGames = 0
                MainForm.lbl_Games.Text = "Remaining Free-Trial Games: " & Trim(FreeGames)
                ' This only warns. The method carries on afterwards, so the score is still
                ' considered for the list below.
                MsgBox("This will be your last session of Magnificent Solitaire. " & NL _
                        & "You must register after playing 25 games. Check the" & NL _
                        & "Help menu for registration information. Enjoy " & NL _
                        & "", MsgBoxStyle.Exclamation, "Free Trial Period Has Expired")
                ' Redraws the playing area once the modal message box has closed.
                RefreshAllCards()                    'update playing area
            End If
        End If
        ' This exit comes after the trial counter has already been decremented, so an aided game
        ' still uses up a free game, and topscore.dat is never opened.
        If AidNum > 0 Then
            MsgBox("Since ""Game Aid"" was turned on and was used during " & NL _
            & "this game, your score will not be considered for entry " & NL _
            & "into the ""Top 10 Scores"". ", MsgBoxStyle.Exclamation, "Game Alert")
            RefreshAllCards()
            Exit Sub
        End If

        ' The file must already exist and hold twenty values: a score then a name for each of the
        ' ten ranks, highest first. File number 1 is fully read and closed before the same path is
        ' reopened for output, because output mode empties it.
        FileOpen(1, strPath & "/Data/topscore.dat", OpenMode.Input)

        'INPUT THE DATA ON THE whole ARRAY
        Input(1, s3)
        Input(1, s4)
        Input(1, s5)

        Input(1, s6)
        Input(1, s7)

        Input(1, s8)
        Input(1, s9)

        Input(1, s10)
        Input(1, s11)

        Input(1, s12)
        Input(1, s13)

        Input(1, s14)
        Input(1, s15)

        Input(1, s16)
        Input(1, s17)

        Input(1, s18)
        Input(1, s19)
        Input(1, s20)
        Input(1, s21)
        Input(1, s22)


        ' Closing here releases the file before it is reopened for writing under file number 2.
        FileClose(1)
        ' Output mode empties topscore.dat at this point, so every branch below must write the
        ' whole list. Each branch writes twenty values, keeping the file readable by the next
        ' call.
        FileOpen(2, strPath & "/Data/topscore.dat", OpenMode.Output)
        'MOVE THE VARIABLE INTO THE ARRAY AT THEIR PROPER SPOT
        'BESED ON SCORE. HIGHEST IS ON TOP
        If s3 = 0 Then
            ' First rank is empty: the new pair is written first, followed by ranks two through
            ' ten (s5 to s22), so the old zero-score first pair is not written back.
            Write(2, Score)
            Write(2, GameName)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)
            Write(2, s21)
            Write(2, s22)
            blnWriteToTopscore = True

        ElseIf Score > s3 Then
            Write(2, Score)
            Write(2, GameName)
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)
            blnWriteToTopscore = True
        ElseIf s5 = 0 Then
            Write(2, s3)
            Write(2, s4)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score = s3 Then

            Write(2, s3)
            Write(2, s4)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score > s5 Then
            Write(2, s3)
            Write(2, s4)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf s7 = 0 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score = s5 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score > s7 Then
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf s9 = 0 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score = s7 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score > s9 Then
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf s11 = 0 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score = s9 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score > s11 Then
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf s13 = 0 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)
        ElseIf Score = s11 Then
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score > s13 Then
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf s15 = 0 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score = s13 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, Score)
            Write(2, GameName)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)


        ElseIf Score > s15 Then
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, Score)
            Write(2, GameName)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf s17 = 0 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)
        ElseIf Score = s15 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score > s17 Then
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)

            Write(2, Score)
            Write(2, GameName)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

        ElseIf s19 = 0 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)


            Write(2, Score)
            Write(2, GameName)
            Write(2, s19)
            Write(2, s20)
        ElseIf Score = s17 Then

            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)


            Write(2, Score)
            Write(2, GameName)
            Write(2, s19)
            Write(2, s20)

        ElseIf Score > s19 Then
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)


            Write(2, Score)
            Write(2, GameName)
            Write(2, s19)
            Write(2, s20)

        ElseIf s21 = 0 Then
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

            Write(2, Score)
            Write(2, GameName)

        ElseIf Score = s19 Then
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

            Write(2, Score)
            Write(2, GameName)

        ElseIf Score > s21 Then
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)
            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)
            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)
            Write(2, s18)
            Write(2, s19)
            Write(2, s20)

            Write(2, Score)
            Write(2, GameName)


        Else

            ' Score is no higher than the tenth and every rank is filled, so all ten pairs are
            ' rewritten unchanged, including s21 and s22, which the insert branches omit.
            Write(2, s3)
            Write(2, s4)
            Write(2, s5)

            Write(2, s6)
            Write(2, s7)
            Write(2, s8)
            Write(2, s9)
            Write(2, s10)
            Write(2, s11)
            Write(2, s12)

            Write(2, s13)
            Write(2, s14)
            Write(2, s15)
            Write(2, s16)
            Write(2, s17)


            Write(2, s18)
            Write(2, s19)
            Write(2, s20)


            Write(2, s21)
            Write(2, s22)

        End If
        ' Closing file number 2 finishes the rewritten list before the optional encryption step
        ' runs.
        FileClose(2)
        ' Runs only after a new first-place score. Inserts at lower ranks rewrite the file but
        ' skip this step.
        If blnWriteToTopscore = True Then
            ' DateString gives the current system date as text, and & turns the Double into text.
            ' A score of 1200, for example, gives the date, then " = 1200 - ", then the game name.
            strToEncrypt = DateString & " = " & Score & " - " & GameName

            ' EncryptTopScore is called right after strToEncrypt is set on the line before, so
            ' these two steps must stay in this order.
            EncryptTopScore()
        End If

    End Sub

End Module
