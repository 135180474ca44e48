Public Class frm_About


    Private Sub frm_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim blnTrue As Boolean = True

        ' Regsitered Version
        If RegisteredVersion = blnTrue Then
            ' Open Registration Data File
            FileOpen(1, strPath & "\Data\registration.dat", OpenMode.Input, _
                     OpenAccess.Default, OpenShare.Default)

            ' Get Full Name & Key ID from File
            Input(1, RegisteredName)
            ' Input reads the next delimited field on each call, so registration.dat must hold the
            ' full name first and the key ID second; these reads overwrite the shared
            ' RegisteredName and RegisteredKeyID, and file number 1 must be free when FileOpen
            ' runs.
            Input(1, RegisteredKeyID)

            ' Close Registration Data File
            FileClose(1)

            lbl_Reg_Name.Text = RegisteredName
            lbl_Reg_KeyID.Text = RegisteredKeyID

            ' Registered Comments
            lbl_Warning.Text = "Warning:"
            lbl_W_1.Text = " This software is protected by copyright law"
            lbl_W_2.Text = "and international treaties. Unauthorized reproduction or"
            lbl_W_3.Text = "distribution of this program will be prosecuted to the"
            lbl_W_4.Text = "maximum extent possible under the law."

            ' Non-Regsistered Version
        Else
            ' This branch sets no key ID text, so lbl_Reg_KeyID keeps whatever text it already
            ' has.
            lbl_Reg_Name.Text = "Non-Registered Software"

            ' Non-Registered Comments
            lbl_Warning.Text = "Reminder:"
            lbl_W_1.Text = " Please feel free to provide copies of this"
            lbl_W_2.Text = "Non-Registered program to any individual that you feel"
            lbl_W_3.Text = "would enjoy playing this fantastic game... or, at least let"
            lbl_W_4.Text = "them know how to download a free copy."
        End If

    End Sub


    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
