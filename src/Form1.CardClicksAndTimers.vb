' Handles mouse clicks on the five card pictures 19 to 23, runs the one-shot timers that deal
' cards onto picture 23, and drives the on-screen game clock. A card click is ignored when
' FreeOver is 1, after game over, or while SecurityAlert is True, and is refused with a prompt
' until timer_Display runs. A left click toggles a cyan outline on a card whose value is above
' zero, and a right click hands off to CkHiLiteOnCards. At game start timer_Initial_FlipDeck fires
' first and then enables timer_Initial_SlideCard, which sets LastAction to "Ready for Timer"; the
' dealing timers pass cards to LoadCards through the shared cTemp and vTemp and move images out of
' the temporary pictures on CardForm or CardForm2. timer_Display measures elapsed seconds from the
' wall clock and shows mm:ss up to five minutes, with a one-time bonus alert just after.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub pic_Card_19_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_19.MouseDown
        ' ExitTemp always holds True, so the next guard drops the click exactly when SecurityAlert
        ' is True.
        Dim ExitTemp As Boolean = True

        If FreeOver = 1 Then Exit Sub
        If LastAction = "GameOver" Or SecurityAlert = ExitTemp Then Exit Sub
        ' Card selection is refused until the game clock runs; RefreshAllCards is called after the
        ' message box closes and before leaving.
        If timer_Display.Enabled = False Then
            MsgBox("Please turn on the Timer before starting " & NL & "the game. F3 starts Timer. ", MsgBoxStyle.Exclamation, "Game Alert")
            RefreshAllCards()
            Exit Sub
        End If

        ' A right click goes to CkHiLiteOnCards whatever v19 holds, while a left click acts only
        ' when v19 is above zero, so a card value of zero or less ignores left clicks.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            CkHiLiteOnCards()
        ElseIf v19 > 0 And e.Button = Windows.Forms.MouseButtons.Left Then
            ' Pk19 records whether the outline is showing, so successive left clicks alternate
            ' between drawing it and clearing it.
            If Pk19 = False Then
                ' The outline is drawn straight onto the control's window surface rather than in a
                ' Paint handler, so the control does not keep it; the four lines form a border
                ' running from about x 2 to 85 and y 2 to 120.
                myGraphics = System.Drawing.Graphics.FromHwnd(pic_Card_19.Handle)
                myPen = New Pen(Color.Cyan, 2)
                myGraphics.DrawLine(myPen, 1, 2, 86, 2)
                myGraphics.DrawLine(myPen, 85, 2, 85, 121)
                myGraphics.DrawLine(myPen, 1, 120, 86, 120)
                myGraphics.DrawLine(myPen, 2, 2, 2, 121)
                Pk19 = True
            Else
                ' Refresh repaints the card from its image, which wipes the directly drawn
                ' outline.
                pic_Card_19.Refresh()
                Pk19 = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same guards and outline toggle as card 19, keyed on v20 and Pk20.
    ''' </summary>
    Private Sub pic_Card_20_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_20.MouseDown
        Dim ExitTemp As Boolean = True

        If FreeOver = 1 Then Exit Sub
        If LastAction = "GameOver" Or SecurityAlert = ExitTemp Then Exit Sub
        If timer_Display.Enabled = False Then
            MsgBox("Please turn on the Timer before starting " & NL & "the game. F3 starts Timer. ", MsgBoxStyle.Exclamation, "Game Alert")
            RefreshAllCards()
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            CkHiLiteOnCards()
        ElseIf v20 > 0 And e.Button = Windows.Forms.MouseButtons.Left Then
            If Pk20 = False Then
                myGraphics = System.Drawing.Graphics.FromHwnd(pic_Card_20.Handle)
                myPen = New Pen(Color.Cyan, 2)
                myGraphics.DrawLine(myPen, 1, 2, 86, 2)
                myGraphics.DrawLine(myPen, 85, 2, 85, 121)
                myGraphics.DrawLine(myPen, 1, 120, 86, 120)
                myGraphics.DrawLine(myPen, 2, 2, 2, 121)
                Pk20 = True
            Else
                pic_Card_20.Refresh()
                Pk20 = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same guards and outline toggle as card 19, keyed on v21 and Pk21.
    ''' </summary>
    Private Sub pic_Card_21_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_21.MouseDown
        Dim ExitTemp As Boolean = True

        If FreeOver = 1 Then Exit Sub
        If LastAction = "GameOver" Or SecurityAlert = ExitTemp Then Exit Sub
        If timer_Display.Enabled = False Then
            MsgBox("Please turn on the Timer before starting " & NL & "the game. F3 starts Timer. ", MsgBoxStyle.Exclamation, "Game Alert")
            RefreshAllCards()
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            CkHiLiteOnCards()
        ElseIf v21 > 0 And e.Button = Windows.Forms.MouseButtons.Left Then
            If Pk21 = False Then
                myGraphics = System.Drawing.Graphics.FromHwnd(pic_Card_21.Handle)
                myPen = New Pen(Color.Cyan, 2)
                myGraphics.DrawLine(myPen, 1, 2, 86, 2)
                myGraphics.DrawLine(myPen, 85, 2, 85, 121)
                myGraphics.DrawLine(myPen, 1, 120, 86, 120)
                myGraphics.DrawLine(myPen, 2, 2, 2, 121)
                Pk21 = True
            Else
                pic_Card_21.Refresh()
                Pk21 = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same guards and outline toggle as card 19, keyed on v22 and Pk22.
    ''' </summary>
    Private Sub pic_Card_22_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_22.MouseDown
        Dim ExitTemp As Boolean = True

        If FreeOver = 1 Then Exit Sub
        If LastAction = "GameOver" Or SecurityAlert = ExitTemp Then Exit Sub
        If timer_Display.Enabled = False Then
            MsgBox("Please turn on the Timer before starting " & NL & "the game. F3 starts Timer. ", MsgBoxStyle.Exclamation, "Game Alert")
            RefreshAllCards()
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            CkHiLiteOnCards()
        ElseIf v22 > 0 And e.Button = Windows.Forms.MouseButtons.Left Then
            If Pk22 = False Then
                myGraphics = System.Drawing.Graphics.FromHwnd(pic_Card_22.Handle)
                myPen = New Pen(Color.Cyan, 2)
                myGraphics.DrawLine(myPen, 1, 2, 86, 2)
                myGraphics.DrawLine(myPen, 85, 2, 85, 121)
                myGraphics.DrawLine(myPen, 1, 120, 86, 120)
                myGraphics.DrawLine(myPen, 2, 2, 2, 121)
                Pk22 = True
            Else
                pic_Card_22.Refresh()
                Pk22 = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same guards and outline toggle as card 19, keyed on v23 and Pk23; v23 is also set by the
    ''' dealing timers below.
    ''' </summary>
    Private Sub pic_Card_23_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic_Card_23.MouseDown
        Dim ExitTemp As Boolean = True

        If FreeOver = 1 Then Exit Sub
        If LastAction = "GameOver" Or SecurityAlert = ExitTemp Then Exit Sub
        If timer_Display.Enabled = False Then
            MsgBox("Please turn on the Timer before starting " & NL & "the game. F3 starts Timer. ", MsgBoxStyle.Exclamation, "Game Alert")
            RefreshAllCards()
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            CkHiLiteOnCards()
        ElseIf v23 > 0 And e.Button = Windows.Forms.MouseButtons.Left Then
            If Pk23 = False Then
                myGraphics = System.Drawing.Graphics.FromHwnd(pic_Card_23.Handle)
                myPen = New Pen(Color.Cyan, 2)
                myGraphics.DrawLine(myPen, 1, 2, 86, 2)
                myGraphics.DrawLine(myPen, 85, 2, 85, 121)
                myGraphics.DrawLine(myPen, 1, 120, 86, 120)
                myGraphics.DrawLine(myPen, 2, 2, 2, 121)
                Pk23 = True
            Else
                pic_Card_23.Refresh()
                Pk23 = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' First step of the opening deal: loads card C23, shows it on the deck picture, then hands
    ''' over to timer_Initial_SlideCard.
    ''' </summary>
    Private Sub timer_Initial_FlipDeck_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_Initial_FlipDeck.Tick
        'Load Card #23 for traditional Solitaire Game Start
        cTemp = C23
        ' LoadCards is given the card through cTemp and its value is read back from vTemp right
        ' after, so neither shared field may change in between.
        LoadCards()
        v23 = vTemp
        ' This section Flips Deck Back Card
        If (UseDeck = 1) Then
            If (CustomCardBack = True) Then
                MainForm.pic_Deck.Image = CardForm.pic_Temp.Image
                ' Once its image has moved to the deck picture the temporary picture is emptied;
                ' the custom-back branch below leaves pic_CustomTemp as is.
                CardForm.pic_Temp.Image = Nothing
            Else
                MainForm.pic_Deck.Image = CardForm.pic_Temp.Image
                CardForm.pic_Temp.Image = Nothing
            End If

        Else
            If (CustomCardBack = True) Then
                MainForm.pic_Deck.Image = CardForm.pic_CustomTemp.Image
            Else
                MainForm.pic_Deck.Image = CardForm2.pic_Temp.Image
                CardForm2.pic_Temp.Image = Nothing
            End If
        End If

        If (Sound = True) Then
            WAV_FileName = "flipcard.wav"
            PlayWAVfile()
        End If
        ' Disabling this timer before enabling the next makes it fire only once, and the slide
        ' step follows after its own interval.
        timer_Initial_FlipDeck.Enabled = False
        timer_Initial_SlideCard.Enabled = True
    End Sub

    ''' <summary>
    ''' Second step of the opening deal: puts the card back on the deck picture, places card C23 in
    ''' pic_Card_23, and marks the game ready for the clock.
    ''' </summary>
    Private Sub timer_Initial_SlideCard_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_Initial_SlideCard.Tick
        DeckCardsLeft()

        ' This section deals Card #23 for Initial game start
        LoadBack()
        If (CustomCardBack = True) Then
            MainForm.pic_Deck.Image = CardForm.pic_CustomTemp.Image
        Else
            MainForm.pic_Deck.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Deck.Visible = True

        ' The flip step moved the loaded image onto the deck picture and, in most branches,
        ' emptied the temporary picture, so C23 is loaded again here for pic_Card_23.
        cTemp = C23
        LoadCards()
        v23 = vTemp
        If (UseDeck = 1) Then
            MainForm.pic_Card_23.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_23.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_23.Visible = True
        If (Sound = True) Then
            WAV_FileName = "slidecard.wav"
            PlayWAVfile()
        End If
        timer_Initial_SlideCard.Enabled = False
        ' This replaces any earlier value such as "GameOver", so that check no longer blocks card
        ' clicks.
        LastAction = "Ready for Timer"
        ' File-error warnings appear only after the deal finishes, naming the files held in
        ' strTemp1 and strTemp2.
        If (CB_FileError = True) Then
            MsgBox("Selected Card Back file, " & Chr(34) & strTemp1 & Chr(34) & " " & NL & "has been moved or has been deleted. ", MsgBoxStyle.Exclamation, "File Error")
        End If
        If (BG_FileError = True) Then
            MsgBox("Selected Background file, " & Chr(34) & strTemp2 & Chr(34) & " " & NL & "has been moved or has been deleted. ", MsgBoxStyle.Exclamation, "File Error")
        End If
    End Sub

    ''' <summary>
    ''' cTemp is not set here, so LoadCards works from whatever card cTemp holds when the timer
    ''' fires, and that same value becomes UpCardValue.
    ''' </summary>
    Private Sub timer_Other_SlideCards_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_Other_SlideCards.Tick
        If DeckNum > 0 Then
            ' With more than one card left the card back stays on the deck picture; when DeckNum
            ' is 1 the deck picture is hidden, and nothing is dealt when DeckNum is 0 or less.
            If DeckNum > 1 Then
                LoadBack()
                If (CustomCardBack = True) Then
                    MainForm.pic_Deck.Image = CardForm.pic_CustomTemp.Image
                Else
                    MainForm.pic_Deck.Image = CardForm.pic_Temp.Image
                    CardForm.pic_Temp.Image = Nothing
                End If
                MainForm.pic_Deck.Visible = True
            ElseIf DeckNum = 1 Then
                MainForm.pic_Deck.Visible = False
            End If

            LoadCards()
            v23 = vTemp
            UpCardValue = cTemp
            If (UseDeck = 1) Then
                MainForm.pic_Card_23.Image = CardForm.pic_Temp.Image
                CardForm.pic_Temp.Image = Nothing
                MainForm.pic_Card_23.Visible = True
            Else
                MainForm.pic_Card_23.Image = CardForm2.pic_Temp.Image
                CardForm2.pic_Temp.Image = Nothing
                MainForm.pic_Card_23.Visible = True
            End If

            If (Sound = True) Then
                WAV_FileName = "slidecard.wav"
                PlayWAVfile()
            End If
            DeckCardsLeft()
        End If

        ' The game-over check runs on every firing, even when no card was left to deal, and the
        ' timer then disables itself so it acts once per enable.
        CkIfGameIsOver()
        timer_Other_SlideCards.Enabled = False
    End Sub

    Private Sub timer_Display_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_Display.Tick
        ' Set All Variables
        strTemp = DateAndTime.TimeString
        ' The first tick only records TimeStarted and leaves ElapsedTime unchanged, so whatever
        ' ElapsedTime already held is what that tick displays.
        If (NumTime = 0) Then
            'Get the Hour and store as String
            ThisHr = Microsoft.VisualBasic.Left(strTemp, 2)
            ThisHr = Trim(ThisHr)
            NumHr = Int(ThisHr)
            ' Get the Minutes and store as Integers 
            ThisMin = Microsoft.VisualBasic.Right(strTemp, 5)
            ThisMin = Microsoft.VisualBasic.Left(ThisMin, 2)
            ThisMin = Trim(ThisMin)
            NumMin = Int(ThisMin)
            ' Get the Seconds and store as Integers
            ThisSec = Microsoft.VisualBasic.Right(strTemp, 2)
            ThisSec = Trim(ThisSec)
            NumSec = Int(ThisSec)
            ' Each variable is translated into Seconds and added together
            ' Create a Variable based on current time to start at 0
            TimeStarted = (NumHr * 3600) + (NumMin * 60) + NumSec
            NumTime = NumTime + 1
        Else
            'Get the Hour and store as String
            ThisHr = Microsoft.VisualBasic.Left(strTemp, 2)
            ThisHr = Trim(ThisHr)
            NumHr = Int(ThisHr)
            ' Get the Minutes and store as Integers 
            ThisMin = Microsoft.VisualBasic.Right(strTemp, 5)
            ThisMin = Microsoft.VisualBasic.Left(ThisMin, 2)
            ThisMin = Trim(ThisMin)
            NumMin = Int(ThisMin)
            ' Get the Seconds and store as Integers
            ThisSec = Microsoft.VisualBasic.Right(strTemp, 2)
            ThisSec = Trim(ThisSec)
            NumSec = Int(ThisSec)
            ' Translates Hour, Minutes and Seconds into Seconds
            ' Add Seconds from H/M/S translation together.
            TimeNow = (NumHr * 3600) + (NumMin * 60) + NumSec

            ' Adjust TimeNow if game is crossing over from PM to AM
            ' * (Time to start) * (Time Now)
            '    11:59:22 PM  >  12:12:44 AM
            ' Adjust TimeNow by adding 1 day 
            '  and it will put AM on the a new day
            If (TimeStarted > TimeNow) Then
                ' Worked case: a start at 23:59:22 gives 86362 and a reading at 00:12:44 gives
                ' 764; 764 + 86400 = 87164, so ElapsedTime is 802. Only a single midnight crossing
                ' is corrected.
                TimeNow = TimeNow + 86400
            End If
            ElapsedTime = Int(TimeNow - TimeStarted)
        End If

        ' * 1st tick records the TimeStarted
        ' * 2nd tick on *
        ' *  TimeNow and TimeStarted subtracted to give "ElapsedTime" which is then converted to a Time Format 
        ' * * * and displayed on the front screen

        If (NumTime >= 2) Then
            ' The interval switches to one second once NumTime is 2 or more; this method itself
            ' only raises NumTime from 0 to 1.
            timer_Display.Interval = 1000
        End If

        ' Values under 10 get a leading zero, so 7 shows as 00:07 and 42 as 00:42.
        If (ElapsedTime < 60) Then
            If (ElapsedTime < 10) Then
                lbl_TimeDisplay.Text = "00:0" & ElapsedTime
            Else
                lbl_TimeDisplay.Text = "00:" & ElapsedTime
            End If
        ElseIf (ElapsedTime = 60) Then
            ' PlayedWAV lets the minute sound play once even if two ticks land in the same second;
            ' the cases between minute marks set it back to False so the next mark can play.
            lbl_TimeDisplay.Text = "01:00"
            If (Sound = True) Then
                If PlayedWAV = False Then
                    WAV_FileName = "per-minute.wav"
                    PlayWAVfile()
                    PlayedWAV = True
                End If
            End If
        ElseIf (ElapsedTime > 60) Then
            ' Each minute has an exact-mark case, a zero-padded range and an unpadded range, with
            ' the minute's base subtracted; for 125, 125 - 120 = 5 gives 02:05.
            Select Case (ElapsedTime)
                Case 61 To 69 : lbl_TimeDisplay.Text = "01:0" & ElapsedTime - 60 : PlayedWAV = False
                Case 70 To 119 : lbl_TimeDisplay.Text = "01:" & ElapsedTime - 60 : PlayedWAV = False
                Case 120 : lbl_TimeDisplay.Text = "02:00"
                    If (Sound = True) Then
                        If PlayedWAV = False Then
                            WAV_FileName = "per-minute.wav"
                            PlayWAVfile()
                            PlayedWAV = True
                        End If
                    End If
                Case 121 To 129 : lbl_TimeDisplay.Text = "02:0" & ElapsedTime - 120 : PlayedWAV = False
                Case 130 To 179 : lbl_TimeDisplay.Text = "02:" & ElapsedTime - 120 : PlayedWAV = False
                Case 180 : lbl_TimeDisplay.Text = "03:00"
                    If (Sound = True) Then
                        If PlayedWAV = False Then
                            WAV_FileName = "per-minute.wav"
                            PlayWAVfile()
                            PlayedWAV = True
                        End If
                    End If
                Case 181 To 189 : lbl_TimeDisplay.Text = "03:0" & ElapsedTime - 180 : PlayedWAV = False
                Case 190 To 239 : lbl_TimeDisplay.Text = "03:" & ElapsedTime - 180 : PlayedWAV = False
                Case 240 : lbl_TimeDisplay.Text = "04:00"
                    If (Sound = True) Then
                        If PlayedWAV = False Then
                            WAV_FileName = "per-minute.wav"
                            PlayWAVfile()
                            PlayedWAV = True
                        End If
                    End If
                Case 241 To 249 : lbl_TimeDisplay.Text = "04:0" & ElapsedTime - 240 : PlayedWAV = False
                Case 250 To 299 : lbl_TimeDisplay.Text = "04:" & ElapsedTime - 240 : PlayedWAV = False
                ' At 300 the label reads 05:00 and PlayedWAV stays False from the 250 to 299 case,
                ' so the alert at 301 is not suppressed.
                Case 300 : lbl_TimeDisplay.Text = "05:00"
                ' The bonus alert fires only on a tick whose elapsed time is exactly 301, and
                ' PlayedWAV keeps a second tick in that second from showing it again. Values
                ' above 301 match no case, so the label is not updated.
                Case 301
                    If PlayedWAV = False Then
                        ' PlayedWAV is raised before the sound and the modal message box, so the
                        ' flag is already set while the box is open.
                        PlayedWAV = True
                        If (Sound = True) Then
                            WAV_FileName = "time-up.wav"
                            PlayWAVfile()
                        End If
                        MsgBox("Sorry... Time has expired to earn additional bonus points. " & NL & "Please continue and finish your game. ", MsgBoxStyle.OkOnly, "Bonus Alert")
                        RefreshAllCards()
                    End If
            End Select      ' End Case Statement for Time Display
        End If      ' End If ElapsedTime is greater than 60
    End Sub
End Class
