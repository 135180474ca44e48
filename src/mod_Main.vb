''' <summary>
''' Holds the game's shared state and its startup, shutdown and dealing routines. Main reads the
''' player name, custom picture settings and browser path from text files under Data, checks marker
''' files in a fixed folder, then shows the main form modally; EndGame writes the same files back in
''' the same field order and ends the process. DealCards runs ShuffleCards, GetCardValues and
''' DisplayCards in that order: the shuffle builds a dash-separated card string, the parser splits
''' it into the C fields, and the display step turns each number into a picture and a rank through
''' LoadCards. The routines pass data through module-level fields such as I, strTemp, cTemp and
''' vTemp rather than through parameters, so each one depends on the one before it having set them.
''' </summary>
Module mod_Main

    '(* Sounds
    Private Const SND_SYNC As Integer = &H0
    Private Const SND_ASYNC As Integer = &H1
    Private Const SND_NODEFAULT As Integer = &H2
    Private Const SND_LOOP As Integer = &H8
    Private Const SND_NOSTOP As Integer = &H10
    Private Const SND_NOWAIT As Integer = &H2000
    Private Const SND_ALIAS As Integer = &H10000
    ''' <summary>
    ''' Windows multimedia call that plays a wave file by path. PlayWAVfile passes SND_SYNC, which
    ''' is zero, so the call does not return until the sound has finished playing.
    ''' </summary>
    Declare Auto Function sndPlaySound Lib "WINMM.DLL" Alias "sndPlaySound" (ByVal FileName As String, ByVal Options As Integer) As Integer

    ''' <summary>
    ''' Set this to a bare file name before calling PlayWAVfile. That routine replaces it with the
    ''' full path, so a second call without resetting it would put strPath and the WAV folder in
    ''' front a second time.
    ''' </summary>
    Public WAV_FileName As String

    '(*   Forms
    Public MainForm As New Form1
    ''' <summary>
    ''' CardForm and CardForm2 each hold a complete set of face images plus a pic_Temp scratch box;
    ''' UseDeck chooses between them. Card backs and the custom-back box are read only from
    ''' CardForm.
    ''' </summary>
    Public CardForm As New frm_Cards
    Public CardForm2 As New frm_Cards2
    Public BackForm As New frm_Backs
    Public ScoreForm As New frm_Scores
    Public BackgroundForm As New frm_Backgrounds
    Public EnterKeyIDForm As New frm_RegKeyID
    Public GameRecapForm As New frm_Recap
    Public BrowserForm As frm_Browser_Setup = New frm_Browser_Setup
    Public AboutForm As New frm_About
    Public RegisterForm As New frm_Register
    Public ProgrammersForm As New frm_Programmers
    '(*   Time
    Public ThisHr As String
    Public ThisMin As String
    Public ThisSec As String
    Public NumTime As Integer
    Public NumHr As Integer
    Public NumMin As Integer
    Public NumSec As Integer
    Public ElapsedTime As Integer
    Public TimeStarted As Double
    Public TimeNow As Double

    Public D_ThisHr As String
    Public D_ThisMin As String
    Public D_ThisSec As String
    Public D_NumTime As Double
    Public D_NumHr As Double
    Public D_NumMin As Double
    Public D_NumSec As Double
    Public D_ElapsedTime As Double
    Public D_Num As Double
    Public D_TimeStarted As Double
    Public D_TimeNow As Double
    '(*   Others
    Public strChar As String
    Public strTemp As String
    Public strTemp1 As String
    Public strTemp2 As String
    Public I As Integer
    Public J As Integer
    Public K As Integer
    Public L As Integer
    Public AidNum As Short
    Public AvailableMove As Boolean
    Public CdOff As Integer
    Public cTemp As String
    ''' <summary>
    ''' Built by GetCardValues from shuffled positions 24 through 52, each number followed by a
    ''' dash. For example, C24 = 7 and C25 = 33 start the string as "7-33-".
    ''' </summary>
    Public DeckCards As String
    Public DeckMouseClk As Short
    ''' <summary>
    ''' DeckCardsLeft subtracts one before it shows the count, so the first call from 30 shows "29
    ''' Cards Left". That matches the 29 entries GetCardValues puts into DeckCards.
    ''' </summary>
    Public DeckNum As Short = 30
    Public DisplayHeight As Short
    Public DisplayWidth As Short
    Public LastAction As String
    Public MoveX As Short
    Public MoveY As Short
    ''' <summary>
    ''' Declared without a type, so it is an Object holding a carriage return followed by a line
    ''' feed.
    ''' </summary>
    Public NL = vbCr & vbLf
    Public PlayedWAV As Boolean
    Public SecurityAlert As Boolean
    Public Sliding As Boolean
    Public SlideNum As Short
    Public StartUp As Boolean
    Public StartingUp As Boolean
    ''' <summary>
    ''' Always 147 characters after ShuffleCards: the 52 card numbers in shuffled order, each
    ''' followed by a dash.
    ''' </summary>
    Public strAllCards As String
    Public strToEncrypt As String
    Public UnderUpCard As String
    Public UpCard As Boolean = True
    Public UpCardValue As String
    ''' <summary>
    ''' LoadCards sets this to the rank as a string, "1" to "13". DisplayCards assigns it to the
    ''' Integer v fields, which relies on implicit conversion.
    ''' </summary>
    Public vTemp As String
    Public vUP As Integer
    '(*   Scoring
    Public BaseScore As Double
    Public BonusPC As String
    Public BonusPoints As Double
    Public DeckPoints As Double
    Public Score As Double
    '(*
    Public grElapsedTime As String
    Public grNumCardsRemoved As Short
    Public grPointsCardsRemoved As Integer
    Public grNumDeckCards As Short
    Public grPointsNumDeckCards As Integer
    Public grBonusPercent As String
    Public grBonusPoints As Integer
    Public grTotalPoints As Integer
    '(*   System Variables
    Public Background As Integer
    ''' <summary>
    ''' Checked in both EndGame and PlayWAVfile; when False, no sound is played.
    ''' </summary>
    Public Sound As Boolean
    Public TheDisplay As Integer
    ''' <summary>
    ''' Picture number 1 to 8 used by LoadBack. Any other value leaves CardForm.pic_Temp as it is.
    ''' </summary>
    Public BackNum As Integer
    Public GameAid As Boolean
    Public TypeGame As Integer
    Public FirstGame As Boolean
    ''' <summary>
    ''' At exit, 2 plays harp.wav. Case 1 does nothing, and values other than 1 and 2 match no case,
    ''' so they also play nothing.
    ''' </summary>
    Public ExitSound As Integer
    ''' <summary>
    ''' 1 takes face images from CardForm; any other value takes them from CardForm2.
    ''' </summary>
    Public UseDeck As Integer
    Public FreeGames As Integer
    Public FreeOver As Integer
    Public RegisteredVersion As Boolean
    Public BrowserPath As String
    Public GameName As String
    Public PlayersName As Boolean
    Public strPath As String
    Public CustomBackground As Boolean
    Public strCustomBackground As String
    Public CustomCardBack As Boolean
    Public strCustomCardBack As String
    Public RegisteredName As String
    Public RegisteredKeyID As String
    '(*   Cards
    Public C01 As Short, C02 As Short, C03 As Short, C04 As Short, C05 As Short, C06 As Short, C07 As Short
    Public C08 As Short, C09 As Short, C10 As Short, C11 As Short, C12 As Short, C13 As Short, C14 As Short
    Public C15 As Short, C16 As Short, C17 As Short, C18 As Short, C19 As Short, C20 As Short, C21 As Short
    Public C22 As Short, C23 As Short, C24 As Short, C25 As Short, C26 As Short, C27 As Short, C28 As Short
    Public C29 As Short, C30 As Short, C31 As Short, C32 As Short, C33 As Short, C34 As Short, C35 As Short
    Public C36 As Short, C37 As Short, C38 As Short, C39 As Short, C40 As Short, C41 As Short, C42 As Short
    Public C43 As Short, C44 As Short, C45 As Short, C46 As Short, C47 As Short, C48 As Short, C49 As Short
    Public C50 As Short, C51 As Short, C52 As Short

    ''' <summary>
    ''' Rank 1 to 13 of the card at the same position, taken from vTemp. Only v01 to v22 are filled
    ''' in this module.
    ''' </summary>
    Public v01 As Integer, v02 As Integer, v03 As Integer, v04 As Integer, v05 As Integer, v06 As Integer
    Public v07 As Integer, v08 As Integer, v09 As Integer, v10 As Integer, v11 As Integer, v12 As Integer
    Public v13 As Integer, v14 As Integer, v15 As Integer, v16 As Integer, v17 As Integer, v18 As Integer
    Public v19 As Integer, v20 As Integer, v21 As Integer, v22 As Integer, v23 As Integer, v24 As Integer
    Public v25 As Integer, v26 As Integer, v27 As Integer, v28 As Integer, v29 As Integer, v30 As Integer
    Public v31 As Integer, v32 As Integer, v33 As Integer, v34 As Integer, v35 As Integer, v36 As Integer
    Public v37 As Integer, v38 As Integer, v39 As Integer, v40 As Integer, v41 As Integer, v42 As Integer
    Public v43 As Integer, v44 As Integer, v45 As Integer, v46 As Integer, v47 As Integer, v48 As Integer
    Public v49 As Integer, v50 As Integer, v51 As Integer, v52 As Integer

    Public Pk01 As Boolean, Pk02 As Boolean, Pk03 As Boolean, Pk04 As Boolean, Pk05 As Boolean
    Public Pk06 As Boolean, Pk07 As Boolean, Pk08 As Boolean, Pk09 As Boolean, Pk10 As Boolean
    Public Pk11 As Boolean, Pk12 As Boolean, Pk13 As Boolean, Pk14 As Boolean, Pk15 As Boolean
    Public Pk16 As Boolean, Pk17 As Boolean, Pk18 As Boolean, Pk19 As Boolean, Pk20 As Boolean
    Public Pk21 As Boolean, Pk22 As Boolean, Pk23 As Boolean

    ''' <summary>
    ''' Startup entry point. The three Data files are read in order before any form is shown, so the
    ''' main form opens with the player name label already filled.
    ''' </summary>
    Public Sub Main()
        ' Always True. The If below therefore takes its first branch only when FirstGame is True.
        Dim IsMsigDB As Boolean = True

        ' All Data and WAV paths are built from the current working directory, so they depend on
        ' where the process was started. DeCodeInfo runs before any data file is read.
        strPath = CurDir() : DeCodeInfo()

        '(* get players name    
        FileOpen(2, strPath & "\" & "Data\player.dat", OpenMode.Input)
        Input(2, GameName)
        FileClose(2)

        ' An empty name leaves the label unchanged and records that no name is set. A non-empty
        ' name is trimmed only for display; GameName itself keeps any spaces.
        If GameName = "" Then
            PlayersName = False
        Else
            MainForm.lbl_PlayersName.Text = Trim(GameName)
            PlayersName = True
        End If


        '(* get custom settings
        FileOpen(3, strPath & "\" & "Data\custom.dat", OpenMode.Input)
        Input(3, CustomBackground)
        Input(3, strCustomBackground)
        Input(3, CustomCardBack)
        Input(3, strCustomCardBack)
        FileClose(3)

        '(* get browser path     
        FileOpen(4, strPath & "\" & "Data\browser.dat", OpenMode.Input)
        Input(4, BrowserPath)
        FileClose(4)

        '(* Check for a fake *.zip directory  
        If FirstGame = IsMsigDB Then
            ' CreateDirectory does nothing and raises no error if the folder already exists, so
            ' running this branch again is harmless.
            System.IO.Directory.CreateDirectory("C:\Program Files\xTempFiles")
            FileOpen(5, "C:\Program Files\xTempFiles\MS-VT-001.DAT", OpenMode.Output)
            ' Only whether this file exists is checked later; the text written here is never read
            ' back in this module.
            Write(5, Chr(182) & Chr(141) & Chr(141) & " " & Chr(141) & "^^   " & Chr(172) & " " & Chr(141) & " " & Chr(177) & Chr(141))
            FileClose(5)
        Else
            If Not System.IO.File.Exists("C:\Program Files\xTempFiles\MS-VT-001.DAT") Then
                SecurityAlert = True
            End If
        End If
        '(* End checking for a fake *.zip file
        If RegisteredVersion = False Then
            If System.IO.File.Exists("C:\Program Files\xTempFiles\MS-VT-002.DAT") Then FreeOver = 1
        End If

        ' ShowDialog blocks until the main form closes. Because EndGame ends the process with End,
        ' Main may never get past this line.
        MainForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shutdown path. It updates the trial marker, saves the three Data files in the same formats
    ''' Main reads them, optionally plays an exit sound, and then ends the process.
    ''' </summary>
    Public Sub EndGame()
        If RegisteredVersion = False Then
            ' The check is <= 0 rather than = 0, so a count that has gone negative is treated as
            ' used up too.
            If FreeGames <= 0 Then
                '(* If they have used up their free games, write the marker file
                '(* so the 'Free Version' can't be played again
                If FreeOver = 0 Then
                    FileOpen(5, "C:\Program Files\xTempFiles\MS-VT-002.DAT", OpenMode.Output)
                    Write(5, Chr(141) & " " & Chr(141) & "  " & Chr(141) & "||  " & Chr(141))
                    FileClose(5)

                    FreeOver = 1 '(* Make sure this is not done more than once 
                End If
            End If
        End If
        '(* Encrypt Players Name
        EncryptInfo()
        '(* save players name
        FileOpen(2, strPath & "\" & "Data\player.dat", OpenMode.Output)
        Write(2, GameName)
        FileClose(2)
        '(* save custom info
        FileOpen(3, strPath & "\" & "Data\custom.dat", OpenMode.Output)
        Write(3, CustomBackground)
        ' When a custom flag is False, an empty string is written in place of the path. This keeps
        ' custom.dat at four fields, so Main's four Input calls stay aligned.
        If CustomBackground = True Then
            Write(3, strCustomBackground)
        Else
            Write(3, "")
        End If
        Write(3, CustomCardBack)
        If CustomCardBack = True Then
            Write(3, strCustomCardBack)
        Else
            Write(3, "")
        End If
        FileClose(3)
        '(* save browser path
        FileOpen(4, strPath & "\" & "Data\browser.dat", OpenMode.Output)
        Write(4, BrowserPath)
        FileClose(4)

        ' PlayWAVfile checks Sound again, so this outer test only skips the Select.
        If Sound = True Then
            Select Case ExitSound
                Case 1

                Case 2
                    WAV_FileName = "harp.wav"
                    ' The sound plays synchronously, so harp.wav finishes before the End statement
                    ' below stops the process.
                    PlayWAVfile()

            End Select
        End If

        End
    End Sub

    ''' <summary>
    ''' Splits strAllCards into its 52 numbers. Each non-dash character is appended to strTemp, and
    ''' each dash ends a number, so the loop needs the string to end with a dash for the 52nd card
    ''' to be stored. For example, "12-5-" gives C01 = 12, then C02 = 5.
    ''' </summary>
    Public Sub GetCardValues()
        ' Counts the dashes seen so far, so after the loop it is 52. Each count selects which C
        ' field receives the number just collected.
        Dim Num As Short = 0
        strTemp = "" : DeckCards = ""
        ' 147 is exactly the length ShuffleCards produces: nine one-digit numbers, forty-three
        ' two-digit numbers, and 52 dashes (9 + 86 + 52).
        For I = 1 To 147
            If Mid(strAllCards, I, 1) <> "-" Then
                strTemp &= Mid(strAllCards, I, 1)
            Else
                Num += 1
                Select Case Num
                    Case 1
                        ' The String-to-Short conversion is implicit. An empty token would fail
                        ' here, which cannot happen with ShuffleCards' output because no two
                        ' dashes are adjacent.
                        C01 = strTemp
                    Case 2
                        C02 = strTemp
                    Case 3
                        C03 = strTemp
                    Case 4
                        C04 = strTemp
                    Case 5
                        C05 = strTemp
                    Case 6
                        C06 = strTemp
                    Case 7
                        C07 = strTemp
                    Case 8
                        C08 = strTemp
                    Case 9
                        C09 = strTemp
                    Case 10
                        C10 = strTemp
                    Case 11
                        C11 = strTemp
                    Case 12
                        C12 = strTemp
                    Case 13
                        C13 = strTemp
                    Case 14
                        C14 = strTemp
                    Case 15
                        C15 = strTemp
                    Case 16
                        C16 = strTemp
                    Case 17
                        C17 = strTemp
                    Case 18
                        C18 = strTemp
                    Case 19
                        C19 = strTemp
                    Case 20
                        C20 = strTemp
                    Case 21
                        C21 = strTemp
                    Case 22
                        C22 = strTemp
                    Case 23
                        C23 = strTemp
                    ' From position 24 onward, each card is also appended to DeckCards with a
                    ' trailing dash, giving 29 entries.
                    Case 24 : C24 = strTemp : DeckCards &= CStr(C24) & "-"
                    Case 25 : C25 = strTemp : DeckCards &= CStr(C25) & "-"
                    Case 26 : C26 = strTemp : DeckCards &= CStr(C26) & "-"
                    Case 27 : C27 = strTemp : DeckCards &= CStr(C27) & "-"
                    Case 28 : C28 = strTemp : DeckCards &= CStr(C28) & "-"
                    Case 29 : C29 = strTemp : DeckCards &= CStr(C29) & "-"
                    Case 30 : C30 = strTemp : DeckCards &= CStr(C30) & "-"
                    Case 31 : C31 = strTemp : DeckCards &= CStr(C31) & "-"
                    Case 32 : C32 = strTemp : DeckCards &= CStr(C32) & "-"
                    Case 33 : C33 = strTemp : DeckCards &= CStr(C33) & "-"
                    Case 34 : C34 = strTemp : DeckCards &= CStr(C34) & "-"
                    Case 35 : C35 = strTemp : DeckCards &= CStr(C35) & "-"
                    Case 36 : C36 = strTemp : DeckCards &= CStr(C36) & "-"
                    Case 37 : C37 = strTemp : DeckCards &= CStr(C37) & "-"
                    Case 38 : C38 = strTemp : DeckCards &= CStr(C38) & "-"
                    Case 39 : C39 = strTemp : DeckCards &= CStr(C39) & "-"
                    Case 40 : C40 = strTemp : DeckCards &= CStr(C40) & "-"
                    Case 41 : C41 = strTemp : DeckCards &= CStr(C41) & "-"
                    Case 42 : C42 = strTemp : DeckCards &= CStr(C42) & "-"
                    Case 43 : C43 = strTemp : DeckCards &= CStr(C43) & "-"
                    Case 44 : C44 = strTemp : DeckCards &= CStr(C44) & "-"
                    Case 45 : C45 = strTemp : DeckCards &= CStr(C45) & "-"
                    Case 46 : C46 = strTemp : DeckCards &= CStr(C46) & "-"
                    Case 47 : C47 = strTemp : DeckCards &= CStr(C47) & "-"
                    Case 48 : C48 = strTemp : DeckCards &= CStr(C48) & "-"
                    Case 49 : C49 = strTemp : DeckCards &= CStr(C49) & "-"
                    Case 50 : C50 = strTemp : DeckCards &= CStr(C50) & "-"
                    Case 51 : C51 = strTemp : DeckCards &= CStr(C51) & "-"
                    Case 52 : C52 = strTemp : DeckCards &= CStr(C52) & "-"
                End Select
                ' Cleared after every dash so the next number starts empty. Without this, digits
                ' would run on into the following card.
                strTemp = ""
            End If
        Next I

    End Sub

    ''' <summary>
    ''' The order is required: GetCardValues parses the string ShuffleCards has just built, and
    ''' DisplayCards reads the C fields GetCardValues has just set.
    ''' </summary>
    Public Sub DealCards()
        ShuffleCards() ' Shuffle our Cards
        GetCardValues() ' Give our cards a value
        DisplayCards() ' Display our Cards
    End Sub

    Public Sub DisplayCards()
        ' Each of the 22 blocks converts the card number to the string LoadCards switches on, lets
        ' it fill pic_Temp and vTemp, copies the image to that position's picture box, and clears
        ' pic_Temp. For example, C01 = 40 selects the heart 1 image and sets v01 to 1.
        cTemp = CStr(C01) : LoadCards() : v01 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_01.Image = CardForm.pic_Temp.Image
            ' Clearing pic_Temp means that if LoadCards matched no case for the next card, that
            ' card would get no image rather than this card's image again.
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_01.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_01.Visible = True
        cTemp = CStr(C02) : LoadCards() : v02 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_02.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_02.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_02.Visible = True
        cTemp = CStr(C03) : LoadCards() : v03 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_03.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_03.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_03.Visible = True
        cTemp = CStr(C04) : LoadCards() : v04 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_04.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_04.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_04.Visible = True
        cTemp = CStr(C05) : LoadCards() : v05 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_05.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_05.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_05.Visible = True
        cTemp = CStr(C06) : LoadCards() : v06 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_06.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_06.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_06.Visible = True
        cTemp = CStr(C07) : LoadCards() : v07 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_07.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_07.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_07.Visible = True
        cTemp = CStr(C08) : LoadCards() : v08 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_08.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_08.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_08.Visible = True
        cTemp = CStr(C09) : LoadCards() : v09 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_09.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_09.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_09.Visible = True
        cTemp = CStr(C10) : LoadCards() : v10 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_10.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_10.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_10.Visible = True
        cTemp = CStr(C11) : LoadCards() : v11 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_11.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_11.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_11.Visible = True
        cTemp = CStr(C12) : LoadCards() : v12 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_12.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_12.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_12.Visible = True
        cTemp = CStr(C13) : LoadCards() : v13 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_13.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_13.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_13.Visible = True
        cTemp = CStr(C14) : LoadCards() : v14 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_14.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_14.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_14.Visible = True
        cTemp = CStr(C15) : LoadCards() : v15 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_15.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_15.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_15.Visible = True
        cTemp = CStr(C16) : LoadCards() : v16 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_16.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_16.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_16.Visible = True
        cTemp = CStr(C17) : LoadCards() : v17 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_17.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_17.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_17.Visible = True
        cTemp = CStr(C18) : LoadCards() : v18 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_18.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_18.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_18.Visible = True
        cTemp = CStr(C19) : LoadCards() : v19 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_19.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_19.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_19.Visible = True
        cTemp = CStr(C20) : LoadCards() : v20 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_20.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_20.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_20.Visible = True
        cTemp = CStr(C21) : LoadCards() : v21 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_21.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_21.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_21.Visible = True
        cTemp = CStr(C22) : LoadCards() : v22 = vTemp
        If UseDeck = 1 Then
            MainForm.pic_Card_22.Image = CardForm.pic_Temp.Image
            CardForm.pic_Temp.Image = Nothing
        Else
            MainForm.pic_Card_22.Image = CardForm2.pic_Temp.Image
            CardForm2.pic_Temp.Image = Nothing
        End If
        MainForm.pic_Card_22.Visible = True

        ' LoadBack always writes to CardForm, even when UseDeck selects CardForm2. When
        ' CustomCardBack is True, it changes nothing, and pic_CustomTemp is used instead.
        LoadBack() '(* Use either the custom card back or the one they selected
        If CustomCardBack = True Then
            MainForm.pic_Deck.Image = CardForm.pic_CustomTemp.Image
        Else
            MainForm.pic_Deck.Image = CardForm.pic_Temp.Image
        End If
        MainForm.pic_Deck.Visible = True

        ' Clears the back image from pic_Temp, leaving the scratch box empty for the next deal.
        CardForm.pic_Temp.Image = Nothing

        ' Hands control to the main form's timer once all 22 faces and the deck back are in place.
        MainForm.timer_Initial_FlipDeck.Enabled = True
    End Sub

    ''' <summary>
    ''' Decrements first and then updates the label. For example, 3 becomes 2 and shows "2 Cards
    ''' Left", 2 becomes 1 and shows "Last Card", and 1 becomes 0 and shows "No Cards Left". A
    ''' further call drops to -1, which falls into Case Else and shows "-1 Cards Left".
    ''' </summary>
    Public Sub DeckCardsLeft()
        DeckNum = DeckNum - 1
        Select Case DeckNum
            Case 0
                MainForm.lbl_CardsInDeck.Text = "No Cards Left"
            Case 1
                MainForm.lbl_CardsInDeck.Text = "Last Card"
            Case Else
                MainForm.lbl_CardsInDeck.Text = Trim(CStr(DeckNum) & " Cards Left")
        End Select
    End Sub

    ''' <summary>
    ''' Puts the chosen back image into CardForm.pic_Temp for DisplayCards to read. It must run
    ''' before DisplayCards copies pic_Temp to the deck box.
    ''' </summary>
    Public Sub LoadBack()
        If CustomCardBack = False Then
            Select Case BackNum
                Case 1
                    CardForm.pic_Temp.Image = CardForm.pic_Back_1.Image
                Case 2
                    CardForm.pic_Temp.Image = CardForm.pic_Back_2.Image
                Case 3
                    CardForm.pic_Temp.Image = CardForm.pic_Back_3.Image
                Case 4
                    CardForm.pic_Temp.Image = CardForm.pic_Back_4.Image
                Case 5
                    CardForm.pic_Temp.Image = CardForm.pic_Back_5.Image
                Case 6
                    CardForm.pic_Temp.Image = CardForm.pic_Back_6.Image
                Case 7
                    CardForm.pic_Temp.Image = CardForm.pic_Back_7.Image
                Case 8
                    CardForm.pic_Temp.Image = CardForm.pic_Back_8.Image
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Maps a card number in cTemp to an image and a rank. Numbers 1 to 13 are spades, 14 to 26
    ''' diamonds, 27 to 39 clubs and 40 to 52 hearts, and the rank is ((n - 1) Mod 13) + 1. For
    ''' example, "30" gives the club 4 image and vTemp "4". Text outside "1" to "52" matches no case
    ''' and leaves vTemp and both pic_Temp boxes unchanged.
    ''' </summary>
    Public Sub LoadCards()

        ' The cases compare strings, so cTemp must hold the plain digits that CStr gives for a
        ' Short, with no leading space or zero.
        Select Case cTemp
            Case "1"
                vTemp = "1"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_1.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_1.Image
                End If
            Case "2"
                vTemp = "2"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_2.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_2.Image
                End If
            Case "3"
                vTemp = "3"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_3.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_3.Image
                End If
            Case "4"
                vTemp = "4"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_4.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_4.Image
                End If
            Case "5"
                vTemp = "5"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_5.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_5.Image
                End If
            Case "6"
                vTemp = "6"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_6.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_6.Image
                End If
            Case "7"
                vTemp = "7"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_7.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_7.Image
                End If
            Case "8"
                vTemp = "8"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_8.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_8.Image
                End If
            Case "9"
                vTemp = "9"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_9.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_9.Image
                End If
            Case "10"
                vTemp = "10"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_10.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_10.Image
                End If
            Case "11"
                vTemp = "11"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_11.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_11.Image
                End If
            Case "12"
                vTemp = "12"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_12.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_12.Image
                End If
            Case "13"
                vTemp = "13"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_13.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_13.Image
                End If
            ' From here the rank starts again at 1 while the suit changes; the same pattern
            ' repeats at 27 and 40.
            Case "14"
                vTemp = "1"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_1.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_1.Image
                End If
            Case "15"
                vTemp = "2"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_2.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_2.Image
                End If
            Case "16"
                vTemp = "3"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_3.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_3.Image
                End If
            Case "17"
                vTemp = "4"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_4.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_4.Image
                End If
            Case "18"
                vTemp = "5"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_5.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_5.Image
                End If
            Case "19"
                vTemp = "6"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_6.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_6.Image
                End If
            Case "20"
                vTemp = "7"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_7.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_7.Image
                End If
            Case "21"
                vTemp = "8"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_8.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_8.Image
                End If
            Case "22"
                vTemp = "9"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_9.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_9.Image
                End If
            Case "23"
                vTemp = "10"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_10.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_10.Image
                End If
            Case "24"
                vTemp = "11"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_11.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_11.Image
                End If
            Case "25"
                vTemp = "12"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_12.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_12.Image
                End If
            Case "26"
                vTemp = "13"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_13.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_13.Image
                End If
            Case "27"
                vTemp = "1"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_1.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_1.Image
                End If
            Case "28"
                vTemp = "2"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_2.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_2.Image
                End If
            Case "29"
                vTemp = "3"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_3.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_3.Image
                End If
            Case "30"
                vTemp = "4"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_4.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_4.Image
                End If
            Case "31"
                vTemp = "5"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_5.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_5.Image
                End If
            Case "32"
                vTemp = "6"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_6.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_6.Image
                End If
            Case "33"
                vTemp = "7"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_7.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_7.Image
                End If
            Case "34"
                vTemp = "8"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_8.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_8.Image
                End If
            Case "35"
                vTemp = "9"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_9.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_9.Image
                End If
            Case "36"
                vTemp = "10"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_10.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_10.Image
                End If
            Case "37"
                vTemp = "11"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_11.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_11.Image
                End If
            Case "38"
                vTemp = "12"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_12.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_12.Image
                End If
            Case "39"
                vTemp = "13"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Club_13.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_13.Image
                End If
            Case "40"
                vTemp = "1"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_1.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_1.Image
                End If
            Case "41"
                vTemp = "2"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_2.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_2.Image
                End If
            Case "42"
                vTemp = "3"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_3.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_3.Image
                End If
            Case "43"
                vTemp = "4"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_4.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_4.Image
                End If
            Case "44"
                vTemp = "5"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_5.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_5.Image
                End If
            Case "45"
                vTemp = "6"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_6.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_6.Image
                End If
            Case "46"
                vTemp = "7"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_7.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_7.Image
                End If
            Case "47"
                vTemp = "8"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_8.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_8.Image
                End If
            Case "48"
                vTemp = "9"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_9.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_9.Image
                End If
            Case "49"
                vTemp = "10"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_10.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_10.Image
                End If
            Case "50"
                vTemp = "11"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_11.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_11.Image
                End If
            Case "51"
                vTemp = "12"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_12.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_12.Image
                End If
            Case "52"
                vTemp = "13"
                If UseDeck = 1 Then
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_13.Image
                Else
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_13.Image
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Builds a random order of the numbers 1 to 52 and writes it into strAllCards in the
    ''' dash-separated form GetCardValues reads.
    ''' </summary>
    Public Sub ShuffleCards()
        ' Index 0 and indexes 53 and 54 are never assigned, so they stay 0 and appear as zeros in
        ' the joined string until they are cut off below.
        Dim Rec(54) As Integer
        ' Marks which card numbers have already been drawn, so each number from 1 to 52 is used
        ' exactly once.
        Dim Rec2(54) As Integer

        ' Seeding from the timer gives a different order on each run.
        Randomize() '-Seed the random-number generator with the system timer.
        I = 0 : J = 0
        strAllCards = ""
        strChar = "" : strTemp = ""
        '(* Generate 52 random numbers from 1 to 52 to switch the cards
        I = Int((Rnd(1) * 52) + 1)
        For J = 1 To 52
            ' Draws again until it finds a number not yet marked. Early positions rarely retry;
            ' the last positions can take many draws, since few numbers remain free.
            Do Until Rec2(I) <> 1
                I = Int((Rnd(1) * 52) + 1)
            Loop
            Rec2(I) = 1
            Rec(J) = I
        Next J

        '(* Assign card numbers to the Recs
        For I = 0 To 54
            strChar = CStr(Rec(I))
            strTemp &= "-" & strChar
        Next I

        ' Keeping 150 characters drops the final "0-0" and keeps the dash after the 52nd number,
        ' giving "-0-" plus 147 characters.
        strTemp = Left(strTemp, 150)
        ' Taking the rightmost 147 characters removes the leading "-0-", leaving only the 52
        ' shuffled numbers, each followed by a dash.
        strAllCards = Right(strTemp, 147)
    End Sub

    ''' <summary>
    ''' Plays the sound named in WAV_FileName from the WAV folder under strPath, and returns only
    ''' after playback ends.
    ''' </summary>
    Public Sub PlayWAVfile()
        If Sound = True Then
            ' Windows accepts the forward slash here as a path separator alongside the backslash
            ' in strPath. The full path overwrites WAV_FileName, so callers must set the bare name
            ' again before each call.
            WAV_FileName = strPath & "/WAV/" & WAV_FileName
            sndPlaySound(WAV_FileName, SND_SYNC)
        End If
    End Sub

End Module
