Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Source Code to Form 1 MENUS "

    ''' <summary>
    ''' Runs each time the Options menu opens, so the name, aid and sound item texts always match
    ''' the current flags before the player reads them.
    ''' </summary>
    Private Sub mnu_Options_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options.Select
        'This code will change the answer for "Enter your Name" depending 
        'on whether a persons name has been entered.
        If PlayersName = True Then
            mnu_Options_EnterName.Text = "Change Your Name"
        Else : mnu_Options_EnterName.Text = "Enter Your Name"
        End If

        If GameAid = True Then
            mnu_Options_GameAid.Text = "Turn Game Aid Off"
        Else : mnu_Options_GameAid.Text = "Turn Game Aid On"
        End If

        If Sound = True Then
            mnu_Options_ToggleSound.Text = "Turn Sound Off"
        Else : mnu_Options_ToggleSound.Text = "Turn Sound On"
        End If

    End Sub
    Private Sub mnu_Options_EnterName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_EnterName.Click
        'Ask and Save the players GameName

        MenuRefresh() 'Close Menu (Reg Loc 1)

        ' InputBox returns an empty string when the player presses Cancel, so cancelling is
        ' handled the same as a blank entry and ends up as "Unknown Player".
        GameName = InputBox("Please enter your ""Game Name"" now.", _
        "Your Name is Needed for Top 10 Scores", "")
        ' Trimming comes before the blank test, so a name made only of spaces also becomes
        ' "Unknown Player".
        GameName = Trim(GameName)
        ' The flag is set even for a blank or cancelled entry, so from now on the Options menu
        ' offers "Change Your Name".
        PlayersName = True
        If GameName = "" Then
            ' The label and GameName both hold "Unknown Player", so the Top 10 Scores never
            ' receive an empty name.
            GameName = "Unknown Player"
            lbl_PlayersName.Text = "Unknown Player"
            RefreshAllCards() 'Reg Loc 23
            If Sound = True Then
                MenuRefresh() 'Close Menu (Reg Loc 2)
                WAV_FileName = "oh-oh.wav" 'Reg Loc 88a 
                PlayWAVfile()
            End If
        Else
            lbl_PlayersName.Text = GameName
            RefreshAllCards() 'Reg Loc 23a
            If Sound = True Then
                WAV_FileName = "ok.wav" 'Reg Loc 89b
                PlayWAVfile()
            End If
        End If
    End Sub
    Private Sub mnu_Options_GameAid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_GameAid.Click
        'Turn the GameAid On or Off per players request.

        MenuRefresh() 'Close Menu (Reg Loc 3)

        ' The label text is updated together with the flag, so the form always shows the current
        ' aid state.
        If GameAid = True Then
            GameAid = False
            lbl_GameAid.Text = "Aid = Off"
            If Sound = True Then
                MenuRefresh() 'Close Menu (Reg Loc 4)
                WAV_FileName = "ok.wav" 'Reg Loc 90
                PlayWAVfile()
            End If
        Else
            GameAid = True
            lbl_GameAid.Text = "Aid = On"
            If Sound = True Then
                MenuRefresh() 'Close Menu (Reg Loc 5)
                WAV_FileName = "ok.wav" 'Reg Loc 91
                PlayWAVfile()
            End If
            ' Once the aid is turned on, this item is disabled, so the aid cannot be switched off
            ' again from this menu.
            mnu_Options_GameAid.Enabled = False
        End If
    End Sub
    Private Sub mnu_Options_Difficulty_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_Difficulty.Select
        'Set for the MENUS Options>Difficulty to be checked and disabled
        If timer_Display.Enabled <> True AndAlso (StartUp = False Or LastAction = "GameOver") Then
            MainForm.mnu_Options_Game_1.Enabled = True
            MainForm.mnu_Options_Game_2.Enabled = True
            MainForm.mnu_Options_Game_3.Enabled = True
            ' Whichever level is current is checked and disabled, so it cannot be picked again. A
            ' TypeGame outside 1 to 3 leaves all three items enabled and their checks unchanged.
            If TypeGame = 1 Then
                MainForm.mnu_Options_Game_1.Checked = True
                MainForm.mnu_Options_Game_1.Enabled = False
                MainForm.mnu_Options_Game_2.Checked = False
                MainForm.mnu_Options_Game_2.Enabled = True
                MainForm.mnu_Options_Game_3.Checked = False
                MainForm.mnu_Options_Game_3.Enabled = True
            ElseIf TypeGame = 2 Then
                MainForm.mnu_Options_Game_1.Checked = False
                MainForm.mnu_Options_Game_1.Enabled = True
                MainForm.mnu_Options_Game_2.Checked = True
                MainForm.mnu_Options_Game_2.Enabled = False
                MainForm.mnu_Options_Game_3.Checked = False
                MainForm.mnu_Options_Game_3.Enabled = True
            ElseIf TypeGame = 3 Then
                MainForm.mnu_Options_Game_1.Checked = False
                MainForm.mnu_Options_Game_1.Enabled = True
                MainForm.mnu_Options_Game_2.Checked = False
                MainForm.mnu_Options_Game_2.Enabled = True
                MainForm.mnu_Options_Game_3.Checked = True
                MainForm.mnu_Options_Game_3.Enabled = False
            End If
        Else 'Timer is already Enabled therefore you are NOT at the start of a game
            MainForm.mnu_Options_Game_1.Enabled = False
            MainForm.mnu_Options_Game_2.Enabled = False
            MainForm.mnu_Options_Game_3.Enabled = False
        End If
    End Sub
    Private Sub mnu_Options_Game_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_Game_1.Click
        'Change the Difficulty Level of the game to Beginner 

        MenuRefresh() 'Close Menu (Reg Loc 6)

        TypeGame = 1
        ' For example, TypeGame = 3 shows "Diff = 3".
        lbl_Difficulty.Text = "Diff = " & TypeGame
        If Sound = True Then
            MenuRefresh() 'Close Menu (Reg Loc 7)
            WAV_FileName = "ok.wav" 'Reg Loc 92
            PlayWAVfile()
        End If
    End Sub
    Private Sub mnu_Options_Game_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_Game_2.Click
        'Change the Difficulty Level of the game to Expert 

        MenuRefresh() 'Close Menu (Reg Loc 8)

        TypeGame = 2
        lbl_Difficulty.Text = "Diff = " & TypeGame
        If Sound = True Then
            MenuRefresh() 'Close Menu (Reg Loc 9)
            WAV_FileName = "ok.wav" 'Reg Loc 93
            PlayWAVfile()
        End If
    End Sub
    Private Sub mnu_Options_Game_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_Game_3.Click

        MenuRefresh() 'Close Menu (Reg Loc 10)

        TypeGame = 3
        lbl_Difficulty.Text = "Diff = " & TypeGame
        If Sound = True Then
            MenuRefresh() 'Close Menu (Reg Loc 11)
            WAV_FileName = "ok.wav" 'Reg Loc 94 
            PlayWAVfile()
        End If
    End Sub

    Private Sub mnu_Options_Background_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_Background.Select

        '###==========================================================
        '###   This procedure is occurs when the mouse is passing
        '###   over the menu to display the Sub-Menus... 
        '###   It is not really a clickable menu item.
        '###==========================================================

    End Sub
    Private Sub mnu_Options_Background_Standard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_Background_Standard.Click

        MenuRefresh() 'Close Menu (Reg Loc 12)


        BackgroundForm.ShowDialog()

    End Sub
    Private Sub mnu_Options_Background_Selects_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_Background_Selects.Click

        MenuRefresh() 'Close Menu (Reg Loc 13)

        ' Card backgrounds are looked for first in the Backgrounds folder under strPath; the
        ' player may browse elsewhere.
        OpenFileDialog1.InitialDirectory = strPath + "\Backgrounds\"
        OpenFileDialog1.Title = "Select Background File (.gif or .jpg)"
        ' OpenFileDialog1 is shared with the card back picker, so its file name, folder, title and
        ' filter are all reset before each use.
        OpenFileDialog1.FileName = ""
        ' Two filter entries mean GIF files are listed first; the player must switch the filter to
        ' see JPEG files.
        OpenFileDialog1.Filter = "GIF (*.gif)|*.gif|JPEG (*.jpg)|*.jpg"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' The image is loaded before anything else changes. If loading fails, the old
                ' background, CustomBackground and strCustomBackground all stay as they were,
                ' because the handler exits from the Catch.
                Me.BackgroundImage = System.Drawing.Image.FromFile(OpenFileDialog1.FileName)
            Catch
                strTemp = OpenFileDialog1.FileName
                ' Only the first character of the chosen path is tested. A path starting with A
                ' (drive A:) gets the hard-drive message, and every other load failure gets the
                ' file-type message.
                strTemp = Microsoft.VisualBasic.Left(strTemp, 1)
                If UCase(strTemp) = "A" Then
                    Call MsgBox("Error opening File. Only select files" & _
                    NL & "that are located on your hard drive. ", MsgBoxStyle.Exclamation, _
                    "File Error")
                Else
                    Call MsgBox("Unacceptable file type or damaged file. " & _
                    NL & "Please make another selection.", MsgBoxStyle.Exclamation, _
                    "File Error")
                End If
                Exit Sub
            End Try

            ' The cards are redrawn onto the new background before the custom flag and path are
            ' recorded.
            RefreshAllCards() 'Display cards after the above were presented  (Reg Loc 25)
            'particularly required for refreshing the game screen's background

            CustomBackground = True 'Flag Custom Background = Yes

            strCustomBackground = OpenFileDialog1.FileName

        End If
    End Sub
    Private Sub mnu_Options_CardBacks_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_CardBacks.Select

        '###==========================================================
        '###   This procedure is occurs when the mouse is passing
        '###   over the menu to display the Sub-Menus... 
        '###   It is not really a clickable menu item.
        '###==========================================================

    End Sub
    Private Sub mnu_Options_CardBacks_Standard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_CardBacks_Standard.Click

        MenuRefresh() 'Close Menu (Reg Loc 14)
        BackForm.ShowDialog()
    End Sub
    Private Sub mnu_Options_CardBacks_Selects_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_CardBacks_Selects.Click

        '-- Allows you to change any Bitmap (.bmp) that is the same 
        '-- dimension as the ones preloaded

        MenuRefresh() 'Close Menu (Reg Loc 15)

        ' Card backs are looked for first in the Card Backs folder under strPath.
        OpenFileDialog1.InitialDirectory = strPath + "\Card Backs\"
        OpenFileDialog1.Title = "Select Card Back File (.bmp)"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Bitmaps (*.bmp)|*.bmp"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' The bitmap is loaded into CardForm.pic_CustomTemp first. pic_Deck is only given
                ' the image after the load succeeds, so a failed load leaves the current card back
                ' showing.
                CardForm.pic_CustomTemp.Image = System.Drawing.Image.FromFile(OpenFileDialog1.FileName)
            Catch
                strTemp = OpenFileDialog1.FileName
                strTemp = Microsoft.VisualBasic.Left(strTemp, 1)
                If UCase(strTemp) = "A" Then
                    Call MsgBox("Error opening File. Only select files" & _
                    NL & "that are located on your hard drive. ", MsgBoxStyle.Exclamation, _
                    "File Error")
                Else
                    Call MsgBox("Unacceptable file type or damaged file. " & _
                    NL & "Please make another selection.", MsgBoxStyle.Exclamation, _
                    "File Error")
                End If

                ' Leaving here skips the redraw and keeps CustomCardBack and strCustomCardBack at
                ' their earlier values.
                Exit Sub
            End Try

            RefreshAllCards() 'Display cards after the above were presented (Reg Loc 24)
            'particularly required for refreshing the game screen's card backs

            CustomCardBack = True 'Flag Custom Cardback as being given = Yes

            strCustomCardBack = OpenFileDialog1.FileName

            ' The deck picture shows the new back right away, without waiting for a new game.
            MainForm.pic_Deck.Image = CardForm.pic_CustomTemp.Image
        End If
    End Sub
    Private Sub mnu_Options_GameDeck_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_GameDeck.Select
        'Set for the MENUS Options>GameDeck too be checked and disabled.
        If LastAction = "Ready for Timer" Or LastAction = "GameOver" Then
            ' Any UseDeck value other than 1 is handled as the domino deck.
            If UseDeck = 1 Then
                MainForm.mnu_Options_GameDeck_Standard.Checked = True
                MainForm.mnu_Options_GameDeck_Standard.Enabled = False
                MainForm.mnu_Options_GameDeck_Domino.Checked = False
                MainForm.mnu_Options_GameDeck_Domino.Enabled = True
            Else
                MainForm.mnu_Options_GameDeck_Standard.Checked = False
                MainForm.mnu_Options_GameDeck_Standard.Enabled = True
                MainForm.mnu_Options_GameDeck_Domino.Checked = True
                MainForm.mnu_Options_GameDeck_Domino.Enabled = False
            End If
        Else
            If UseDeck = 1 Then
                MainForm.mnu_Options_GameDeck_Standard.Checked = True
                MainForm.mnu_Options_GameDeck_Standard.Enabled = False
                MainForm.mnu_Options_GameDeck_Domino.Checked = False
                MainForm.mnu_Options_GameDeck_Domino.Enabled = False
            Else
                MainForm.mnu_Options_GameDeck_Standard.Checked = False
                MainForm.mnu_Options_GameDeck_Standard.Enabled = False
                MainForm.mnu_Options_GameDeck_Domino.Checked = True
                MainForm.mnu_Options_GameDeck_Domino.Enabled = False
            End If
        End If

    End Sub
    Private Sub mnu_Options_GameDeck_Standard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_GameDeck_Standard.Click

        MenuRefresh() 'Close Menu (Reg Loc 16)

        ' UseDeck is stored in every state. When the game is over the select handler enables these
        ' items, but no redeal happens here; the new deck is used when the next game starts.
        UseDeck = 1
        'The following code will change the deck at the start of a game otherwise 
        'it waits for the next new game.  However, you mid-game you get to keep 
        'your current deck.
        If LastAction = "Ready for Timer" Then
            ' The reset runs before DealCards so that the new deal is made with the deck chosen in
            ' UseDeck.
            NewGameResetVariables() 'Reg Loc 2a
            DealCards() 'Reg Loc 3a 
        End If
    End Sub
    Private Sub mnu_Options_GameDeck_Domino_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_GameDeck_Domino.Click

        MenuRefresh() 'Close Menu (Reg Loc 17)

        UseDeck = 2
        'The following code will change the deck at the start of a game otherwise 
        'it waits for the next new game.  However, you mid-game you get to keep 
        'your current deck.
        If LastAction = "Ready for Timer" Then
            NewGameResetVariables() 'Reg Loc 3b
            DealCards() 'Reg Loc 4a
        End If
    End Sub

    Private Sub mnu_Options_ScreenSize_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_ScreenSize.Select

        '-- For the MENUS Options>ScreenSize to be checked and disabled
        Select Case TheDisplay
            ' A TheDisplay value of 1 means 800 x 600, and any other value is shown as 1024 x 768.
            Case 1
                MainForm.mnu_Options_ScreenSize_800x600.Enabled = False
                MainForm.mnu_Options_ScreenSize_800x600.Checked = True
                MainForm.mnu_Options_ScreenSize_1024x768.Checked = False
                MainForm.mnu_Options_ScreenSize_1024x768.Enabled = True
            Case Else
                MainForm.mnu_Options_ScreenSize_800x600.Enabled = True
                MainForm.mnu_Options_ScreenSize_800x600.Checked = False
                MainForm.mnu_Options_ScreenSize_1024x768.Checked = True
                MainForm.mnu_Options_ScreenSize_1024x768.Enabled = False

        End Select

    End Sub
    Private Sub mnu_Options_ScreenSize_800x600_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_ScreenSize_800x600.Click

        '-- The following code is to determine if the user's display
        '-- setting is over what game is designed to play on
        '------------------------------------------------------------

        CheckDisplayWidth() 'Reg Loc 7
        ' CheckDisplayWidth has to run first so that DisplayWidth holds the current width. Only
        ' the width is compared, so a display exactly 800 wide passes.
        If DisplayWidth < 800 Then
            MsgBox("Sorry... your Screen Display is set below " & NL & "the acceptable minimum of 800 x 600. ", MsgBoxStyle.Exclamation, "Display Alert") 'Tells the user not to use the above command if
            'they do not currently have a screen resolution that matches or is higher than the screen_800x600 command.
            Exit Sub
        Else
            ' The menu is only closed on success. When the size is refused, the message box
            ' appears and the setting is left unchanged.
            MenuRefresh() 'Close Menu (Reg Loc 18)
            Screen_800x600() 'Save registry setting with code to automatically start at these dimensions.
        End If
    End Sub
    Private Sub mnu_Options_ScreenSize_1024x768_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_ScreenSize_1024x768.Click

        '-- The following code is to determine if the user's display
        '-- setting is over what game is designed to play on
        '------------------------------------------------------------

        CheckDisplayWidth() 'Reg Loc 8
        ' The same width-only test is used here: a display 1024 wide passes and one 1023 wide is
        ' refused.
        If DisplayWidth < 1024 Then
            MsgBox("Sorry... your Screen Display " & NL & "is set below 1024 x 768. ", MsgBoxStyle.Exclamation, "Display Alert") 'Tells the user not to use the above command if
            'they do not currently have a screen resolution that matches or is higher than the screen_1024x768 command.
            Exit Sub
        Else
            MenuRefresh() 'Close Menu (Reg Loc 19)
            Screen_1024x768() 'Save registry setting with code to automatically start at these dimensions.
        End If

    End Sub

    Private Sub mnu_Options_ExitSound_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_ExitSound.Select
        '-- For the MENUS Options>ExitSound to be checked and disabled
        Select Case ExitSound
            ' ExitSound 1 means no sound and 2 means harp. Any other value leaves both items as
            ' they were.
            Case 1
                MainForm.mnu_Options_ExitSound_None.Checked = True
                MainForm.mnu_Options_ExitSound_None.Enabled = False
                MainForm.mnu_Options_ExitSound_Harp.Checked = False
                MainForm.mnu_Options_ExitSound_Harp.Enabled = True
            Case 2
                MainForm.mnu_Options_ExitSound_None.Checked = False
                MainForm.mnu_Options_ExitSound_None.Enabled = True
                MainForm.mnu_Options_ExitSound_Harp.Checked = True
                MainForm.mnu_Options_ExitSound_Harp.Enabled = False
        End Select
    End Sub
    Private Sub mnu_Options_ExitSound_None_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_ExitSound_None.Click

        MenuRefresh() 'Close Menu (Reg Loc 20)

        ' The sound choice is only stored here; it is played on exit elsewhere.
        ExitSound = 1
        If Sound = True Then
            WAV_FileName = "ok.wav" 'Reg Loc 96
            PlayWAVfile()
        End If
    End Sub
    Private Sub mnu_Options_ExitSound_Harp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_ExitSound_Harp.Click

        MenuRefresh() 'Close Menu (Reg Loc 21)

        ExitSound = 2
        If Sound = True Then
            WAV_FileName = "ok.wav" 'Reg Loc 97
            PlayWAVfile()
        End If
    End Sub
    Private Sub mnu_Options_ExitSound_TestHarp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_ExitSound_TestHarp.Click

        ' The harp test ignores the chosen exit sound and only depends on whether sound is on.
        If Sound = True Then
            WAV_FileName = "harp.wav" 'Reg Loc 98
            PlayWAVfile()
        Else
            MsgBox("Unable to play since you have the sound turned off. ", MsgBoxStyle.OkOnly, "No Sound")
            Exit Sub
        End If

    End Sub

    Private Sub mnu_Options_ToggleSound_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Options_ToggleSound.Click

        MenuRefresh() 'Close Menu (Reg Loc 22)

        ' Turning sound off is silent. Turning it on plays the confirmation right after Sound
        ' becomes True.
        If Sound = True Then
            Sound = False
        Else
            Sound = True
            WAV_FileName = "ok.wav" 'Reg Loc 99
            PlayWAVfile()
        End If
    End Sub


    Private Sub mnu_Scores_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Scores.Select

        '###==========================================================
        '###   This procedure is occurs when the mouse is passing
        '###   over the menu to display the Sub-Menus... 
        '###   It is not really a clickable menu item.
        '###==========================================================

    End Sub
    Private Sub mnu_Scores_GameRecap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Scores_GameRecap.Click

        MenuRefresh() 'Close Menu (Reg Loc 23)

        ' A grTotalPoints of zero is taken to mean no game has been finished yet, so the recap
        ' form is not opened.
        If grTotalPoints = 0 Then
            MsgBox("Sorry... the ""Game Recap"" will not be available " & NL & _
            "until you have finished one game. Good Luck! ", MsgBoxStyle.Exclamation, "Game Alert")
            ' The cards are redrawn after the message box closes, so the game area it covered is
            ' painted again.
            RefreshAllCards() 'Display cards after the msgbox
            Exit Sub
        End If
        ' The recap form is shown modally, so the main window waits until it is closed.
        GameRecapForm.ShowDialog()


    End Sub
    Private Sub mnu_Scores_ViewScores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Scores_ViewScores.Click

        MenuRefresh() 'Close Menu (Reg Loc 24)

        ScoreForm.ShowDialog()
    End Sub
    Private Sub mnu_Scores_ResetScores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Scores_ResetScores.Click

        MenuRefresh() 'Close Menu (Reg Loc 25)

        Dim msgText, msgTitle As String
        Dim msgStyle As MsgBoxStyle
        Dim msgResult As MsgBoxResult

        msgTitle = "Game Alert"
        msgText = "All of the Top 10 Scores will be permanently deleted. " & NL & _
        "" & NL & "Do you want to delete these scores now? "

        ' YesNoCancel (3) + Exclamation (48) + DefaultButton3 (512) gives 563, so Cancel is the
        ' default button and pressing Enter does not delete the scores. Only a Yes answer deletes;
        ' No and Cancel both leave the scores untouched.
        msgStyle = MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton3

        msgResult = MsgBox(msgText, msgStyle, msgTitle)

        If msgResult = MsgBoxResult.Yes Then
            ' The cards are redrawn before the scores are cleared, after the message box has
            ' closed.
            RefreshAllCards() 'Reg Loc 26
            ResetScoresToZero()
            If Sound = True Then
                WAV_FileName = "ok.wav"
                PlayWAVfile()
            End If
        End If
    End Sub

    Private Sub mnu_Internet_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Internet.Select

        '###==========================================================
        '###   This procedure is occurs when the mouse is passing
        '###   over the menu to display the Sub-Menus... 
        '###   It is not really a clickable menu item.
        '###==========================================================

    End Sub
    Private Sub mnu_Internet_Browser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Internet_Browser.Click
        '============================================
        '   Allow the User to Setup their Browser
        '============================================
        MenuRefresh() 'Close Menu (Reg Loc 26)
        BrowserForm.ShowDialog()
    End Sub
    Private Sub mnu_Internet_Website_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Internet_Website.Select

        '###==========================================================
        '###   This procedure is for when the mouse is hovering (rolls 
        '###   over menu options to display sub-menu selections.  
        '###   This procedure will contain code when a menu option is 
        '###   needed or can be disabled.
        '###==========================================================

        '-- For disabling the Register Section if already registered game --

        If RegisteredVersion = True Then
            mnu_Internet_Website_Register.Enabled = False
            mnu_Internet_Website_Register.Visible = False
        End If


    End Sub
    Private Sub mnu_Internet_Website_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Internet_Website.Click
        MenuRefresh() 'Close Menu (Reg Loc 27)

        Try
            ' The browser is started from BrowserPath with the web address as its argument. Any
            ' exception from the start is caught and turned into the message below.
            System.Diagnostics.Process.Start(BrowserPath, "http://www.cardgames.example/")
        Catch
            ' The message includes the full web address so the player can type it into a browser
            ' by hand.
            MsgBox("This program is unable to start the default browser (MS Internet " & NL & _
            "Explorer). Regardless of your browser preference, please select" & NL & _
            "Browser Setup from the menu and follow the instructions so your" & NL & _
            "browser will be able to start as intended. " & NL & "" & NL & _
            "Website Address: http://www.cardgames.example/", MsgBoxStyle.Exclamation, "Browser Alert")

            ' The cards are redrawn after the message box closes.
            RefreshAllCards() 'Reg Loc 27


        End Try

    End Sub
    Private Sub mnu_Internet_Website_PostScore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Internet_Website_PostScore.Click
        MenuRefresh() 'Close Menu (Reg Loc 28)

        Try
            ' Same pattern as the website item: a failure to start shows the full address instead.
            System.Diagnostics.Process.Start(BrowserPath, "http://www.cardgames.example/games-freeware-shareware-ms_top_10_score_board.html")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet " & NL & _
            "Explorer). Regardless of your browser preference, please select" & NL & _
            "Browser Setup from the menu and follow the instructions so your" & NL & _
            "browser will be able to start as intended. " & NL & "" & NL & _
            "Website Address:http://www.cardgames.example/games-freeware-shareware-ms_top_10_score_board.html", MsgBoxStyle.Exclamation, "Browser Alert")

            RefreshAllCards() 'Reg Loc 28

        End Try


    End Sub
    Private Sub mnu_Internet_Website_Register_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Internet_Website_Register.Click
        MenuRefresh() 'Close Menu (Reg Loc 29)

        Try
            ' Same pattern as the website item: a failure to start shows the full address instead.
            System.Diagnostics.Process.Start(BrowserPath, "http://www.cardgames.example/games-freeware-shareware-ms_registration.html")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet " & NL & _
            "Explorer). Regardless of your browser preference, please select" & NL & _
            "Browser Setup from the menu and follow the instructions so your" & NL & _
            "browser will be able to start as intended. " & NL & "" & NL & _
            "Website Address: http://www.cardgames.example/games-freeware-shareware-ms_registration.html", MsgBoxStyle.Exclamation, "Browser Alert")

            RefreshAllCards() 'Reg Loc 29

        End Try
    End Sub
    Private Sub mnu_Internet_Website_Support_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Internet_Website_Support.Click
        MenuRefresh() 'Close Menu (Reg Loc 30)
        Try
            ' Same pattern as the website item: a failure to start shows the full address instead.
            System.Diagnostics.Process.Start(BrowserPath, "http://www.cardgames.example/support.html")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet " & NL & _
            "Explorer). Regardless of your browser preference, please select" & NL & _
            "Browser Setup from the menu and follow the instructions so your" & NL & _
            "browser will be able to start as intended. " & NL & "" & NL & _
            "Website Address: http://www.cardgames.example/support.html", MsgBoxStyle.Exclamation, "Browser Alert")

            RefreshAllCards() 'Reg Loc 30
        End Try
    End Sub

#End Region

End Class
