' A small form that opens a web page in the browser at BrowserPath, falling back to a message that
' shows the address when that launch throws, and closes itself on Cancel.
Option Explicit On

Partial Public Class frm_Programmers

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btn_Website_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Website.Click
        Try
            ' BrowserPath is the program started and the address is its argument, so a missing or
            ' wrong path throws and goes to the Catch.
            Process.Start(BrowserPath, "http://www.cardgamesoftware.example/games-freeware-shareware-programmers.html")

        Catch
            MsgBox("This program is unable to start the default browser (MS Internet " & _
               NL & "Explorer). Regardless of your browser preference, please select" & _
               NL & "Browser Setup from the menu and follow the instructions so your" & _
               NL & "browser will be able to start as intended. " & _
               NL & "" & _
               NL & "Website Address: http://www.cardgamesoftware.example/games-freeware-shareware-programmers.html", _
               MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Browser Alert")
            ' Runs only on the failure path, after the modal message box is dismissed.
            RefreshAllCards()
        End Try
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        ' Closes the form without any other action.
        Me.Close()
    End Sub

End Class
