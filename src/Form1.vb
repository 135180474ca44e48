Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Graphics and Pen both wrap GDI+ resources and implement IDisposable. Holding them in
    ''' fields keeps those resources alive for as long as the references stay set.
    ''' </summary>
    Private myGraphics As Graphics
    Private myPen As Pen
    ''' <summary>
    ''' This is a form-level field, so a value set in one handler is still there in later ones.
    ''' It starts as False.
    ''' </summary>
    Private CB_FileError As Boolean
    Private BG_FileError As Boolean


    ''' <summary>
    ''' WithEvents ties each handler that names this field in a Handles clause to whatever
    ''' object the field holds. Assigning a new object moves those handlers to it, and renaming
    ''' the field means renaming it in every Handles clause too.
    ''' </summary>
    Friend WithEvents mnu_Options_Difficulty As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so Tick handlers may update controls
    ''' directly. A long handler delays painting and input, and the interval is not exact.
    ''' </summary>
    Friend WithEvents timer_PopUpNotice As System.Windows.Forms.Timer
    Friend WithEvents pic_PlayersName As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_PlayersName As System.Windows.Forms.Label
    Friend WithEvents pic_Score As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Score As System.Windows.Forms.Label
    Friend WithEvents pic_LogoSmall As System.Windows.Forms.PictureBox
    Friend WithEvents pic_CenterInfo As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_TimeDisplay As System.Windows.Forms.Label
    ''' <summary>
    ''' The order of these field declarations has no effect on layout. Control z-order and tab
    ''' order come from the Controls collection and the TabIndex values.
    ''' </summary>
    Friend WithEvents pic_Card_13 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_GameAid As System.Windows.Forms.Label
    Friend WithEvents lbl_Difficulty As System.Windows.Forms.Label
    Friend WithEvents mnu_Options_GameAid As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_ExitSound As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_ExitSound_None As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_ExitSound_Harp As System.Windows.Forms.MenuItem
    Friend WithEvents pic_CardInfo As System.Windows.Forms.PictureBox
    Friend WithEvents mnu_Help_Programmers As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_CardsInDeck As System.Windows.Forms.Label
    Friend WithEvents lbl_Discards As System.Windows.Forms.Label
    Friend WithEvents lbl_Games As System.Windows.Forms.Label
    Friend WithEvents pic_Post As System.Windows.Forms.PictureBox
    Friend WithEvents mnu_Help_Register As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_Outline_Deck As System.Windows.Forms.Label

    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Internet_Website_PostScore As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_ExitSound_TestHarp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_GameDeck_Domino As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Help_Register_Sep As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Internet_Website_Support As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Internet_Website_FreeUtility As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Internet_Website_Register As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Internet_Website As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Internet_Browser As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Internet As System.Windows.Forms.MenuItem
    Friend WithEvents pic_Picture As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' ShowDialog returns DialogResult.Cancel when the user backs out, and FileName then keeps
    ''' whatever value it already had, so test the result before using the file name.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnu_Options_CardBacks_Selects As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_CardBacks_Standard As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_Background_Selects As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_CardBacks As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_Background_Standard As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Scores_GameRecap As System.Windows.Forms.MenuItem
    Friend WithEvents pic_RegCardInfo As System.Windows.Forms.PictureBox
    Friend WithEvents mnu_Help_Register_EnterID As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Help_Register_HowTo As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_GameDeck_Standard As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_GameDeck As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_Outline_UpCard As System.Windows.Forms.Label
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This runs on the UI thread like the other form timers, so a slide step that takes longer
    ''' than the interval holds up the next Tick rather than overlapping it.
    ''' </summary>
    Friend WithEvents timer_Other_SlideCards As System.Windows.Forms.Timer
    Friend WithEvents mnu_Options_Game_3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_Game_2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_Game_1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents pic_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents timer_Display As System.Windows.Forms.Timer
    ''' <summary>
    ''' These two entries are separate MenuItem objects with nothing in the menu classes linking
    ''' them. Any check-mark or mutual exclusion between them has to be set in code.
    ''' </summary>
    Friend WithEvents mnu_Options_ScreenSize_1024x768 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_ScreenSize_800x600 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_S2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_S1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_EnterName As System.Windows.Forms.MenuItem
    Friend WithEvents timer_Initial_SlideCard As System.Windows.Forms.Timer
    Friend WithEvents timer_Initial_FlipDeck As System.Windows.Forms.Timer
    Friend WithEvents pic_Card_23 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Deck As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_22 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_21 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_20 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_19 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_18 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_17 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_16 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_15 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_14 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_12 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_11 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_08 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_10 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_09 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_07 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_04 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_06 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_05 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_03 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_02 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card_01 As System.Windows.Forms.PictureBox
    Friend WithEvents mnu_Play_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Play_StartTimer As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Play_NewGame As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_ToggleSound As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_ScreenSize As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options_Background As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Scores_ResetScores As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Scores_ViewScores As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Help_About As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Help_Contents As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Help As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Scores As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Options As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Play As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' MainMenu and MenuItem are the older Windows Forms menu classes. A MainMenu is shown by
    ''' assigning it to the form's Menu property, not by adding it to Controls.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu

#End Region

End Class
