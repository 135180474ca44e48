Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Variables To Draw With 12-21-2002

#Region " Linking to Help Related Items " ' =====================================================

    ''' <summary>
    ''' MenuRefresh runs first, before any attempt to start the browser.
    ''' </summary>
    Private Sub mnu_Internet_Website_FreeUtility_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Internet_Website_FreeUtility.Click
        Call MenuRefresh()              ' Listed in mod_Routines
        Try
            ' This starts the program named in BrowserPath with the page address as its argument.
            ' Any exception from the start goes to the Catch below.
            System.Diagnostics.Process.Start(BrowserPath, "http://www.games.example/games-freeware-shareware-free_game_utility.html")

        Catch
            ' The message repeats the page address so the player can open it by hand.
            MsgBox("This program is unable to start the default browser (MS Internet " & NL & _
                "Explorer). Regardless of your browser preference, please select" & NL & _
                "Browser Setup from the menu and follow the instructions so your" & NL & _
                "browser will be able to start as intended. " & NL & _
                "" & NL & _
                "Website Address: http://www.games.example/games-freeware-shareware-free_game_utility.html", _
                MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                "Browser Alert")
            ' This runs only after the modal message box is dismissed.
            Call RefreshAllCards()
        End Try
    End Sub

    ''' <summary>
    ''' Each time the Help menu is selected on a registered copy, this hides the register item and
    ''' its separator. Nothing here shows them again, so once hidden they stay hidden while the form
    ''' lives.
    ''' </summary>
    Private Sub mnu_Help_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Help.Select
        If RegisteredVersion = True Then
            mnu_Help_Register.Enabled = False
            mnu_Help_Register.Visible = False
            mnu_Help_Register_Sep.Enabled = False
            mnu_Help_Register_Sep.Visible = False
        Else
        End If
    End Sub

    ''' <summary>
    ''' Opens the help file through the shell's handler for .chm files, from the Help folder under
    ''' the program's startup folder.
    ''' </summary>
    Private Sub mnu_Help_Contents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Help_Contents.Click
        Call MenuRefresh()              ' Listed in mod_Routines
        System.Diagnostics.Process.Start(Application.StartupPath & "\Help\Quick Action Help.chm")
    End Sub

    ''' <summary>
    ''' ShowDialog is modal, so this handler returns only after the About screen closes.
    ''' </summary>
    Private Sub mnu_Help_About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Help_About.Click
        Call MenuRefresh()              ' Listed in mod_Routines
        AboutForm.ShowDialog()
    End Sub

    Private Sub mnu_Help_Register_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Help_Register.Select
        ' leave as is
    End Sub

    Private Sub mnu_Help_Register_HowTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Help_Register_HowTo.Click
        Call MenuRefresh()              ' Listed in mod_Routines
        RegisterForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' A registered copy only gets a notice. The key entry form opens only while RegisteredVersion
    ''' is False.
    ''' </summary>
    Private Sub mnu_Help_Register_EnterID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Help_Register_EnterID.Click
        Call MenuRefresh()              ' Listed in mod_Routines
        If RegisteredVersion = True Then
            MsgBox("This is a registered version. There is no longer any " & NL & "need to confirm your registration. Thank you.", _
                MsgBoxStyle.OkOnly, _
                "Registration Notification")
            ' This runs after the notice is dismissed. The other branch opens the form without
            ' calling it.
            Call RefreshAllCards()          ' Listed in mod_Routines
        Else
            ' Open the Enter Key ID form
            EnterKeyIDForm.ShowDialog()
        End If
    End Sub

    Private Sub mnu_Help_Programmers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Help_Programmers.Click
        Call MenuRefresh()              ' Listed in mod_Routines
        ProgrammersForm.ShowDialog()
    End Sub

#End Region

#Region " Mouse Clicks -Decks to receive cards from Deck -23-21-2002" ' =========================

    ' Used by card deck 7-31,32,33

    Private Sub pic_Deck_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Deck.MouseDown

        ' Every guard below exits before any counter or pile string changes, so a refused click
        ' leaves the deck as it was. The guards run in this order: FreeOver, game over or security
        ' state, timer, then Game Aid.
        If FreeOver = 1 Then                        ' Free law - cards can be turned over 9-18-2002
            Exit Sub
        End If
        ' This is checked before the timer alert, so a finished game never asks for the timer.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If
        ' With the timer stopped, a click only shows the alert and no card turns. The timer must
        ' be running before the first card leaves the deck.
        If timer_Display.Enabled = False Then       ' Deal with Timer Issue 7-11-2002
            MsgBox("Please turn on the Timer before starting " & NL & _
                "the game. F3 starts Timer. ", _
                MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                 "Game Alert")
            Call RefreshAllCards()                  ' Listed in mod_Routines
            Exit Sub
        Else
        End If

        ' Cell Aid

        If GameAid = True Then
            ' GameAidIsOn runs on every deck click while Game Aid is on, and AvailableMove is read
            ' right after it.
            Call GameAidIsOn()
            ' When a move exists, the alert uses up the click and no card turns over. The deck
            ' will not deal while AvailableMove stays True with Game Aid on.
            If AvailableMove = True Then
                MsgBox("Game Aid has dectected an available move! ", _
                    MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                    "Game Alert")
                Call RefreshAllCards()
                ' AidNum counts only alerts actually shown, not checks that found nothing.
                AidNum = AidNum + 1 ' Used to determine how many times Game Aid help is given
                Exit Sub
            Else
            End If
        Else
        End If

        ' Turn over new card
        If e.Button = MouseButtons.Left Then        ' Left mouse button
            ' Only the left button deals, and only while DeckNum is above zero. Any other button,
            ' or an empty deck, does nothing and counts nothing.
            If DeckNum > 0 Then
                ' This is counted only for clicks that pass every guard and find cards left.
                DeckMouseClk = DeckMouseClk + 1     ' Used to count # of mouse clks to deck card 7-23-2002

                ' UnderUpCard conversions 6-25-2002
                If Pk23 = True Then                 ' if water on the card it turns off during MouseClick
                    ' Pk23 is cleared before the new card turns over.
                    Pk23 = False                    ' Gets rid of the water when you click
                End If
                ' UnderUpCard is a dash-separated list with the newest entry first and a trailing
                ' dash. The up card showing is pushed: C23 until a card has been turned or brought
                ' back, then UpCardValue. With C23 "A" the first click gives "A-", and a later
                ' click with UpCardValue "B" gives "B-A-".
                If UpCardValue = "" Then            ' Below...ensures starting number is not 00 or -A
                    UnderUpCard = C23 & "-" & UnderUpCard
                Else
                    UnderUpCard = UpCardValue & "-" & UnderUpCard
                End If
                ' UnderUpCard is updated before this call, so it stores the up card that was showing
                ' before the new up card was turned.
                Call TurnOverNewUpCard()
                ' This is set before CkIfGameIsOver runs, so whatever that routine leaves in
                ' LastAction is the final value for this click.
                LastAction = "TurnedOverNewUpCard"
                Call CkIfGameIsOver()               ' Call in Routine to see if # of Decks = 0
            End If
        End If
    End Sub

#End Region

#Region " Mouse Clicks - Pick Up Cards (Enabled/Disabled)" ' 5-1-2002 ================================

    ' Numbers 1-18 fixed card images
    ' v01-v18 variables are used to refer to the up card in each pile
    ' Pk 1-18 are pointers to variables inidicating MSG is already posted

    Private Sub pic_Card_01_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_01.MouseDown

        ' Handler for pile 01. Game over or security state ends the click, and the right button
        ' toggles highlights. The left button outlines the up card only if v01 is above zero and
        ' both v02 and v03 are zero. Each further left click alternates between drawing the
        ' outline and clearing it.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        ' Set up Mousedown Event on Left Button to turn on card if down more than once

        If e.Button = MouseButtons.Right Then   ' Right mouse button

            ' This runs before any pile test, so the right button toggles highlights even when v01
            ' is zero.
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub

        Else
        End If

        ' Only use for upcard 
        If v01 > 0 And e.Button = MouseButtons.Left Then
            ' If either v02 or v03 is nonzero, the left click does nothing.
            If v02 = 0 And v03 = 0 Then         ' Cannot skip fill spots


                If Pk01 = False Then            ' Determines MsgBox is posted
                    ' Drawing goes straight onto the control's window and not into its Image, so
                    ' any repaint of pic_Card_01 wipes the outline. Pk01 does not change on such a
                    ' repaint and can still read True afterward.
                    myGraphics = Graphics.FromHwnd(pic_Card_01.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    ' With a 2-pixel pen the edges sit at x 2 and 85 and at y 2 and 120. The
                    ' horizontal lines run from x 1 to 86, past both vertical lines, so the four
                    ' corners close.
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk01 = True
                Else
                    ' Refresh repaints the picture from its Image, which removes the drawn outline
                    ' and leaves the plain card.
                    pic_Card_01.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk01 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_02_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_02.MouseDown

        ' This follows the same flow as pile 01. The left click outlines only when v02 is above
        ' zero and v04 and v05 are both zero.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v02 > 0 And e.Button = MouseButtons.Left Then
            If v04 = 0 And v05 = 0 Then         ' Cannot skip fill spots

                If Pk02 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_02.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk02 = True
                Else
                    pic_Card_02.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk02 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_03_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_03.MouseDown

        ' Same flow as pile 01, but it needs v05 and v06 to be zero. v05 also blocks pile 02.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v03 > 0 And e.Button = MouseButtons.Left Then
            If v05 = 0 And v06 = 0 Then         ' Cannot skip fill spots

                If Pk03 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_03.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk03 = True
                Else
                    pic_Card_03.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk03 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_04_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_04.MouseDown

        ' Same flow as pile 01, but it needs v07 and v08 to be zero.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v04 > 0 And e.Button = MouseButtons.Left Then
            If v07 = 0 And v08 = 0 Then         ' Cannot skip fill spots

                If Pk04 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_04.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk04 = True
                Else
                    pic_Card_04.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk04 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If


    End Sub

    Private Sub pic_Card_05_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_05.MouseDown

        ' Same flow as pile 01, but it needs v08 and v09 to be zero. v08 also blocks pile 04.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v05 > 0 And e.Button = MouseButtons.Left Then
            If v08 = 0 And v09 = 0 Then         ' Cannot skip fill spots

                If Pk05 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_05.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk05 = True
                Else
                    pic_Card_05.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk05 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If


    End Sub

    Private Sub pic_Card_06_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_06.MouseDown

        ' Same flow as pile 01, but it needs v09 and v10 to be zero. v09 also blocks pile 05.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v06 > 0 And e.Button = MouseButtons.Left Then
            If v09 = 0 And v10 = 0 Then         ' Cannot skip fill spots

                If Pk06 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_06.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk06 = True
                Else
                    pic_Card_06.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk06 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_07_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_07.MouseDown

        ' Same flow as pile 01, but only v11 has to be zero.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v07 > 0 And e.Button = MouseButtons.Left Then
            If v11 = 0 Then                     ' Cannot skip fill spots
                If Pk07 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_07.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk07 = True
                Else
                    pic_Card_07.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk07 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_08_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_08.MouseDown

        ' Unlike most piles, this one also has the FreeOver and timer guards but no fill-spot
        ' test, so any up card in v08 can be outlined. The timer check comes before the button
        ' test, so a right click with the timer off shows the alert instead of toggling
        ' highlights.
        If FreeOver = 1 Then                        ' Free law - cards can be turned over 9-18-2002
            Exit Sub
        End If
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If
        If timer_Display.Enabled = False Then       ' Deal with Timer Issue 7-11-2002
            MsgBox("Please turn on the Timer before starting " & NL & _
                "the game. F3 starts Timer. ", _
                MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                 "Game Alert")
            Call RefreshAllCards()      ' Used by mnu_Green_Click & mnu_ReShuffle_Click. Listed in mod_Routines
            Exit Sub
        Else
        End If

        ' Set up Mousedown Event on Left Button to turn on card if down more than once

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v08 > 0 And e.Button = MouseButtons.Left Then

            If Pk08 = False Then                ' Determines MsgBox is posted
                myGraphics = Graphics.FromHwnd(pic_Card_08.Handle)
                myPen = New Pen(Color.Cyan, 2)

                ' Draw lines (remaining multiple times switches back and forth)
                myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                Pk08 = True
            Else
                pic_Card_08.Refresh()           ' Original intent but code didn't work. 2-19-2003
                Pk08 = False
            End If

        Else
        End If


    End Sub

    Private Sub pic_Card_09_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_09.MouseDown

        ' This has the same guards as pile 08. There is no fill-spot test, and a right click with
        ' the timer off shows the alert rather than toggling highlights.
        If FreeOver = 1 Then                        ' Free law - cards can be turned over 9-18-2002
            Exit Sub
        End If
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If
        If timer_Display.Enabled = False Then       ' Deal with Timer Issue 7-11-2002
            MsgBox("Please turn on the Timer before starting " & NL & _
                "the game. F3 starts Timer. ", _
                MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                 "Game Alert")
            Call RefreshAllCards()      ' Used by mnu_Green_Click & mnu_ReShuffle_Click. Listed in mod_Routines
            Exit Sub
        Else
        End If

        ' Set up Mousedown Event on Left Button to turn on card if down more than once

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v09 > 0 And e.Button = MouseButtons.Left Then

            If Pk09 = False Then                ' Determines MsgBox is posted
                myGraphics = Graphics.FromHwnd(pic_Card_09.Handle)
                myPen = New Pen(Color.Cyan, 2)

                ' Draw lines (remaining multiple times switches back and forth)
                myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                Pk09 = True
            Else
                pic_Card_09.Refresh()           ' Original intent but code didn't work. 2-19-2003
                Pk09 = False
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_10_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_10.MouseDown

        ' Same flow as pile 01, but only v12 has to be zero.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v10 > 0 And e.Button = MouseButtons.Left Then
            If v12 = 0 Then                     ' Cannot skip fill spots
                If Pk10 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_10.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk10 = True
                Else
                    pic_Card_10.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk10 = False
                End If
            Else
                Exit Sub

            End If
        Else
        End If

    End Sub

#End Region ' =========================================================================================

#Region " Mouse Clicks - Pick Up Cards -7-9-2003" ' ==============================================

    Private Sub pic_Card_11_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_11.MouseDown

        ' Same flow as pile 01, but it needs v13 and v14 to be zero.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v11 > 0 And e.Button = MouseButtons.Left Then
            If v13 = 0 And v14 = 0 Then         ' Cannot skip fill spots

                If Pk11 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_11.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk11 = True
                Else
                    pic_Card_11.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk11 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_12_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_12.MouseDown

        ' Same flow as pile 01, but it needs v15 and v16 to be zero.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v12 > 0 And e.Button = MouseButtons.Left Then
            If v15 = 0 And v16 = 0 Then         ' Cannot skip fill spots

                If Pk12 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_12.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk12 = True
                Else
                    pic_Card_12.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk12 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_13_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_13.MouseDown

        ' Same flow as pile 01, but only v17 has to be zero.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v13 > 0 And e.Button = MouseButtons.Left Then
            If v17 = 0 Then                     ' Cannot skip fill spots
                If Pk13 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_13.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk13 = True
                Else
                    pic_Card_13.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk13 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_14_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_14.MouseDown

        ' Only v17 has to be zero. This is the same test as pile 13, so both piles open to
        ' outlining together.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v14 > 0 And e.Button = MouseButtons.Left Then
            If v17 = 0 Then                     ' Cannot skip fill spots
                If Pk14 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_14.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk14 = True
                Else
                    pic_Card_14.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk14 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_15_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_15.MouseDown

        ' Same flow as pile 01, but only v18 has to be zero.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v15 > 0 And e.Button = MouseButtons.Left Then
            If v18 = 0 Then                     ' Cannot skip fill spots
                If Pk15 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_15.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk15 = True
                Else
                    pic_Card_15.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk15 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_16_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_16.MouseDown

        ' Only v18 has to be zero. This is the same test as pile 15, so both piles open to
        ' outlining together.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v16 > 0 And e.Button = MouseButtons.Left Then
            If v18 = 0 Then                     ' Cannot skip fill spots
                If Pk16 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_16.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk16 = True
                Else
                    pic_Card_16.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk16 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_17_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_17.MouseDown

        ' Same flow as pile 01, but it needs v19 and v20 to be zero.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v17 > 0 And e.Button = MouseButtons.Left Then
            If v19 = 0 And v20 = 0 Then         ' Cannot skip fill spots

                If Pk17 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_17.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk17 = True
                Else
                    pic_Card_17.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk17 = False
                End If

            Else
                Exit Sub
            End If
        Else
        End If

    End Sub

    Private Sub pic_Card_18_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_18.MouseDown

        ' Same flow as pile 01, but it needs v21 and v22 to be zero.
        If LastAction = "GameOver" Or SecurityAlert = True Then
            Exit Sub
        Else
        End If

        If e.Button = MouseButtons.Right Then   ' Right mouse button
            Call CkHiLiteOnCards()              ' toggle to turn on/off - 4-10-2003
            Exit Sub
        Else
        End If

        ' Only use for upcard 

        If v18 > 0 And e.Button = MouseButtons.Left Then
            If v21 = 0 And v22 = 0 Then         ' Cannot skip fill spots

                If Pk18 = False Then            ' Determines MsgBox is posted
                    myGraphics = Graphics.FromHwnd(pic_Card_18.Handle)
                    myPen = New Pen(Color.Cyan, 2)

                    ' Draw lines (remaining multiple times switches back and forth)
                    myGraphics.DrawLine(myPen, 1, 2, 86, 2)             ' Horizontal line 1
                    myGraphics.DrawLine(myPen, 85, 2, 85, 121)          ' Vertical line 1
                    myGraphics.DrawLine(myPen, 1, 120, 86, 120)         ' Horizontal line 2
                    myGraphics.DrawLine(myPen, 2, 2, 2, 121)            ' Vertical line 2

                    Pk18 = True
                Else
                    pic_Card_18.Refresh()           ' Original intent but code didn't work. 2-19-2003
                    Pk18 = False
                End If

            Else
                Exit Sub

            End If
        Else
        End If

    End Sub

#End Region ' ================================================================================

End Class
