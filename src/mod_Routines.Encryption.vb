Option Strict Off
Option Explicit On
Partial Module mod_Routines

	' __________________________________________________________________________________________________________
	' ********************************** Encrypting Top Score Data File **************************************
	Public Sub EncryptTopScore()

		' Now we need to open the file for writing, so encrypt.

		Dim intASCIIKey As Short
		Dim intTextSize As Short
		Dim ctrLetter As Char
		intASCIIKey = 303

		If strToEncrypt = "" Then
			Exit Sub
		End If

		' Get the size of the text we want to encrypt.
		intTextSize = Len(strToEncrypt)

		FileOpen(1, strPath & "\Data\score.dat", OpenMode.Output)

		' Loop to change (encrypt) the data.
		For I = 1 To intTextSize
			ctrLetter = Mid(strToEncrypt, I, 1)
			Print(1, Asc(ctrLetter) Xor intASCIIKey)
		Next I
		FileClose(1)

	End Sub


	'********************************************************************************************************************
	'***********************************************   ENCRYPTS INFO   ***************************************************
	Public Sub EncryptInfo()

		' Now we need to open the file for writing, so encrypt.

		Dim intASCIIKey As Short
		Dim intTextSize As Short
		Dim ctrLetter As Char

		strToEncrypt = Background & "," & Sound & "," & TheDisplay & "," & BackNum & "," & GameAid & "," & TypeGame & "," & FirstGame & "," & ExitSound & "," & UseDeck & "," & FreeGames & "," & FreeOver & "," & RegisteredVersion & ","

		intASCIIKey = 303

		' Get the size of the text we want to encrypt.
		intTextSize = Len(strToEncrypt)

		FileOpen(1, strPath & "\Data\info.dat", OpenMode.Output)

		' Loop to change (encrypt) the data.
		For I = 1 To intTextSize
			ctrLetter = Mid(strToEncrypt, I, 1)
			Print(1, Asc(ctrLetter) Xor intASCIIKey)
		Next I
		FileClose(1)
	End Sub
	' ______________________________________________________________________________________
	' ********************************** Decode File **************************************
	Public Sub DeCodeInfo()

		' Open to read.

		Dim ctrLetter As Char
		Dim strTextBack As String
		Dim intASCIIKey As Short

		strTextBack = ""

		intASCIIKey = 303

		FileOpen(1, strPath & "\Data\info.dat", OpenMode.Input)

		Dim strOutPut As Short
		Dim strOne As String

		' Loop through and read each individual character.
		Do Until EOF(1)
			' Read the character.
			Input(1, strOutPut)
			' Change the encrypted character to unencrypted.
			ctrLetter = Chr(strOutPut Xor intASCIIKey)
			' Put the changed (UNencrypted) character back into the
			' final output string.
			strTextBack = strTextBack & ctrLetter

		Loop

		FileClose(1)

		' Now that we have the entire text file in the strTextBack (from just the last do loop),
		' I loop through that data and reinstate it into the project varibles

		Dim intCommaCount As Short

		intCommaCount = 0

		J = Len(strTextBack)
		For I = 1 To J
			strChar = Mid(strTextBack, I, 1)
			If strChar <> "," Then
				strOne = strOne & strChar
			End If
			If strChar = "," Then
				intCommaCount = intCommaCount + 1
				If intCommaCount = 1 Then
					Background = Int(strOne)
					strOne = ""
				ElseIf intCommaCount = 2 Then
					If UCase(strOne) = "TRUE" Then
						Sound = True
						strOne = ""
					Else
						Sound = False
						strOne = ""
					End If
				ElseIf intCommaCount = 3 Then
					TheDisplay = Int(strOne)
					strOne = ""
				ElseIf intCommaCount = 4 Then
					BackNum = Int(strOne)
					strOne = ""
				ElseIf intCommaCount = 5 Then
					If UCase(strOne) = "TRUE" Then
						GameAid = True
						strOne = ""
					Else
						GameAid = False
						strOne = ""
					End If
				ElseIf intCommaCount = 6 Then
					TypeGame = Int(strOne)
					strOne = ""
				ElseIf intCommaCount = 7 Then
					If UCase(strOne) = "TRUE" Then
						FirstGame = True
						strOne = ""
					Else
						FirstGame = False
						strOne = ""
					End If
				ElseIf intCommaCount = 8 Then
					ExitSound = Int(strOne)
					strOne = ""
				ElseIf intCommaCount = 9 Then
					UseDeck = Int(strOne)
					strOne = ""
				ElseIf intCommaCount = 10 Then
					FreeGames = Int(strOne)
					strOne = ""
				ElseIf intCommaCount = 11 Then
					FreeOver = Int(strOne)
					strOne = ""
				ElseIf intCommaCount = 12 Then
					If UCase(strOne) = "TRUE" Then
						RegisteredVersion = True
						strOne = ""
					Else
						RegisteredVersion = False
						strOne = ""
					End If
				End If
			End If
		Next I
	End Sub

End Module
