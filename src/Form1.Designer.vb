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


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnu_Play = New System.Windows.Forms.MenuItem
        Me.mnu_Play_NewGame = New System.Windows.Forms.MenuItem
        Me.mnu_Play_StartTimer = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnu_Play_Exit = New System.Windows.Forms.MenuItem
        Me.mnu_Options = New System.Windows.Forms.MenuItem
        Me.mnu_Options_EnterName = New System.Windows.Forms.MenuItem
        Me.mnu_Options_S1 = New System.Windows.Forms.MenuItem
        Me.mnu_Options_GameAid = New System.Windows.Forms.MenuItem
        Me.mnu_Options_Difficulty = New System.Windows.Forms.MenuItem
        Me.mnu_Options_Game_1 = New System.Windows.Forms.MenuItem
        Me.mnu_Options_Game_2 = New System.Windows.Forms.MenuItem
        Me.mnu_Options_Game_3 = New System.Windows.Forms.MenuItem
        Me.mnu_Options_S2 = New System.Windows.Forms.MenuItem
        Me.mnu_Options_Background = New System.Windows.Forms.MenuItem
        Me.mnu_Options_Background_Standard = New System.Windows.Forms.MenuItem
        Me.mnu_Options_Background_Selects = New System.Windows.Forms.MenuItem
        Me.mnu_Options_CardBacks = New System.Windows.Forms.MenuItem
        Me.mnu_Options_CardBacks_Standard = New System.Windows.Forms.MenuItem
        Me.mnu_Options_CardBacks_Selects = New System.Windows.Forms.MenuItem
        Me.mnu_Options_GameDeck = New System.Windows.Forms.MenuItem
        Me.mnu_Options_GameDeck_Standard = New System.Windows.Forms.MenuItem
        Me.mnu_Options_GameDeck_Domino = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnu_Options_ScreenSize = New System.Windows.Forms.MenuItem
        Me.mnu_Options_ScreenSize_800x600 = New System.Windows.Forms.MenuItem
        Me.mnu_Options_ScreenSize_1024x768 = New System.Windows.Forms.MenuItem
        Me.mnu_Options_ExitSound = New System.Windows.Forms.MenuItem
        Me.mnu_Options_ExitSound_None = New System.Windows.Forms.MenuItem
        Me.mnu_Options_ExitSound_Harp = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnu_Options_ExitSound_TestHarp = New System.Windows.Forms.MenuItem
        Me.mnu_Options_ToggleSound = New System.Windows.Forms.MenuItem
        Me.mnu_Scores = New System.Windows.Forms.MenuItem
        Me.mnu_Scores_GameRecap = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnu_Scores_ViewScores = New System.Windows.Forms.MenuItem
        Me.mnu_Scores_ResetScores = New System.Windows.Forms.MenuItem
        Me.mnu_Internet = New System.Windows.Forms.MenuItem
        Me.mnu_Internet_Browser = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnu_Internet_Website = New System.Windows.Forms.MenuItem
        Me.mnu_Internet_Website_PostScore = New System.Windows.Forms.MenuItem
        Me.mnu_Internet_Website_Register = New System.Windows.Forms.MenuItem
        Me.mnu_Internet_Website_Support = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.mnu_Internet_Website_FreeUtility = New System.Windows.Forms.MenuItem
        Me.mnu_Help = New System.Windows.Forms.MenuItem
        Me.mnu_Help_Contents = New System.Windows.Forms.MenuItem
        Me.mnu_Help_About = New System.Windows.Forms.MenuItem
        Me.mnu_Help_Register_Sep = New System.Windows.Forms.MenuItem
        Me.mnu_Help_Register = New System.Windows.Forms.MenuItem
        Me.mnu_Help_Register_HowTo = New System.Windows.Forms.MenuItem
        Me.mnu_Help_Register_EnterID = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnu_Help_Programmers = New System.Windows.Forms.MenuItem
        Me.lbl_PlayersName = New System.Windows.Forms.Label
        Me.pic_PlayersName = New System.Windows.Forms.PictureBox
        Me.lbl_Score = New System.Windows.Forms.Label
        Me.pic_Score = New System.Windows.Forms.PictureBox
        Me.pic_LogoSmall = New System.Windows.Forms.PictureBox
        Me.pic_Logo = New System.Windows.Forms.PictureBox
        Me.lbl_Difficulty = New System.Windows.Forms.Label
        Me.lbl_TimeDisplay = New System.Windows.Forms.Label
        Me.lbl_GameAid = New System.Windows.Forms.Label
        Me.pic_CenterInfo = New System.Windows.Forms.PictureBox
        Me.pic_Card_01 = New System.Windows.Forms.PictureBox
        Me.pic_Card_02 = New System.Windows.Forms.PictureBox
        Me.pic_Card_03 = New System.Windows.Forms.PictureBox
        Me.pic_Card_04 = New System.Windows.Forms.PictureBox
        Me.pic_Card_05 = New System.Windows.Forms.PictureBox
        Me.pic_Card_06 = New System.Windows.Forms.PictureBox
        Me.pic_Card_07 = New System.Windows.Forms.PictureBox
        Me.pic_Card_08 = New System.Windows.Forms.PictureBox
        Me.pic_Card_09 = New System.Windows.Forms.PictureBox
        Me.pic_Card_10 = New System.Windows.Forms.PictureBox
        Me.pic_Card_11 = New System.Windows.Forms.PictureBox
        Me.pic_Card_12 = New System.Windows.Forms.PictureBox
        Me.pic_Card_13 = New System.Windows.Forms.PictureBox
        Me.pic_Card_14 = New System.Windows.Forms.PictureBox
        Me.pic_Card_15 = New System.Windows.Forms.PictureBox
        Me.pic_Card_16 = New System.Windows.Forms.PictureBox
        Me.pic_Card_17 = New System.Windows.Forms.PictureBox
        Me.pic_Card_18 = New System.Windows.Forms.PictureBox
        Me.pic_Card_19 = New System.Windows.Forms.PictureBox
        Me.pic_Card_20 = New System.Windows.Forms.PictureBox
        Me.pic_Card_21 = New System.Windows.Forms.PictureBox
        Me.pic_Card_22 = New System.Windows.Forms.PictureBox
        Me.pic_Card_23 = New System.Windows.Forms.PictureBox
        Me.pic_Deck = New System.Windows.Forms.PictureBox
        Me.lbl_Outline_Deck = New System.Windows.Forms.Label
        Me.pic_Post = New System.Windows.Forms.PictureBox
        Me.lbl_Outline_UpCard = New System.Windows.Forms.Label
        Me.lbl_CardsInDeck = New System.Windows.Forms.Label
        Me.lbl_Discards = New System.Windows.Forms.Label
        Me.lbl_Games = New System.Windows.Forms.Label
        Me.pic_CardInfo = New System.Windows.Forms.PictureBox
        Me.pic_RegCardInfo = New System.Windows.Forms.PictureBox
        Me.pic_Picture = New System.Windows.Forms.PictureBox
        Me.timer_PopUpNotice = New System.Windows.Forms.Timer(Me.components)
        Me.timer_Initial_FlipDeck = New System.Windows.Forms.Timer(Me.components)
        Me.timer_Initial_SlideCard = New System.Windows.Forms.Timer(Me.components)
        Me.timer_Other_SlideCards = New System.Windows.Forms.Timer(Me.components)
        Me.timer_Display = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Play, Me.mnu_Options, Me.mnu_Scores, Me.mnu_Internet, Me.mnu_Help})
        '
        'mnu_Play
        '
        Me.mnu_Play.Index = 0
        Me.mnu_Play.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Play_NewGame, Me.mnu_Play_StartTimer, Me.MenuItem1, Me.mnu_Play_Exit})
        Me.mnu_Play.Text = "Play"
        '
        'mnu_Play_NewGame
        '
        Me.mnu_Play_NewGame.Index = 0
        Me.mnu_Play_NewGame.Text = "New Game"
        '
        'mnu_Play_StartTimer
        '
        Me.mnu_Play_StartTimer.Index = 1
        Me.mnu_Play_StartTimer.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.mnu_Play_StartTimer.Text = "Start Timer"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'mnu_Play_Exit
        '
        Me.mnu_Play_Exit.Index = 3
        Me.mnu_Play_Exit.Text = "Exit"
        '
        'mnu_Options
        '
        Me.mnu_Options.Index = 1
        Me.mnu_Options.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Options_EnterName, Me.mnu_Options_S1, Me.mnu_Options_GameAid, Me.mnu_Options_Difficulty, Me.mnu_Options_S2, Me.mnu_Options_Background, Me.mnu_Options_CardBacks, Me.mnu_Options_GameDeck, Me.MenuItem2, Me.mnu_Options_ScreenSize, Me.mnu_Options_ExitSound, Me.mnu_Options_ToggleSound})
        Me.mnu_Options.Text = "Options"
        '
        'mnu_Options_EnterName
        '
        Me.mnu_Options_EnterName.Index = 0
        Me.mnu_Options_EnterName.Text = "Enter Your Name"
        '
        'mnu_Options_S1
        '
        Me.mnu_Options_S1.Index = 1
        Me.mnu_Options_S1.Text = "-"
        '
        'mnu_Options_GameAid
        '
        Me.mnu_Options_GameAid.Index = 2
        Me.mnu_Options_GameAid.Text = "Turn Game Aid On"
        '
        'mnu_Options_Difficulty
        '
        Me.mnu_Options_Difficulty.Index = 3
        Me.mnu_Options_Difficulty.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Options_Game_1, Me.mnu_Options_Game_2, Me.mnu_Options_Game_3})
        Me.mnu_Options_Difficulty.Text = "Difficulty"
        '
        'mnu_Options_Game_1
        '
        Me.mnu_Options_Game_1.Index = 0
        Me.mnu_Options_Game_1.Text = "1"
        '
        'mnu_Options_Game_2
        '
        Me.mnu_Options_Game_2.Index = 1
        Me.mnu_Options_Game_2.Text = "2"
        '
        'mnu_Options_Game_3
        '
        Me.mnu_Options_Game_3.Index = 2
        Me.mnu_Options_Game_3.Text = "3"
        '
        'mnu_Options_S2
        '
        Me.mnu_Options_S2.Index = 4
        Me.mnu_Options_S2.Text = "-"
        '
        'mnu_Options_Background
        '
        Me.mnu_Options_Background.Index = 5
        Me.mnu_Options_Background.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Options_Background_Standard, Me.mnu_Options_Background_Selects})
        Me.mnu_Options_Background.Text = "Background"
        '
        'mnu_Options_Background_Standard
        '
        Me.mnu_Options_Background_Standard.Index = 0
        Me.mnu_Options_Background_Standard.Text = "Standard"
        '
        'mnu_Options_Background_Selects
        '
        Me.mnu_Options_Background_Selects.Index = 1
        Me.mnu_Options_Background_Selects.Text = "Select"
        '
        'mnu_Options_CardBacks
        '
        Me.mnu_Options_CardBacks.Index = 6
        Me.mnu_Options_CardBacks.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Options_CardBacks_Standard, Me.mnu_Options_CardBacks_Selects})
        Me.mnu_Options_CardBacks.Text = "Card Backs"
        '
        'mnu_Options_CardBacks_Standard
        '
        Me.mnu_Options_CardBacks_Standard.Index = 0
        Me.mnu_Options_CardBacks_Standard.Text = "Standard"
        '
        'mnu_Options_CardBacks_Selects
        '
        Me.mnu_Options_CardBacks_Selects.Index = 1
        Me.mnu_Options_CardBacks_Selects.Text = "Select"
        '
        'mnu_Options_GameDeck
        '
        Me.mnu_Options_GameDeck.Index = 7
        Me.mnu_Options_GameDeck.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Options_GameDeck_Standard, Me.mnu_Options_GameDeck_Domino})
        Me.mnu_Options_GameDeck.Text = "Game Deck"
        '
        'mnu_Options_GameDeck_Standard
        '
        Me.mnu_Options_GameDeck_Standard.Index = 0
        Me.mnu_Options_GameDeck_Standard.Text = "Standard"
        '
        'mnu_Options_GameDeck_Domino
        '
        Me.mnu_Options_GameDeck_Domino.Index = 1
        Me.mnu_Options_GameDeck_Domino.Text = "Domino"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 8
        Me.MenuItem2.Text = "-"
        '
        'mnu_Options_ScreenSize
        '
        Me.mnu_Options_ScreenSize.Index = 9
        Me.mnu_Options_ScreenSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Options_ScreenSize_800x600, Me.mnu_Options_ScreenSize_1024x768})
        Me.mnu_Options_ScreenSize.Text = "Screen Size"
        '
        'mnu_Options_ScreenSize_800x600
        '
        Me.mnu_Options_ScreenSize_800x600.Index = 0
        Me.mnu_Options_ScreenSize_800x600.Text = "800 x 600"
        '
        'mnu_Options_ScreenSize_1024x768
        '
        Me.mnu_Options_ScreenSize_1024x768.Index = 1
        Me.mnu_Options_ScreenSize_1024x768.Text = "1024 x 768"
        '
        'mnu_Options_ExitSound
        '
        Me.mnu_Options_ExitSound.Index = 10
        Me.mnu_Options_ExitSound.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Options_ExitSound_None, Me.mnu_Options_ExitSound_Harp, Me.MenuItem3, Me.mnu_Options_ExitSound_TestHarp})
        Me.mnu_Options_ExitSound.Text = "Exit Sound"
        '
        'mnu_Options_ExitSound_None
        '
        Me.mnu_Options_ExitSound_None.Index = 0
        Me.mnu_Options_ExitSound_None.Text = "None"
        '
        'mnu_Options_ExitSound_Harp
        '
        Me.mnu_Options_ExitSound_Harp.Index = 1
        Me.mnu_Options_ExitSound_Harp.Text = "Harp"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'mnu_Options_ExitSound_TestHarp
        '
        Me.mnu_Options_ExitSound_TestHarp.Index = 3
        Me.mnu_Options_ExitSound_TestHarp.Text = "Test Harp"
        '
        'mnu_Options_ToggleSound
        '
        Me.mnu_Options_ToggleSound.Index = 11
        Me.mnu_Options_ToggleSound.Text = "Turn Sound Off"
        '
        'mnu_Scores
        '
        Me.mnu_Scores.Index = 2
        Me.mnu_Scores.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Scores_GameRecap, Me.MenuItem4, Me.mnu_Scores_ViewScores, Me.mnu_Scores_ResetScores})
        Me.mnu_Scores.Text = "Scores"
        '
        'mnu_Scores_GameRecap
        '
        Me.mnu_Scores_GameRecap.Index = 0
        Me.mnu_Scores_GameRecap.Text = "Game Recap"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "-"
        '
        'mnu_Scores_ViewScores
        '
        Me.mnu_Scores_ViewScores.Index = 2
        Me.mnu_Scores_ViewScores.Text = "View Scores"
        '
        'mnu_Scores_ResetScores
        '
        Me.mnu_Scores_ResetScores.Index = 3
        Me.mnu_Scores_ResetScores.Text = "Reset Scores"
        '
        'mnu_Internet
        '
        Me.mnu_Internet.Index = 3
        Me.mnu_Internet.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Internet_Browser, Me.MenuItem6, Me.mnu_Internet_Website, Me.mnu_Internet_Website_PostScore, Me.mnu_Internet_Website_Register, Me.mnu_Internet_Website_Support, Me.MenuItem16, Me.mnu_Internet_Website_FreeUtility})
        Me.mnu_Internet.Text = "Internet"
        '
        'mnu_Internet_Browser
        '
        Me.mnu_Internet_Browser.Index = 0
        Me.mnu_Internet_Browser.Text = "Browser Setup"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "-"
        '
        'mnu_Internet_Website
        '
        Me.mnu_Internet_Website.Index = 2
        Me.mnu_Internet_Website.Text = "Website"
        '
        'mnu_Internet_Website_PostScore
        '
        Me.mnu_Internet_Website_PostScore.Index = 3
        Me.mnu_Internet_Website_PostScore.Text = "Post Score"
        '
        'mnu_Internet_Website_Register
        '
        Me.mnu_Internet_Website_Register.Index = 4
        Me.mnu_Internet_Website_Register.Text = "Register"
        '
        'mnu_Internet_Website_Support
        '
        Me.mnu_Internet_Website_Support.Index = 5
        Me.mnu_Internet_Website_Support.Text = "Support"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 6
        Me.MenuItem16.Text = "-"
        '
        'mnu_Internet_Website_FreeUtility
        '
        Me.mnu_Internet_Website_FreeUtility.Index = 7
        Me.mnu_Internet_Website_FreeUtility.Text = "Free Utility"
        '
        'mnu_Help
        '
        Me.mnu_Help.Index = 4
        Me.mnu_Help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Help_Contents, Me.mnu_Help_About, Me.mnu_Help_Register_Sep, Me.mnu_Help_Register, Me.MenuItem7, Me.mnu_Help_Programmers})
        Me.mnu_Help.Text = "Help"
        '
        'mnu_Help_Contents
        '
        Me.mnu_Help_Contents.Index = 0
        Me.mnu_Help_Contents.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mnu_Help_Contents.Text = "Contents"
        '
        'mnu_Help_About
        '
        Me.mnu_Help_About.Index = 1
        Me.mnu_Help_About.Text = "About"
        '
        'mnu_Help_Register_Sep
        '
        Me.mnu_Help_Register_Sep.Index = 2
        Me.mnu_Help_Register_Sep.Text = "-"
        '
        'mnu_Help_Register
        '
        Me.mnu_Help_Register.Index = 3
        Me.mnu_Help_Register.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Help_Register_HowTo, Me.mnu_Help_Register_EnterID})
        Me.mnu_Help_Register.Text = "Register"
        '
        'mnu_Help_Register_HowTo
        '
        Me.mnu_Help_Register_HowTo.Index = 0
        Me.mnu_Help_Register_HowTo.Text = "How To"
        '
        'mnu_Help_Register_EnterID
        '
        Me.mnu_Help_Register_EnterID.Index = 1
        Me.mnu_Help_Register_EnterID.Text = "Enter Key ID"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "-"
        '
        'mnu_Help_Programmers
        '
        Me.mnu_Help_Programmers.Index = 5
        Me.mnu_Help_Programmers.Text = "Programmers"
        '
        'lbl_PlayersName
        '
        Me.lbl_PlayersName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PlayersName.Location = New System.Drawing.Point(624, 19)
        Me.lbl_PlayersName.Name = "lbl_PlayersName"
        Me.lbl_PlayersName.Size = New System.Drawing.Size(150, 16)
        Me.lbl_PlayersName.TabIndex = 0
        Me.lbl_PlayersName.Text = "Enter Your Name"
        '
        'pic_PlayersName
        '
        Me.pic_PlayersName.Image = CType(resources.GetObject("pic_PlayersName.Image"), System.Drawing.Image)
        Me.pic_PlayersName.Location = New System.Drawing.Point(611, 11)
        Me.pic_PlayersName.Name = "pic_PlayersName"
        Me.pic_PlayersName.Size = New System.Drawing.Size(176, 32)
        Me.pic_PlayersName.TabIndex = 1
        Me.pic_PlayersName.TabStop = False
        '
        'lbl_Score
        '
        Me.lbl_Score.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Score.Location = New System.Drawing.Point(645, 64)
        Me.lbl_Score.Name = "lbl_Score"
        Me.lbl_Score.Size = New System.Drawing.Size(120, 16)
        Me.lbl_Score.TabIndex = 2
        Me.lbl_Score.Text = "000"
        '
        'pic_Score
        '
        Me.pic_Score.Image = CType(resources.GetObject("pic_Score.Image"), System.Drawing.Image)
        Me.pic_Score.Location = New System.Drawing.Point(632, 56)
        Me.pic_Score.Name = "pic_Score"
        Me.pic_Score.Size = New System.Drawing.Size(150, 32)
        Me.pic_Score.TabIndex = 3
        Me.pic_Score.TabStop = False
        '
        'pic_LogoSmall
        '
        Me.pic_LogoSmall.Image = CType(resources.GetObject("pic_LogoSmall.Image"), System.Drawing.Image)
        Me.pic_LogoSmall.Location = New System.Drawing.Point(16, 11)
        Me.pic_LogoSmall.Name = "pic_LogoSmall"
        Me.pic_LogoSmall.Size = New System.Drawing.Size(160, 72)
        Me.pic_LogoSmall.TabIndex = 4
        Me.pic_LogoSmall.TabStop = False
        '
        'pic_Logo
        '
        Me.pic_Logo.Image = CType(resources.GetObject("pic_Logo.Image"), System.Drawing.Image)
        Me.pic_Logo.Location = New System.Drawing.Point(362, 16)
        Me.pic_Logo.Name = "pic_Logo"
        Me.pic_Logo.Size = New System.Drawing.Size(300, 104)
        Me.pic_Logo.TabIndex = 5
        Me.pic_Logo.TabStop = False
        Me.pic_Logo.Visible = False
        '
        'lbl_Difficulty
        '
        Me.lbl_Difficulty.Location = New System.Drawing.Point(285, 272)
        Me.lbl_Difficulty.Name = "lbl_Difficulty"
        Me.lbl_Difficulty.Size = New System.Drawing.Size(72, 16)
        Me.lbl_Difficulty.TabIndex = 6
        Me.lbl_Difficulty.Text = "Diff = 1"
        '
        'lbl_TimeDisplay
        '
        Me.lbl_TimeDisplay.Location = New System.Drawing.Point(368, 272)
        Me.lbl_TimeDisplay.Name = "lbl_TimeDisplay"
        Me.lbl_TimeDisplay.Size = New System.Drawing.Size(56, 16)
        Me.lbl_TimeDisplay.TabIndex = 7
        Me.lbl_TimeDisplay.Text = "00:00"
        Me.lbl_TimeDisplay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_GameAid
        '
        Me.lbl_GameAid.Location = New System.Drawing.Point(436, 272)
        Me.lbl_GameAid.Name = "lbl_GameAid"
        Me.lbl_GameAid.Size = New System.Drawing.Size(80, 16)
        Me.lbl_GameAid.TabIndex = 8
        Me.lbl_GameAid.Text = "Aid = Off"
        '
        'pic_CenterInfo
        '
        Me.pic_CenterInfo.Image = CType(resources.GetObject("pic_CenterInfo.Image"), System.Drawing.Image)
        Me.pic_CenterInfo.Location = New System.Drawing.Point(273, 262)
        Me.pic_CenterInfo.Name = "pic_CenterInfo"
        Me.pic_CenterInfo.Size = New System.Drawing.Size(254, 36)
        Me.pic_CenterInfo.TabIndex = 9
        Me.pic_CenterInfo.TabStop = False
        '
        'pic_Card_01
        '
        Me.pic_Card_01.BackColor = System.Drawing.Color.White
        Me.pic_Card_01.Location = New System.Drawing.Point(353, 12)
        Me.pic_Card_01.Name = "pic_Card_01"
        Me.pic_Card_01.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_01.TabIndex = 10
        Me.pic_Card_01.TabStop = False
        Me.pic_Card_01.Visible = False
        '
        'pic_Card_02
        '
        Me.pic_Card_02.BackColor = System.Drawing.Color.White
        Me.pic_Card_02.Location = New System.Drawing.Point(296, 53)
        Me.pic_Card_02.Name = "pic_Card_02"
        Me.pic_Card_02.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_02.TabIndex = 11
        Me.pic_Card_02.TabStop = False
        Me.pic_Card_02.Visible = False
        '
        'pic_Card_03
        '
        Me.pic_Card_03.BackColor = System.Drawing.Color.White
        Me.pic_Card_03.Location = New System.Drawing.Point(410, 53)
        Me.pic_Card_03.Name = "pic_Card_03"
        Me.pic_Card_03.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_03.TabIndex = 12
        Me.pic_Card_03.TabStop = False
        Me.pic_Card_03.Visible = False
        '
        'pic_Card_04
        '
        Me.pic_Card_04.BackColor = System.Drawing.Color.White
        Me.pic_Card_04.Location = New System.Drawing.Point(239, 94)
        Me.pic_Card_04.Name = "pic_Card_04"
        Me.pic_Card_04.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_04.TabIndex = 13
        Me.pic_Card_04.TabStop = False
        Me.pic_Card_04.Visible = False
        '
        'pic_Card_05
        '
        Me.pic_Card_05.BackColor = System.Drawing.Color.White
        Me.pic_Card_05.Location = New System.Drawing.Point(353, 94)
        Me.pic_Card_05.Name = "pic_Card_05"
        Me.pic_Card_05.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_05.TabIndex = 14
        Me.pic_Card_05.TabStop = False
        Me.pic_Card_05.Visible = False
        '
        'pic_Card_06
        '
        Me.pic_Card_06.BackColor = System.Drawing.Color.White
        Me.pic_Card_06.Location = New System.Drawing.Point(467, 94)
        Me.pic_Card_06.Name = "pic_Card_06"
        Me.pic_Card_06.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_06.TabIndex = 15
        Me.pic_Card_06.TabStop = False
        Me.pic_Card_06.Visible = False
        '
        'pic_Card_07
        '
        Me.pic_Card_07.BackColor = System.Drawing.Color.White
        Me.pic_Card_07.Location = New System.Drawing.Point(182, 135)
        Me.pic_Card_07.Name = "pic_Card_07"
        Me.pic_Card_07.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_07.TabIndex = 16
        Me.pic_Card_07.TabStop = False
        Me.pic_Card_07.Visible = False
        '
        'pic_Card_08
        '
        Me.pic_Card_08.BackColor = System.Drawing.Color.White
        Me.pic_Card_08.Location = New System.Drawing.Point(296, 135)
        Me.pic_Card_08.Name = "pic_Card_08"
        Me.pic_Card_08.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_08.TabIndex = 17
        Me.pic_Card_08.TabStop = False
        Me.pic_Card_08.Visible = False
        '
        'pic_Card_09
        '
        Me.pic_Card_09.BackColor = System.Drawing.Color.White
        Me.pic_Card_09.Location = New System.Drawing.Point(410, 135)
        Me.pic_Card_09.Name = "pic_Card_09"
        Me.pic_Card_09.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_09.TabIndex = 18
        Me.pic_Card_09.TabStop = False
        Me.pic_Card_09.Visible = False
        '
        'pic_Card_10
        '
        Me.pic_Card_10.BackColor = System.Drawing.Color.White
        Me.pic_Card_10.Location = New System.Drawing.Point(524, 135)
        Me.pic_Card_10.Name = "pic_Card_10"
        Me.pic_Card_10.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_10.TabIndex = 19
        Me.pic_Card_10.TabStop = False
        Me.pic_Card_10.Visible = False
        '
        'pic_Card_11
        '
        Me.pic_Card_11.BackColor = System.Drawing.Color.White
        Me.pic_Card_11.Location = New System.Drawing.Point(125, 186)
        Me.pic_Card_11.Name = "pic_Card_11"
        Me.pic_Card_11.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_11.TabIndex = 20
        Me.pic_Card_11.TabStop = False
        Me.pic_Card_11.Visible = False
        '
        'pic_Card_12
        '
        Me.pic_Card_12.BackColor = System.Drawing.Color.White
        Me.pic_Card_12.Location = New System.Drawing.Point(581, 186)
        Me.pic_Card_12.Name = "pic_Card_12"
        Me.pic_Card_12.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_12.TabIndex = 21
        Me.pic_Card_12.TabStop = False
        Me.pic_Card_12.Visible = False
        '
        'pic_Card_13
        '
        Me.pic_Card_13.BackColor = System.Drawing.Color.White
        Me.pic_Card_13.Location = New System.Drawing.Point(56, 237)
        Me.pic_Card_13.Name = "pic_Card_13"
        Me.pic_Card_13.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_13.TabIndex = 22
        Me.pic_Card_13.TabStop = False
        Me.pic_Card_13.Visible = False
        '
        'pic_Card_14
        '
        Me.pic_Card_14.BackColor = System.Drawing.Color.White
        Me.pic_Card_14.Location = New System.Drawing.Point(170, 237)
        Me.pic_Card_14.Name = "pic_Card_14"
        Me.pic_Card_14.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_14.TabIndex = 23
        Me.pic_Card_14.TabStop = False
        Me.pic_Card_14.Visible = False
        '
        'pic_Card_15
        '
        Me.pic_Card_15.BackColor = System.Drawing.Color.White
        Me.pic_Card_15.Location = New System.Drawing.Point(536, 237)
        Me.pic_Card_15.Name = "pic_Card_15"
        Me.pic_Card_15.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_15.TabIndex = 24
        Me.pic_Card_15.TabStop = False
        Me.pic_Card_15.Visible = False
        '
        'pic_Card_16
        '
        Me.pic_Card_16.BackColor = System.Drawing.Color.White
        Me.pic_Card_16.Location = New System.Drawing.Point(650, 237)
        Me.pic_Card_16.Name = "pic_Card_16"
        Me.pic_Card_16.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_16.TabIndex = 25
        Me.pic_Card_16.TabStop = False
        Me.pic_Card_16.Visible = False
        '
        'pic_Card_17
        '
        Me.pic_Card_17.BackColor = System.Drawing.Color.White
        Me.pic_Card_17.Location = New System.Drawing.Point(101, 288)
        Me.pic_Card_17.Name = "pic_Card_17"
        Me.pic_Card_17.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_17.TabIndex = 26
        Me.pic_Card_17.TabStop = False
        Me.pic_Card_17.Visible = False
        '
        'pic_Card_18
        '
        Me.pic_Card_18.BackColor = System.Drawing.Color.White
        Me.pic_Card_18.Location = New System.Drawing.Point(605, 288)
        Me.pic_Card_18.Name = "pic_Card_18"
        Me.pic_Card_18.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_18.TabIndex = 27
        Me.pic_Card_18.TabStop = False
        Me.pic_Card_18.Visible = False
        '
        'pic_Card_19
        '
        Me.pic_Card_19.BackColor = System.Drawing.Color.White
        Me.pic_Card_19.Location = New System.Drawing.Point(32, 335)
        Me.pic_Card_19.Name = "pic_Card_19"
        Me.pic_Card_19.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_19.TabIndex = 28
        Me.pic_Card_19.TabStop = False
        Me.pic_Card_19.Visible = False
        '
        'pic_Card_20
        '
        Me.pic_Card_20.BackColor = System.Drawing.Color.White
        Me.pic_Card_20.Location = New System.Drawing.Point(146, 335)
        Me.pic_Card_20.Name = "pic_Card_20"
        Me.pic_Card_20.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_20.TabIndex = 29
        Me.pic_Card_20.TabStop = False
        Me.pic_Card_20.Visible = False
        '
        'pic_Card_21
        '
        Me.pic_Card_21.BackColor = System.Drawing.Color.White
        Me.pic_Card_21.Location = New System.Drawing.Point(560, 335)
        Me.pic_Card_21.Name = "pic_Card_21"
        Me.pic_Card_21.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_21.TabIndex = 30
        Me.pic_Card_21.TabStop = False
        Me.pic_Card_21.Visible = False
        '
        'pic_Card_22
        '
        Me.pic_Card_22.BackColor = System.Drawing.Color.White
        Me.pic_Card_22.Location = New System.Drawing.Point(674, 335)
        Me.pic_Card_22.Name = "pic_Card_22"
        Me.pic_Card_22.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_22.TabIndex = 31
        Me.pic_Card_22.TabStop = False
        Me.pic_Card_22.Visible = False
        '
        'pic_Card_23
        '
        Me.pic_Card_23.BackColor = System.Drawing.Color.White
        Me.pic_Card_23.Location = New System.Drawing.Point(422, 305)
        Me.pic_Card_23.Name = "pic_Card_23"
        Me.pic_Card_23.Size = New System.Drawing.Size(87, 122)
        Me.pic_Card_23.TabIndex = 32
        Me.pic_Card_23.TabStop = False
        Me.pic_Card_23.Visible = False
        '
        'pic_Deck
        '
        Me.pic_Deck.BackColor = System.Drawing.Color.White
        Me.pic_Deck.Location = New System.Drawing.Point(284, 305)
        Me.pic_Deck.Name = "pic_Deck"
        Me.pic_Deck.Size = New System.Drawing.Size(87, 122)
        Me.pic_Deck.TabIndex = 33
        Me.pic_Deck.TabStop = False
        Me.pic_Deck.Visible = False
        '
        'lbl_Outline_Deck
        '
        Me.lbl_Outline_Deck.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Outline_Deck.Location = New System.Drawing.Point(284, 305)
        Me.lbl_Outline_Deck.Name = "lbl_Outline_Deck"
        Me.lbl_Outline_Deck.Size = New System.Drawing.Size(87, 122)
        Me.lbl_Outline_Deck.TabIndex = 34
        Me.lbl_Outline_Deck.Text = ""
        '
        'pic_Post
        '
        Me.pic_Post.Image = CType(resources.GetObject("pic_Post.Image"), System.Drawing.Image)
        Me.pic_Post.Location = New System.Drawing.Point(378, 305)
        Me.pic_Post.Name = "pic_Post"
        Me.pic_Post.Size = New System.Drawing.Size(38, 122)
        Me.pic_Post.TabIndex = 35
        Me.pic_Post.TabStop = False
        '
        'lbl_Outline_UpCard
        '
        Me.lbl_Outline_UpCard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Outline_UpCard.Location = New System.Drawing.Point(422, 305)
        Me.lbl_Outline_UpCard.Name = "lbl_Outline_UpCard"
        Me.lbl_Outline_UpCard.Size = New System.Drawing.Size(87, 122)
        Me.lbl_Outline_UpCard.TabIndex = 36
        Me.lbl_Outline_UpCard.Text = ""
        '
        'lbl_CardsInDeck
        '
        Me.lbl_CardsInDeck.Location = New System.Drawing.Point(284, 443)
        Me.lbl_CardsInDeck.Name = "lbl_CardsInDeck"
        Me.lbl_CardsInDeck.Size = New System.Drawing.Size(120, 16)
        Me.lbl_CardsInDeck.TabIndex = 37
        Me.lbl_CardsInDeck.Text = "30 Cards Left"
        '
        'lbl_Discards
        '
        Me.lbl_Discards.Location = New System.Drawing.Point(422, 443)
        Me.lbl_Discards.Name = "lbl_Discards"
        Me.lbl_Discards.Size = New System.Drawing.Size(87, 16)
        Me.lbl_Discards.TabIndex = 38
        Me.lbl_Discards.Text = "Discards"
        '
        'lbl_Games
        '
        Me.lbl_Games.Location = New System.Drawing.Point(285, 472)
        Me.lbl_Games.Name = "lbl_Games"
        Me.lbl_Games.Size = New System.Drawing.Size(230, 16)
        Me.lbl_Games.TabIndex = 39
        Me.lbl_Games.Text = "Remaining Free-Trial Games: 25"
        '
        'pic_CardInfo
        '
        Me.pic_CardInfo.Image = CType(resources.GetObject("pic_CardInfo.Image"), System.Drawing.Image)
        Me.pic_CardInfo.Location = New System.Drawing.Point(273, 433)
        Me.pic_CardInfo.Name = "pic_CardInfo"
        Me.pic_CardInfo.Size = New System.Drawing.Size(254, 64)
        Me.pic_CardInfo.TabIndex = 40
        Me.pic_CardInfo.TabStop = False
        '
        'pic_RegCardInfo
        '
        Me.pic_RegCardInfo.Image = CType(resources.GetObject("pic_RegCardInfo.Image"), System.Drawing.Image)
        Me.pic_RegCardInfo.Location = New System.Drawing.Point(273, 433)
        Me.pic_RegCardInfo.Name = "pic_RegCardInfo"
        Me.pic_RegCardInfo.Size = New System.Drawing.Size(254, 64)
        Me.pic_RegCardInfo.TabIndex = 41
        Me.pic_RegCardInfo.TabStop = False
        Me.pic_RegCardInfo.Visible = False
        '
        'pic_Picture
        '
        Me.pic_Picture.Location = New System.Drawing.Point(0, 0)
        Me.pic_Picture.Name = "pic_Picture"
        Me.pic_Picture.Size = New System.Drawing.Size(16, 16)
        Me.pic_Picture.TabIndex = 42
        Me.pic_Picture.TabStop = False
        Me.pic_Picture.Visible = False
        '
        'timer_PopUpNotice
        '
        Me.timer_PopUpNotice.Interval = 1000
        '
        'timer_Initial_FlipDeck
        '
        Me.timer_Initial_FlipDeck.Interval = 300
        '
        'timer_Initial_SlideCard
        '
        Me.timer_Initial_SlideCard.Interval = 300
        '
        'timer_Other_SlideCards
        '
        Me.timer_Other_SlideCards.Interval = 200
        '
        'timer_Display
        '
        Me.timer_Display.Interval = 1000
        '
        'OpenFileDialog1
        '
        '
        'Form1
        '
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.ClientSize = New System.Drawing.Size(792, 553)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_PlayersName, Me.pic_PlayersName, Me.lbl_Score, Me.pic_Score, Me.pic_LogoSmall, Me.pic_Logo, Me.lbl_Difficulty, Me.lbl_TimeDisplay, Me.lbl_GameAid, Me.pic_CenterInfo, Me.pic_Card_23, Me.lbl_Outline_UpCard, Me.pic_Deck, Me.lbl_Outline_Deck, Me.pic_Post, Me.pic_Card_22, Me.pic_Card_21, Me.pic_Card_20, Me.pic_Card_19, Me.pic_Card_18, Me.pic_Card_17, Me.pic_Card_16, Me.pic_Card_15, Me.pic_Card_14, Me.pic_Card_13, Me.pic_Card_12, Me.pic_Card_11, Me.pic_Card_10, Me.pic_Card_09, Me.pic_Card_08, Me.pic_Card_07, Me.pic_Card_06, Me.pic_Card_05, Me.pic_Card_04, Me.pic_Card_03, Me.pic_Card_02, Me.pic_Card_01, Me.lbl_CardsInDeck, Me.lbl_Discards, Me.lbl_Games, Me.pic_CardInfo, Me.pic_RegCardInfo, Me.pic_Picture})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Magnificent Solitaire"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
