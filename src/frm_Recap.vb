Option Strict On
Option Explicit On 

''' <summary>
''' Summary shown at the end of a game. Every figure comes from shared game values that must already
''' be set before the form is shown.
''' </summary>
Public Class frm_Recap
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Windows Form Elements "

    Private Sub frm_Recap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '=============================================================
        'Charges here:
        '=============================================================

        '===============================
        'Add text to labels/buttons/listboxes here
        '===============================
        lbl_ElapsedTime.Text = grElapsedTime
        lbl_CardNum.Text = CStr(grNumCardsRemoved)
        ' The "0,000" pattern always shows at least four digits, so 42 displays as "0,042".
        lbl_Num_CardsRemoved.Text = Format$(grPointsCardsRemoved, "0,000")
        lbl_DeckNum.Text = CStr(grNumDeckCards)

        '===============================
        'Correct adverbs with numbers of deck remaining on screen
        '===============================
        Select Case (grNumDeckCards)
            ' Zero replaces the whole phrase, so the count beside it no longer reads as a number
            ' of cards.
            Case Is = 0
                lbl_RemainingDeckCards.Text = "No Remaining Deck Cards"
            Case Is = 1
                lbl_RemainingDeckCards.Text = "Remaining Deck Card"
            Case Else
                lbl_RemainingDeckCards.Text = "Remaining Deck Cards"
        End Select 'grNumDeckCards

        '===============================
        'Number of Remaining Deck = 1 and 3 digits format allowed
        '===============================
        Select Case (grPointsNumDeckCards)
            ' These patterns do not pad, so 42 shows as "42" and 1500 as "1,500". Values above
            ' 999,999 match nothing, and the label keeps its existing text.
            Case Is <= 999
                lbl_Num_DeckCards.Text = Format$(grPointsNumDeckCards, "##0")
            Case 1000 To 999999
                lbl_Num_DeckCards.Text = Format$(grPointsNumDeckCards, "#,##0")
            Case Else
        End Select

        '===============================
        'Determine the Subtotal and print it
        '===============================
        Dim Subt As Integer = grPointsCardsRemoved + grPointsNumDeckCards
        ' For example, 1200 removed-card points plus 35 deck points gives 1235, shown as "1,235".
        lbl_Num_Subtotal.Text = Format$(Subt, "0,000")

        '===============================
        'Print the percent label
        '===============================
        lbl_Num_Percent.Text = "(" & BonusPC & ")"

        '===============================
        'Print the Bonus Points then the Total Points
        '===============================
        lbl_Num_BonusPoints.Text = Format$(grBonusPoints, "0,000")
        ' The total is shown as supplied and is not rebuilt from the subtotal and bonus here.
        lbl_Num_TotalPoints.Text = Format$(grTotalPoints, "0,000")

        '===============================
        'Start the timer that plays the final sound
        '===============================
        timer_WAV.Enabled = True

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        Close()

    End Sub

    ''' <summary>
    ''' The timer is enabled at the end of Load, so this runs only after Load has returned.
    ''' </summary>
    Private Sub timer_WAV_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_WAV.Tick

        '=============================================================
        'Purges here:
        '=============================================================

        '===============================
        'Shut off the Timer to start sound
        '===============================
        timer_WAV.Enabled = False

        '===============================
        'If the player wants sound, play it
        '===============================
        If Sound = True Then
            ' PlayWAVfile takes no argument, so WAV_FileName must be set before the call.
            WAV_FileName = "drum-roll.wav"
            PlayWAVfile()
        End If

    End Sub

#End Region

End Class
