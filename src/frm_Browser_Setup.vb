Option Strict Off
Option Explicit On

Public Class frm_Browser_Setup

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click

        strTemp = Trim(txt_Target.Text)
        If strTemp = "" Then
            MsgBox("If you choose not to enter the requested Target " & NL & "information, please use the Cancel button. ", vbOKOnly, "Registration Alert")
        Else
            ' A path pasted without quotes gets them, so the checks below read it the same way.
            If Microsoft.VisualBasic.Left(strTemp, 1) <> """" Then strTemp = """" & strTemp & """"
            ' Trimmed length, used below to drop the first and last characters: 12 characters keep
            ' the middle 10.
            I = Len(strTemp)
            'Verify that they entered a valid path to the browser
            strTemp1 = Microsoft.VisualBasic.Right(strTemp, 5)
            ' Takes the four characters before the closing quote: "C:\x\a.exe" with its quotes gives
            ' .exe.
            strTemp1 = Microsoft.VisualBasic.Left(strTemp1, 4)
            ' Lowercased first, so a target ending in .EXE also passes.
            If LCase(strTemp1) <> ".exe" Then
                MsgBox("The Target information entered appears to be incorrect. " & NL & " " & NL & "The following example is the path to Internet Explorer: " & NL & """C:\Program Files\Internet Explorer\iexplore.exe"" " & NL & "Your Target information should look similar to this. " & NL & " " & NL & "Please double check your information and try again. ", vbOKOnly, "Browser Setup Alert")
            Else
                'The path is Valid...strip the quotes
                BrowserPath = Mid(strTemp, 2, I - 2)
                Me.Close()
            End If
        End If

    End Sub
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub
    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click
        txt_Target.Text = ""
    End Sub

End Class
