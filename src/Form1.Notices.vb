' Shows startup notices when the timer ticks, choosing them from shared flags set elsewhere. A
' registered copy gets a single screen-layout notice, then both the registered and first-game
' flags are cleared and the handler returns early. Otherwise the trial-expired, first-game and
' security notices are each checked in turn, so more than one can appear in a single tick, in that
' order. Only this non-registered path ends by refreshing all cards through mod_Routines.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub timer_PopUpNotice_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_PopUpNotice.Tick
        ' Comparing a flag with this local True is the same as testing the flag directly and adds
        ' no other condition.
        Dim blnTrue As Boolean = True

        ' Turning the timer off first makes each enabling give one pass; each MsgBox is modal and
        ' keeps pumping messages, so a timer left running could tick again and stack more notices
        ' behind the open one.
        timer_PopUpNotice.Enabled = False

        If RegisteredNotice = blnTrue Then
            MsgBox("This software program has been preset to display a screen " & NL & _
                   "layout of 800 x 600. If your screen display is currently set " & NL & _
                   "to 1024 x 768 or more, please change our screen layout to " & NL & _
                   "best match your screen display setting in Windows. " & NL & _
                   " " & NL & _
                   "This can be quickly accomplished by selecting Screen Size in " & NL & _
                   "the Options menu and then selecting the 1024 x 768 option. " & NL & _
                   "This won't have any effect on your current display settings. " & NL & _
                   " " & NL & _
                   "This change will provide you with enhanced screen graphics " & NL & _
                   "and a more enjoyable gaming experience. " & NL & _
                   " " & NL & _
                   "Thank you for selecting Magnificent Solitaire. Enjoy! ", , "Registered Version")

            ' Clearing both flags means a later tick finds nothing to show on this path, and the
            ' Exit Sub means the expiry, security and card-refresh steps below never run for a
            ' registered copy.
            RegisteredNotice = False
            FirstGame = False
            Exit Sub
        End If

        ' Test for Game Expired (X) Value on 1-to-25
        If FreeOver = 1 Then
            ' No Exit follows, so once this box is closed the code still goes on to the first-game
            ' and security checks and the card refresh.
            MsgBox("You have now played 25 games and you must register " & NL & _
                   "Magnificent Solitaire to continue playing this fantastic " & NL & _
                   "game. Check the Help menu for additional information " & NL & _
                   "on how to register this program. ", vbExclamation + vbOKOnly, _
                   "Free Trial Period Has Expired")

        End If

        ' First Game Notice of 25 Choice
        If FirstGame = True Then
            MsgBox("During your free-trial period, you are entitled to play 25 " & NL & _
                   "games to determine if you would like to own a registered " & NL & _
                   "version of this fasinating and addictive program. You will " & NL & _
                   "find resgistration information in the Help menu above. " & NL & _
                   " " & NL & _
                   "This software program has been preset to display a screen " & NL & _
                   "layout of 800 x 600. If your screen display is currently set " & NL & _
                   "to 1024 x 768 or more, please change our screen layout to " & NL & _
                   "best match your screen display setting in Windows. " & NL & _
                   " " & NL & _
                   "This can be quickly accomplished by selecting Screen Size in " & NL & _
                   "the Options menu and then selecting the 1024 x 768 option. " & NL & _
                   "This won't have any effect on your current display settings. " & NL & _
                   " " & NL & _
                   "This change will provide you with enhanced screen graphics " & NL & _
                   "and a more enjoyable gaming experience. " & NL & _
                   " " & NL & _
                   "Thank you for selecting Magnificent Solitaire. Enjoy! ", , "Non-Registered Version")

            ' Cleared after display so a later tick skips the trial introduction unless other code
            ' sets FirstGame again.
            FirstGame = False
        End If

        ' Security Protection Alert
        If SecurityAlert = blnTrue Then
            ' After this box is closed the handler still goes on to the card refresh below.
            MsgBox("A ""Security Protection Alert"" has been issued! " & NL & _
                   "" & NL & _
                   "It appears that this registered version does not belong" & NL & _
                   "on this computer system. Please take a minute to review " & NL & _
                   "your License Agreement in Quick Action Help (F1). " & NL & _
                   " " & NL & _
                   "You are entitled to install this software on only one (1) " & NL & _
                   "computer system. It seems that this software has already " & NL & _
                   "been installed on another computer. If this information is " & NL & _
                   "incorrect, please contact customer support immediately " & NL & _
                   "and provide that department with your Name and your " & NL & _
                   "Key ID from your registration purchase confirmation. " & NL & _
                   " " & NL & _
                   "Sorry... this software is being disabled at this time due to " & NL & _
                   "the information that was provided by security protection. ", vbCritical + vbOKOnly, _
                   "Critical Alert")

        End If

        ' Restart for New Game Beep and STC Refresh
        mod_Routines.RefreshAllCards()

    End Sub


End Class
