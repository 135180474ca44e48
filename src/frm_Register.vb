' Opens a registration web page in the browser named by BrowserPath, or just closes the form on
' Cancel. If the browser cannot be started, the user is asked to set up the browser and shown the
' page address, and then the playing board's cards are redrawn.
Option Explicit On 

Public Class frm_Register
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Windows Form Elements "

    Private Sub btn_Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Register.Click

        Try
            ' BrowserPath is the program to run, and the page address is passed as its argument.
            Process.Start(BrowserPath, "http://www.FenvaVikSoftware.com/games-freeware-shareware-ms_registration.html")
        Catch
            ' Any exception from starting the process ends up here, not only a missing browser.
            MsgBox("This program is unable to start the default browser (MS Internet " & NL & _
                    "Explorer). Regardless of your browser preference, please select" & NL & _
                    "Browser Setup from the menu and follow the instructions so your" & NL & _
                    "browser will be able to start as intended. " & NL & _
                    "" & NL & _
                    "Website Address: http://www.FenvaVikSoftware.com/games-freeware-shareware-ms_registration.html", _
                    MsgBoxStyle.Exclamation, "Browser Alert")

            'Refresh Card Positions on the Playing Board
            RefreshAllCards()

            Return
        End Try

    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click

        ' Only this form closes; nothing is registered or stored.
        Close()

    End Sub

#End Region

End Class
