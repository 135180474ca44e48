<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_About
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents lbl_W_4 As System.Windows.Forms.Label
    Friend WithEvents pic_HiQS As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_MS As System.Windows.Forms.Label
    Friend WithEvents lbl_HiQS As System.Windows.Forms.Label
    Friend WithEvents lbl_W_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_SD As System.Windows.Forms.Label
    Friend WithEvents lbl_CR As System.Windows.Forms.Label
    Friend WithEvents lbl_ARR As System.Windows.Forms.Label
    Friend WithEvents lbl_V As System.Windows.Forms.Label
    Friend WithEvents lbl_W_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Licensed_To As System.Windows.Forms.Label
    Friend WithEvents txt_Licensed_To As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents lbl_W_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_KeyID As System.Windows.Forms.Label
    Friend WithEvents lbl_Reg_KeyID As System.Windows.Forms.Label
    Friend WithEvents lbl_Reg_Name As System.Windows.Forms.Label
    Friend WithEvents lbl_Warning As System.Windows.Forms.Label

End Class
