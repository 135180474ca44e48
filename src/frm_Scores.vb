''' <summary>
''' Shows a ten-place high-score table read from topscore.dat under strPath's Data folder, then
''' plays a fanfare once. The load handler reads the file in score-then-name pairs through file
''' number 1 and fills matching lbl_Score_n and lbl_Name_n labels. It marks only first place with
''' colour and the two pulsar pictures. Finally it enables timer_WAV, whose first tick turns itself
''' off and, if Sound is on, sets the shared WAV_FileName before calling PlayWAVfile.
''' </summary>
Public Class frm_Scores

    ''' <summary>
    ''' The file must hold exactly ten score/name pairs in this order, with each score field
    ''' numeric, because every field is read blindly into the next variable. A short or out-of-order
    ''' file raises an error during load.
    ''' </summary>
    Private Sub frm_Scores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Zero is the value the later "> 0" tests treat as an empty slot. Each of these defaults
        ' is replaced by the value Input reads for that slot.
        Dim dblScore_1 As Double = 0
        Dim dblScore_2 As Double = 0
        Dim dblScore_3 As Double = 0
        Dim dblScore_4 As Double = 0
        Dim dblScore_5 As Double = 0
        Dim dblScore_6 As Double = 0
        Dim dblScore_7 As Double = 0
        Dim dblScore_8 As Double = 0
        Dim dblScore_9 As Double = 0
        Dim dblScore_10 As Double = 0

        Dim strName_1 As String = "", strName_2 As String = "", strName_3 As String = "", strName_4 As String = ""
        Dim strName_5 As String = "", strName_6 As String = "", strName_7 As String = "", strName_8 As String = ""
        Dim strName_9 As String = "", strName_10 As String = ""

        ' READ FROM THE DATA FILE
        FileOpen(1, strPath + "/Data/topscore.dat", OpenMode.Input)
        ' Each Input call takes the next delimited field, so score and name alternate. Swapping
        ' any two calls would shift every later pair.
        Input(1, dblScore_1)
        Input(1, strName_1)
        Input(1, dblScore_2)
        Input(1, strName_2)
        Input(1, dblScore_3)
        Input(1, strName_3)
        Input(1, dblScore_4)
        Input(1, strName_4)
        Input(1, dblScore_5)
        Input(1, strName_5)
        Input(1, dblScore_6)
        Input(1, strName_6)
        Input(1, dblScore_7)
        Input(1, strName_7)
        Input(1, dblScore_8)
        Input(1, strName_8)
        Input(1, dblScore_9)
        Input(1, strName_9)
        Input(1, dblScore_10)
        Input(1, strName_10)
        ' Closing frees file number 1. FileOpen on a number that is still open raises an error, so
        ' this must run before that number is used again.
        FileClose(1)


        'RECORDSET FOUND
        If dblScore_1 > 0 Then
            lbl_1.ForeColor = Color.Red
            lbl_Score_1.ForeColor = Color.Red
            lbl_Name_1.ForeColor = Color.Red

            pic_L_Pulsar.Visible = True
            pic_R_Pulsar.Visible = True

            ' Scores under 1000000 are padded to four digits, as the game's score is.
            Select Case dblScore_1
                ' For example, 500 shows as "0,500", 12345 as "12,345" and 1234567 under the
                ' second pattern as "1,234,567".
                Case Is < 1000000
                    lbl_Score_1.Text = Format(dblScore_1, "0,000")
                ' Because this case catches everything the first one doesn't, every positive score
                ' takes exactly one branch. For example, 999999 gives "999,999" and 1000000 gives
                ' "1,000,000".
                Case Is >= 1000000
                    lbl_Score_1.Text = Format(dblScore_1, "0,000,000")
            End Select

            ' Any non-empty name compares greater than "". An empty name leaves the label with
            ' whatever text it already had, rather than clearing it as the else branch does.
            If strName_1 > "" Then
                lbl_Name_1.Text = strName_1
            End If
        Else
            lbl_1.ForeColor = Color.White
            lbl_Score_1.ForeColor = Color.White
            lbl_Name_1.ForeColor = Color.White

            ' A non-positive score shows "0" with a blank name, whatever name the file held for
            ' that slot.
            lbl_Score_1.Text = "0"
            lbl_Name_1.Text = ""
            pic_L_Pulsar.Visible = False
            pic_R_Pulsar.Visible = False
        End If

        ' Places 2 to 10 follow the same score formatting and name rules as first place. Their
        ' colours and the pulsar pictures are never changed.
        If dblScore_2 > 0 Then
            Select Case dblScore_2
                Case Is < 1000000
                    lbl_Score_2.Text = Format(dblScore_2, "0,000")
                Case Is >= 1000000
                    lbl_Score_2.Text = Format(dblScore_2, "0,000,000")
            End Select

            If strName_2 > "" Then
                lbl_Name_2.Text = strName_2
            End If
        Else
            lbl_Score_2.Text = "0"
            lbl_Name_2.Text = ""
        End If

        If dblScore_3 > 0 Then
            Select Case dblScore_3
                Case Is < 1000000
                    lbl_Score_3.Text = Format(dblScore_3, "0,000")
                Case Is >= 1000000
                    lbl_Score_3.Text = Format(dblScore_3, "0,000,000")
            End Select

            If strName_3 > "" Then
                lbl_Name_3.Text = strName_3
            End If
        Else
            lbl_Score_3.Text = "0"
            lbl_Name_3.Text = ""
        End If

        If dblScore_4 > 0 Then
            Select Case dblScore_4
                Case Is < 1000000
                    lbl_Score_4.Text = Format(dblScore_4, "0,000")
                Case Is >= 1000000
                    lbl_Score_4.Text = Format(dblScore_4, "0,000,000")
            End Select

            If strName_4 > "" Then
                lbl_Name_4.Text = strName_4
            End If
        Else
            lbl_Score_4.Text = "0"
            lbl_Name_4.Text = ""
        End If

        If dblScore_5 > 0 Then
            Select Case dblScore_5
                Case Is < 1000000
                    lbl_Score_5.Text = Format(dblScore_5, "0,000")
                Case Is >= 1000000
                    lbl_Score_5.Text = Format(dblScore_5, "0,000,000")
            End Select

            If strName_5 > "" Then
                lbl_Name_5.Text = strName_5
            End If
        Else
            lbl_Score_5.Text = "0"
            lbl_Name_5.Text = ""
        End If

        If dblScore_6 > 0 Then
            Select Case dblScore_6
                Case Is < 1000000
                    lbl_Score_6.Text = Format(dblScore_6, "0,000")
                Case Is >= 1000000
                    lbl_Score_6.Text = Format(dblScore_6, "0,000,000")
            End Select

            If strName_6 > "" Then
                lbl_Name_6.Text = strName_6
            End If
        Else
            lbl_Score_6.Text = "0"
            lbl_Name_6.Text = ""
        End If

        If dblScore_7 > 0 Then
            Select Case dblScore_7
                Case Is < 1000000
                    lbl_Score_7.Text = Format(dblScore_7, "0,000")
                Case Is >= 1000000
                    lbl_Score_7.Text = Format(dblScore_7, "0,000,000")
            End Select

            If strName_7 > "" Then
                lbl_Name_7.Text = strName_7
            End If
        Else
            lbl_Score_7.Text = "0"
            lbl_Name_7.Text = ""
        End If

        If dblScore_8 > 0 Then
            Select Case dblScore_8
                Case Is < 1000000
                    lbl_Score_8.Text = Format(dblScore_8, "0,000")
                Case Is >= 1000000
                    lbl_Score_8.Text = Format(dblScore_8, "0,000,000")
            End Select

            If strName_8 > "" Then
                lbl_Name_8.Text = strName_8
            End If
        Else
            lbl_Score_8.Text = "0"
            lbl_Name_8.Text = ""
        End If

        If dblScore_9 > 0 Then
            Select Case dblScore_9
                Case Is < 1000000
                    lbl_Score_9.Text = Format(dblScore_9, "0,000")
                Case Is >= 1000000
                    lbl_Score_9.Text = Format(dblScore_9, "0,000,000")
            End Select

            If strName_9 > "" Then
                lbl_Name_9.Text = strName_9
            End If
        Else
            lbl_Score_9.Text = "0"
            lbl_Name_9.Text = ""
        End If

        If dblScore_10 > 0 Then
            Select Case dblScore_10
                Case Is < 1000000
                    lbl_Score_10.Text = Format(dblScore_10, "0,000")
                Case Is >= 1000000
                    lbl_Score_10.Text = Format(dblScore_10, "0,000,000")
            End Select

            If strName_10 > "" Then
                lbl_Name_10.Text = strName_10
            End If
        Else
            lbl_Score_10.Text = "0"
            lbl_Name_10.Text = ""
        End If

        'PLAY WAV (THEME MUSIC)
        timer_WAV.Enabled = True
    End Sub

    ''' <summary>
    ''' Closing the form only dismisses the table. Nothing is written back to topscore.dat.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Load enables the timer, so this first tick comes after the form has finished loading.
    ''' PlayWAVfile works from the shared WAV_FileName, so the name must be set right before the
    ''' call. When Sound is False the timer is still disabled and nothing plays.
    ''' </summary>
    Private Sub timer_WAV_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_WAV.Tick

        'KILL WAV TIMER SO IT ONLY PLAYS ONCE
        timer_WAV.Enabled = False

        'CHECK IF SOUND IS TURNED ON
        If Sound = True Then
            'SET WAV NAME (SOUND EFFECT)
            WAV_FileName = "fanfare.wav"

            'PLAY WAV (SOUND EFFECT)
            Call PlayWAVfile()
        End If
    End Sub
End Class
