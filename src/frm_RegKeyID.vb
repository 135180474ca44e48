''' <summary>
''' Validates a user's name and registration key and, on success, switches the program into its
''' registered state. The Confirm handler first checks the name's capitalisation. It then strips
''' padding from both ends of the key and peels off marker characters and a day and year value. That
''' date is checked against today, and the remaining characters are translated back into a first and
''' last name that must match the entry. All helpers share the class-level fields, and each one
''' consumes strKey in place, so they must run in the order the handler calls them. Each alert
''' helper shows a message and sets LeaveSub, which the handler polls to stop.
''' </summary>
Public Class frm_RegKeyID

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Working state shared by the Confirm handler and every helper; strKey starts as the full key
    ''' and is trimmed by each extraction step, so each helper sees only what earlier steps left.
    ''' </summary>
    Dim DayNum, JDayNum, YearNum, JYearNum, Num, Cnt As Integer
    Dim strDayNum, strJDayNum, strYear, strJYear As String
    Dim strRequestedKey, strName, strFirstName, strLastName, RegisteredName As String
    Dim LeftChar, RightChar, strChar, strCkChar As String
    Dim strTheKey, strKey1, strKey2, strKey3, strKey As String
    ''' <summary>
    ''' The result flags and LeaveSub are reset at the start of each Confirm click, so an earlier
    ''' failed attempt does not carry over.
    ''' </summary>
    Dim KeyIsCorrect As Boolean = False
    Dim NamesAgree As Boolean = False
    Dim ConfirmDateOK As Boolean = False
    Dim DaysOK As Boolean = False
    Dim YearOK As Boolean = False
    Dim LeaveSub As Boolean = False
    Private Sub frm_RegKeyID_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt_Name.Text = ""
        txt_KeyID.Text = ""
        txt_Name.Focus()
    End Sub

    Private Sub btn_Confirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Confirm.Click
        KeyIsCorrect = False
        NamesAgree = False
        ConfirmDateOK = False
        DaysOK = False
        YearOK = False
        LeaveSub = False
        ' The three marker characters pulled out of the key must concatenate to exactly this
        ' string for the key to be accepted.
        strRequestedKey = "yes"
        txt_Name.Text = Trim(txt_Name.Text)
        txt_KeyID.Text = Trim(txt_KeyID.Text)
        RegisteredName = txt_Name.Text
        strName = txt_Name.Text
        strKey = txt_KeyID.Text
        ' Both entries are trimmed first, so input made only of spaces also counts as empty here.
        If strName = "" Or strKey = "" Then
            MsgBox("Please enter both your Name and your Key ID " & _
            NL & "before confirming your registration. ", , "Registration Alert")
            Exit Sub
        End If
        ' Capitalisation check: K=1 covers the first word, and the first space switches to K=2 for
        ' everything after it. Within each word the first character must equal its upper-case form
        ' and the rest must equal their lower-case form. For example "Ann Lee" passes, while "ann
        ' Lee" fails at J=1. After K=2, later spaces count as ordinary characters, so in "Ann Lee
        ' Roe" the "R" must be lower case and fails. Characters with no case, such as digits, pass
        ' both tests.
        K = 1
        Cnt = 0
        I = Len(strName)
        For J = 1 To I
            strChar = Mid(strName, J, 1)
            If K = 1 And strChar <> " " Then
                Cnt = Cnt + 1
                If Cnt = 1 Then
                    strCkChar = UCase(strChar)
                    If strCkChar <> strChar Then
                        Name_Format_Incorrect()
                        Exit Sub
                    End If
                Else
                    strCkChar = LCase(strChar)
                    If strCkChar <> strChar Then
                        Name_Format_Incorrect()
                        Exit Sub
                    End If
                End If
            ElseIf K = 1 And strChar = " " Then
                K = 2
                Cnt = 0
            Else
                Cnt = Cnt + 1
                If Cnt = 1 Then
                    strCkChar = UCase(strChar)
                    If strCkChar <> strChar Then
                        Name_Format_Incorrect()
                        Exit Sub
                    End If
                Else
                    strCkChar = LCase(strChar)
                    If strCkChar <> strChar Then
                        Name_Format_Incorrect()
                        Exit Sub
                    End If
                End If
            End If
        Next J
        ' Keys shorter than 14 characters are rejected before any part of them is taken apart.
        I = Len(strKey)
        If I < 14 Then
            Unacceptable_KeyID()
            Exit Sub
        End If
        ' The first character must parse as a number. A non-digit throws inside Int and is caught,
        ' so the key is reported as unacceptable rather than crashing.
        strChar = Microsoft.VisualBasic.Left(strKey, 1)
        Try
            Num = 0
            Num = Int(strChar)
        Catch
            Unacceptable_KeyID()
            Exit Sub
        End Try
        ' Only leading digits 1 through 5 are allowed, because CleanKeyString has a trimming rule
        ' only for those values.
        Select Case strChar
            Case 1 To 5
            Case Else
                Unacceptable_KeyID()
                Exit Sub
        End Select
        ' The last character gets the same check, since it drives the trimming at the right end.
        strChar = Microsoft.VisualBasic.Right(strKey, 1)
        Try
            Num = 0
            Num = Int(strChar)
        Catch
            Unacceptable_KeyID()
            Exit Sub
        End Try
        Select Case strChar
            Case 1 To 5
            Case Else
                Unacceptable_KeyID()
                Exit Sub
        End Select
        ' After trimming, the key is read as: marker 1, then a three-digit day, then marker 2 from
        ' the left, and then a two-digit year and marker 3 from the right. Whatever remains is the
        ' encoded name.
        CleanKeyString()
        GetKey1()
        GetExpirationDay()
        If LeaveSub = True Then Exit Sub
        GetExpirationYear()
        If LeaveSub = True Then Exit Sub
        ' DateString is today's date, converted to Date for the parameter. The return value is
        ' ignored; the call is made for the JDayNum, JYearNum, YearOK and DaysOK fields it sets.
        Date2Julian(DateString)
        If LeaveSub = True Then Exit Sub
        ' On a single-line If the colon-joined statements all belong to the Then part, so the Sub
        ' exits only when one of the checks failed.
        If YearOK = False Or DaysOK = False Then ConfirmDateOK = False : Exit Sub
        ConfirmDateOK = True
        GetKey2()
        GetKey3()
        strTheKey = strKey1 + strKey2 + strKey3
        If strTheKey = strRequestedKey Then
            KeyIsCorrect = True
        Else
            Inaccurate_Information()
            Exit Sub
        End If
        GetFirstAndLastNames()
        DecipherFirstName()
        DecipherLastName()
        ' The decoded name must equal the trimmed entry exactly, with one space between first and
        ' last name.
        If RegisteredName = (strFirstName & " " & strLastName) Then
            NamesAgree = True
        Else
            Inaccurate_Information()
            Exit Sub
        End If
        If KeyIsCorrect = True And NamesAgree = True And ConfirmDateOK = True Then
            MsgBox("Thank you for registering. " & NL & " " & NL & _
            "We definitely appreciate your business. Please " & NL & _
            "keep your registration confirmation for future " & NL & _
            "reference. Enjoy! ", , "Registration Confirmed")
            ' Success updates shared program state and the main form. The registered info picture
            ' is placed at one of two positions depending on whether TheDisplay is 1.
            RegisteredVersion = True
            FreeOver = 0
            FirstGame = False
            SecurityAlert = False
            MainForm.Text = "Magnificent Solitaire by FenvaVik Software"
            MainForm.lbl_Games.Visible = False
            MainForm.pic_CardInfo.Visible = False
            If TheDisplay = 1 Then
                MainForm.pic_RegCardInfo.Location = New Point(273, 433)
                MainForm.pic_RegCardInfo.Visible = True
            Else
                MainForm.pic_RegCardInfo.Location = New Point(385, 555)
                MainForm.pic_RegCardInfo.Visible = True
            End If
            ' A leftover data file is removed if it exists, so it is not read again after
            ' registration.
            If System.IO.File.Exists("C:\Program Files\xTempFiles\MS-VT-002.DAT") Then
                Kill("C:\Program Files\xTempFiles\MS-VT-002.DAT")
            End If
            strTemp = txt_KeyID.Text
            ' File number 1 is opened for Output, which replaces any earlier registration file.
            ' Write stores the name and the untrimmed key text as delimited, quoted fields.
            FileOpen(1, strPath & "\Data\registration.dat", OpenMode.Output)
            Write(1, RegisteredName)
            Write(1, strTemp)
            FileClose(1)
            Me.Close()
        Else
            Inaccurate_Information()
            Exit Sub
        End If
    End Sub

    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click
        txt_Name.Text = ""
        txt_KeyID.Text = ""
        txt_Name.Focus()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A leading digit n removes n+1 characters from the left, the digit itself plus n padding
    ''' characters. For example, a 20-character key starting with 3 keeps Right(strKey, 16). The
    ''' trailing digit is then applied the same way on the right, using the new length. Both digits
    ''' were already limited to 1 through 5, so one Case always matches.
    ''' </summary>
    Sub CleanKeyString()
        I = Len(strKey)
        LeftChar = Microsoft.VisualBasic.Left(strKey, 1)
        RightChar = Microsoft.VisualBasic.Right(strKey, 1)
        Select Case LeftChar
            Case 1
                strKey = Microsoft.VisualBasic.Right(strKey, (I - 2))
            Case 2
                strKey = Microsoft.VisualBasic.Right(strKey, (I - 3))
            Case 3
                strKey = Microsoft.VisualBasic.Right(strKey, (I - 4))
            Case 4
                strKey = Microsoft.VisualBasic.Right(strKey, (I - 5))
            Case 5
                strKey = Microsoft.VisualBasic.Right(strKey, (I - 6))
        End Select
        I = Len(strKey)
        Select Case RightChar
            Case 1
                strKey = Microsoft.VisualBasic.Left(strKey, (I - 2))
            Case 2
                strKey = Microsoft.VisualBasic.Left(strKey, (I - 3))
            Case 3
                strKey = Microsoft.VisualBasic.Left(strKey, (I - 4))
            Case 4
                strKey = Microsoft.VisualBasic.Left(strKey, (I - 5))
            Case 5
                strKey = Microsoft.VisualBasic.Left(strKey, (I - 6))
        End Select
    End Sub
    ''' <summary>
    ''' Marker 1 is the first character after trimming; it is removed so the day digits come next.
    ''' </summary>
    Sub GetKey1()
        strKey1 = Microsoft.VisualBasic.Left(strKey, 1)
        I = Len(strKey)
        strKey = Microsoft.VisualBasic.Right(strKey, (I - 1))
    End Sub
    ''' <summary>
    ''' The next three characters are the key's day number; for example "045" gives 45. If they do
    ''' not parse, LeaveSub is set and strKey is left unchanged.
    ''' </summary>
    Sub GetExpirationDay()
        strDayNum = Microsoft.VisualBasic.Left(strKey, 3)
        Try
            DayNum = Int(strDayNum)
        Catch
            Inaccurate_Information()
            Exit Sub
        End Try
        I = Len(strKey)
        strKey = Microsoft.VisualBasic.Right(strKey, (I - 3))
    End Sub

    ''' <summary>
    ''' The key's two-digit year is taken from the right end, so the name between the two ends can
    ''' be of any length.
    ''' </summary>
    Sub GetExpirationYear()
        strYear = Microsoft.VisualBasic.Right(strKey, 2)
        Try
            YearNum = Int(strYear)
        Catch
            Inaccurate_Information()
            Exit Sub
        End Try
        I = Len(strKey)
        strKey = Microsoft.VisualBasic.Left(strKey, (I - 2))
    End Sub

    ''' <summary>
    ''' Builds a number of the form year followed by a three-digit day-of-year, where the first of
    ''' January is day 001. The last two digits of the year and the trailing digits of the day part
    ''' are then parsed into JYearNum and JDayNum.
    ''' </summary>
    Function Date2Julian(ByVal vDate As Date) As Long
        Date2Julian = CLng(Format(Year(vDate), "0000") & _
                      Format(DateDiff("d", CDate("01/01/" & _
                      Format(Year(vDate), "0000")), vDate) + 1, "000"))
        I = Len(Date2Julian)
        strJYear = Microsoft.VisualBasic.Left(Date2Julian, 4)
        strJDayNum = Microsoft.VisualBasic.Right(Date2Julian, (I - 5))
        Try
            JDayNum = Int(strJDayNum)
        Catch
            Unacceptable_KeyID()
            Exit Function
        End Try
        strJYear = Microsoft.VisualBasic.Right(strJYear, 2)
        Try
            JYearNum = Int(strJYear)
        Catch
            Unacceptable_KeyID()
            Exit Function
        End Try
        ' A key year before the current two-digit year means the key has expired. An equal or
        ' later year passes the year check.
        If YearNum < JYearNum Then
            Expired_RegistrationKey()
            YearOK = False
            Exit Function
        ElseIf YearNum > JYearNum Then
            YearOK = True
        ElseIf YearNum = JYearNum Then
            YearOK = True
        End If
        ' For key days 8 or lower, a later key year accepts the key without comparing days.
        ' Otherwise the key day must not be before today's day number.
        If DayNum <= 8 Then
            If JYearNum < YearNum Then
                DaysOK = True
                Exit Function
            ElseIf DayNum < JDayNum Then
                Expired_RegistrationKey()
                DaysOK = False
                Exit Function
            Else
                DaysOK = True
                Exit Function
            End If
        End If
        ' For key days above 8, the key day must be on or after today's day number; for example,
        ' key day 120 against today's 119 passes.
        If DayNum >= JDayNum Then
            DaysOK = True
        Else
            Expired_RegistrationKey()
            DaysOK = False
        End If
    End Function
    ''' <summary>
    ''' Marker 2 is the character just after the day digits.
    ''' </summary>
    Sub GetKey2()
        strKey2 = Microsoft.VisualBasic.Left(strKey, 1)
        I = Len(strKey)
        strKey = Microsoft.VisualBasic.Right(strKey, (I - 1))
    End Sub

    ''' <summary>
    ''' Marker 3 sits just before the year digits; once it is removed, strKey holds only the encoded
    ''' name.
    ''' </summary>
    Sub GetKey3()
        strKey3 = Microsoft.VisualBasic.Right(strKey, 1)
        I = Len(strKey)
        strKey = Microsoft.VisualBasic.Left(strKey, (I - 1))
    End Sub
    ''' <summary>
    ''' The encoded name is split at the first "0": for example "ab0cd" gives "ab" and "cd". Any
    ''' later "0" stays in the last name, and with no "0" at all the last name is empty.
    ''' </summary>
    Sub GetFirstAndLastNames()
        K = 1
        strFirstName = ""
        strLastName = ""
        strName = strKey
        I = Len(strName)
        For J = 1 To I
            strChar = Mid(strName, J, 1)
            If K = 1 And strChar <> "0" Then
                strFirstName = strFirstName + strChar
            ElseIf K = 1 And strChar = "0" Then
                K = 2
            ElseIf K = 2 Then
                strLastName = strLastName + strChar
            End If
        Next J
    End Sub

    ''' <summary>
    ''' strKey is reused as the output buffer for GetEncryptedChar, which is safe only because
    ''' GetFirstAndLastNames has already copied the remaining key into strName.
    ''' </summary>
    Sub DecipherFirstName()
        strKey = ""
        strChar = ""
        I = Len(strFirstName)
        For J = 1 To I
            strChar = Mid(strFirstName, J, 1)
            GetEncryptedChar()
        Next J
        strFirstName = strKey
    End Sub

    ''' <summary>
    ''' Works the same way as DecipherFirstName, rebuilding strKey from scratch for the last name.
    ''' </summary>
    Sub DecipherLastName()
        strKey = ""
        strChar = ""
        I = Len(strLastName)
        For J = 1 To I
            strChar = Mid(strLastName, J, 1)
            GetEncryptedChar()
        Next J
        strLastName = strKey
    End Sub

    ''' <summary>
    ''' Translates one character of strChar through a fixed one-to-one letter table and appends the
    ''' result to strKey. A character with no matching Case adds nothing, so a decoded name never
    ''' contains spaces, digits or punctuation.
    ''' </summary>
    Sub GetEncryptedChar()
        Select Case strChar
            Case "o"
                strKey = strKey + "a"
            Case "t"
                strKey = strKey + "b"
            Case "N"
                strKey = strKey + "c"
            Case "I"
                strKey = strKey + "d"
            Case "c"
                strKey = strKey + "e"
            Case "v"
                strKey = strKey + "f"
            Case "Q"
                strKey = strKey + "g"
            Case "n"
                strKey = strKey + "h"
            Case "T"
                strKey = strKey + "i"
            Case "W"
                strKey = strKey + "j"
            Case "r"
                strKey = strKey + "k"
            Case "b"
                strKey = strKey + "l"
            Case "B"
                strKey = strKey + "m"
            Case "F"
                strKey = strKey + "n"
            Case "k"
                strKey = strKey + "o"
            Case "Y"
                strKey = strKey + "p"
            Case "y"
                strKey = strKey + "q"
            Case "U"
                strKey = strKey + "r"
            Case "l"
                strKey = strKey + "s"
            Case "L"
                strKey = strKey + "t"
            Case "f"
                strKey = strKey + "u"
            Case "M"
                strKey = strKey + "v"
            Case "x"
                strKey = strKey + "w"
            Case "H"
                strKey = strKey + "x"
            Case "w"
                strKey = strKey + "y"
            Case "g"
                strKey = strKey + "z"
            Case "h"
                strKey = strKey + "A"
            Case "J"
                strKey = strKey + "B"
            Case "G"
                strKey = strKey + "C"
            Case "O"
                strKey = strKey + "D"
            Case "A"
                strKey = strKey + "E"
            Case "d"
                strKey = strKey + "F"
            Case "S"
                strKey = strKey + "G"
            Case "m"
                strKey = strKey + "H"
            Case "R"
                strKey = strKey + "I"
            Case "P"
                strKey = strKey + "J"
            Case "s"
                strKey = strKey + "K"
            Case "i"
                strKey = strKey + "L"
            Case "j"
                strKey = strKey + "M"
            Case "Z"
                strKey = strKey + "N"
            Case "C"
                strKey = strKey + "O"
            Case "a"
                strKey = strKey + "P"
            Case "V"
                strKey = strKey + "Q"
            Case "K"
                strKey = strKey + "R"
            Case "u"
                strKey = strKey + "S"
            Case "X"
                strKey = strKey + "T"
            Case "e"
                strKey = strKey + "U"
            Case "D"
                strKey = strKey + "V"
            Case "p"
                strKey = strKey + "W"
            Case "z"
                strKey = strKey + "X"
            Case "q"
                strKey = strKey + "Y"
            Case "E"
                strKey = strKey + "Z"
        End Select
    End Sub
    ''' <summary>
    ''' Each alert helper shows its message and then sets LeaveSub. The Confirm handler checks that
    ''' flag only after the date-related steps; everywhere else it exits directly after calling the
    ''' helper.
    ''' </summary>
    Sub Unacceptable_KeyID()
        MsgBox("Sorry... the information entered for " & NL & _
        "the Key ID is not acceptable. ", MsgBoxStyle.Exclamation, _
        "Registration Alert")
        LeaveSub = True
    End Sub

    ''' <summary>
    ''' Shown when a field in the key cannot be parsed, or when the markers or the decoded name do
    ''' not match.
    ''' </summary>
    Sub Inaccurate_Information()
        MsgBox("Sorry... the information entered is not accurate. " & NL & _
        "Both entries are case sensitive. Please try again. ", MsgBoxStyle.Exclamation, _
        "Registration Alert")
        LeaveSub = True
    End Sub

    ''' <summary>
    ''' Shown by Date2Julian when the key's year or day is before today's.
    ''' </summary>
    Sub Expired_RegistrationKey()
        MsgBox("Sorry... the Registration Key has expired. " & NL & _
        "If this information is incorrect, please " & NL & _
        "contact customer support immediately by " & NL & _
        "replying to your Confirmation Email. ", MsgBoxStyle.Exclamation, _
        "Registration Alert")
        LeaveSub = True
    End Sub

    ''' <summary>
    ''' Shown when the capitalisation check on the entered name fails.
    ''' </summary>
    Sub Name_Format_Incorrect()
        MsgBox("Sorry... the information entered for " & NL & _
        "the Name is not acceptable. ", MsgBoxStyle.Exclamation, _
        "Registration Alert")
        LeaveSub = True
    End Sub

End Class
