' Sets up the game window when it loads and handles the Play menu's New Game, Start Timer and Exit
' commands. Load applies the screen layout and background, fills the status labels, and tries to
' load a custom card back and background from file, falling back to built-in images on failure. It
' then deals and decides whether the pop-up notice timer should start. StartingUp stays True for
' the whole load, including the first deal. Both New Game paths call MenuRefresh,
' NewGameResetVariables and DealCards in that order, and differ only in whether a surrender
' message is shown first.
Option Explicit On 

Imports System.IO.File
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose, not during
        ' finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ''' <summary>
    ''' Set only in Load, just before the pop-up timer is enabled, when a registered copy starts its
    ''' first game and there is no security alert.
    ''' </summary>
    Dim RegisteredNotice As Boolean = False


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StartingUp = True
        ' AreYouSure never changes from True, so each "X = AreYouSure" test is simply a check that
        ' X is True.
        Dim AreYouSure As Boolean = True
        If TheDisplay = 2 Then Screen_1024x768()
        ' Built-in backgrounds are picked by index 1 to 12, and any other value leaves the current
        ' image in place.
        If CustomBackground = False Then
            Select Case Background
                Case 1
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_01.Image
                Case 2
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_02.Image
                Case 3
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_03.Image
                Case 4
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_04.Image
                Case 5
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_05.Image
                Case 6
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_06.Image
                Case 7
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_07.Image
                Case 8
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_08.Image
                Case 9
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_09.Image
                Case 10
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_10.Image
                Case 11
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_11.Image
                Case 12
                    MainForm.BackgroundImage = BackgroundForm.pic_Background_12.Image
            End Select
        End If
        If PlayersName = AreYouSure Then lbl_PlayersName.Text = GameName

        lbl_Difficulty.Text = "Diff = " & TypeGame
        If GameAid = AreYouSure Then
            lbl_GameAid.Text = "Aid = On"
        Else
            lbl_GameAid.Text = "Aid = Off"
        End If
        If RegisteredVersion = AreYouSure Then
            ' Clearing FreeOver means the free-trial check further down can never enable the
            ' notice for a registered copy.
            FreeOver = 0
            MainForm.Text = "Magnificent Solitaire by FenvaVik Software"
            MainForm.lbl_Games.Visible = False
            MainForm.pic_CardInfo.Visible = False
            MainForm.pic_RegCardInfo.Visible = True
        Else
            MainForm.pic_RegCardInfo.Visible = False
            MainForm.pic_CardInfo.Visible = True
        End If
        If CustomCardBack = AreYouSure Then
            Try
                CardForm.pic_CustomTemp.Image = Image.FromFile(strCustomCardBack)
            Catch
                strTemp1 = strCustomCardBack
                GetCB_FileName()
                CB_FileError = True
                CustomCardBack = False
                BackNum = 1
            End Try
        Else
            CardForm.pic_CustomTemp.Image = Nothing
        End If
        If CustomBackground = AreYouSure Then
            Try
                MainForm.BackgroundImage = Image.FromFile(strCustomBackground)
            Catch
                strTemp2 = strCustomBackground
                GetBG_FileName()
                BG_FileError = True
                CustomBackground = False
                MainForm.BackgroundImage = BackgroundForm.pic_Background_03.Image
            End Try
        End If
        DealCards()
        ' The flag is cleared only after the first deal, so DealCards sees StartingUp as True
        ' during load.
        StartingUp = False

        If RegisteredVersion = False Then
            If FreeOver = 1 Then
                timer_PopUpNotice.Enabled = True
            End If
            MainForm.lbl_Games.Text = "Remaining Free-Trial Games: " & Trim(CType(FreeGames, String))
        End If
        If Not RegisteredVersion AndAlso FirstGame = AreYouSure Then timer_PopUpNotice.Enabled = True
        ' A security alert takes precedence, so RegisteredNotice is set only when there is no
        ' alert.
        If SecurityAlert = AreYouSure Then
            timer_PopUpNotice.Enabled = True
        ElseIf RegisteredVersion = AreYouSure And FirstGame = AreYouSure Then ' Registration was entered I just need to display the message
            RegisteredNotice = True
            timer_PopUpNotice.Enabled = True
        End If

    End Sub

    Private Sub mnu_Play_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Play.Select
    End Sub

    Private Sub mnu_Play_NewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Play_NewGame.Click
        ' Only these two states start a new game silently. In any other state, such as after the
        ' timer has started, the new game counts as a surrender.
        If LastAction = "Ready for Timer" Or LastAction = "GameOver" Then
            MenuRefresh()
            NewGameResetVariables()
            DealCards()
        Else
            ' Cards still in play are 22 minus CdOff; for example, CdOff of 21 gives "1", which
            ' selects the singular " card is".
            strTemp = CStr(22 - CdOff)
            Select Case strTemp
                Case "1" : strTemp1 = " card is"
                Case Else : strTemp1 = " cards are"
            End Select
            ' With DeckNum 0 the wording drops "still", giving "0 cards remaining in the deck."
            Select Case DeckNum
                Case 0 : strTemp2 = " cards remaining in the deck. "
                Case 1 : strTemp2 = " card is still remaining in the deck. "
                Case Else : strTemp2 = " cards are still remaining in the deck. "
            End Select
            MsgBox(strTemp & strTemp1 & " still in play and" & NL & DeckNum & strTemp2, MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1, "Surrender Accepted!")
            MenuRefresh()
            NewGameResetVariables()
            DealCards()
        End If
    End Sub

    Private Sub mnu_Play_StartTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Play_StartTimer.Click
        MenuRefresh()
        timer_Display.Enabled = True
        ' Recording "TimerStarted" makes a later New Game take the surrender path, and disabling
        ' the item stops the timer from being started twice.
        LastAction = "TimerStarted"
        mnu_Play_StartTimer.Enabled = False
    End Sub

    Private Sub mnu_Play_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Play_Exit.Click
        ' Menus are refreshed before EndGame runs.
        MenuRefresh()
        EndGame()
    End Sub

End Class
