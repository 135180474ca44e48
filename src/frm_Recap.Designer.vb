Partial Class frm_Recap
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents pic_Recap As System.Windows.Forms.PictureBox
    Friend WithEvents timer_WAV As System.Windows.Forms.Timer
    Friend WithEvents lbl_Time As System.Windows.Forms.Label
    Friend WithEvents lbl_ElapsedTime As System.Windows.Forms.Label
    Friend WithEvents pic_Juggler As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Num_Percent As System.Windows.Forms.Label
    Friend WithEvents lbl_CardsRemoved As System.Windows.Forms.Label
    Friend WithEvents lbl_RemainingDeckCards As System.Windows.Forms.Label
    Friend WithEvents lbl_BonusPoints As System.Windows.Forms.Label
    Friend WithEvents lbl_DeckNum As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalPoints As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_CardsRemoved As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_DeckCards As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_Subtotal As System.Windows.Forms.Label
    Friend WithEvents lbl_CardNum As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_BonusPoints As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_TotalPoints As System.Windows.Forms.Label
    Friend WithEvents lbl_Subtotal As System.Windows.Forms.Label
#End Region

End Class
