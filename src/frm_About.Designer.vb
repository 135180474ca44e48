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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_About))
        Me.pic_HiQS = New System.Windows.Forms.PictureBox
        Me.lbl_MS = New System.Windows.Forms.Label
        Me.lbl_V = New System.Windows.Forms.Label
        Me.lbl_HiQS = New System.Windows.Forms.Label
        Me.lbl_SD = New System.Windows.Forms.Label
        Me.lbl_CR = New System.Windows.Forms.Label
        Me.lbl_ARR = New System.Windows.Forms.Label
        Me.lbl_Licensed_To = New System.Windows.Forms.Label
        Me.txt_Licensed_To = New System.Windows.Forms.TextBox
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.lbl_Reg_Name = New System.Windows.Forms.Label
        Me.lbl_KeyID = New System.Windows.Forms.Label
        Me.lbl_Reg_KeyID = New System.Windows.Forms.Label
        Me.lbl_Warning = New System.Windows.Forms.Label
        Me.lbl_W_1 = New System.Windows.Forms.Label
        Me.lbl_W_2 = New System.Windows.Forms.Label
        Me.lbl_W_3 = New System.Windows.Forms.Label
        Me.lbl_W_4 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'pic_HiQS
        '
        Me.pic_HiQS.Image = CType(resources.GetObject("pic_HiQS.Image"), System.Drawing.Image)
        Me.pic_HiQS.Location = New System.Drawing.Point(16, 16)
        Me.pic_HiQS.Name = "pic_HiQS"
        Me.pic_HiQS.Size = New System.Drawing.Size(64, 64)
        Me.pic_HiQS.TabIndex = 0
        Me.pic_HiQS.TabStop = False
        '
        'lbl_MS
        '
        Me.lbl_MS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MS.Location = New System.Drawing.Point(96, 16)
        Me.lbl_MS.Name = "lbl_MS"
        Me.lbl_MS.Size = New System.Drawing.Size(280, 20)
        Me.lbl_MS.TabIndex = 1
        Me.lbl_MS.Text = "Magnificent Solitaire"
        '
        'lbl_V
        '
        Me.lbl_V.Location = New System.Drawing.Point(96, 40)
        Me.lbl_V.Name = "lbl_V"
        Me.lbl_V.Size = New System.Drawing.Size(280, 16)
        Me.lbl_V.TabIndex = 2
        Me.lbl_V.Text = "Version 1.0"
        '
        'lbl_HiQS
        '
        Me.lbl_HiQS.Location = New System.Drawing.Point(96, 56)
        Me.lbl_HiQS.Name = "lbl_HiQS"
        Me.lbl_HiQS.Size = New System.Drawing.Size(280, 16)
        Me.lbl_HiQS.TabIndex = 3
        Me.lbl_HiQS.Text = "FenvaVik Software"
        '
        'lbl_SD
        '
        Me.lbl_SD.Location = New System.Drawing.Point(96, 72)
        Me.lbl_SD.Name = "lbl_SD"
        Me.lbl_SD.Size = New System.Drawing.Size(280, 16)
        Me.lbl_SD.TabIndex = 4
        Me.lbl_SD.Text = "Software Development"
        '
        'lbl_CR
        '
        Me.lbl_CR.Location = New System.Drawing.Point(16, 96)
        Me.lbl_CR.Name = "lbl_CR"
        Me.lbl_CR.Size = New System.Drawing.Size(360, 16)
        Me.lbl_CR.TabIndex = 5
        Me.lbl_CR.Text = "Copyright FenvaVik Software"
        '
        'lbl_ARR
        '
        Me.lbl_ARR.Location = New System.Drawing.Point(16, 112)
        Me.lbl_ARR.Name = "lbl_ARR"
        Me.lbl_ARR.Size = New System.Drawing.Size(360, 16)
        Me.lbl_ARR.TabIndex = 6
        Me.lbl_ARR.Text = "All Rights Reserved"
        '
        'lbl_Licensed_To
        '
        Me.lbl_Licensed_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Licensed_To.Location = New System.Drawing.Point(16, 140)
        Me.lbl_Licensed_To.Name = "lbl_Licensed_To"
        Me.lbl_Licensed_To.Size = New System.Drawing.Size(100, 16)
        Me.lbl_Licensed_To.TabIndex = 7
        Me.lbl_Licensed_To.Text = "Licensed To:"
        '
        'txt_Licensed_To
        '
        Me.txt_Licensed_To.Location = New System.Drawing.Point(120, 138)
        Me.txt_Licensed_To.Name = "txt_Licensed_To"
        Me.txt_Licensed_To.ReadOnly = True
        Me.txt_Licensed_To.Size = New System.Drawing.Size(256, 20)
        Me.txt_Licensed_To.TabIndex = 8
        Me.txt_Licensed_To.Text = ""
        '
        'lbl_Name
        '
        Me.lbl_Name.Location = New System.Drawing.Point(16, 164)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(64, 16)
        Me.lbl_Name.TabIndex = 9
        Me.lbl_Name.Text = "Name:"
        '
        'lbl_Reg_Name
        '
        Me.lbl_Reg_Name.Location = New System.Drawing.Point(96, 164)
        Me.lbl_Reg_Name.Name = "lbl_Reg_Name"
        Me.lbl_Reg_Name.Size = New System.Drawing.Size(280, 16)
        Me.lbl_Reg_Name.TabIndex = 10
        Me.lbl_Reg_Name.Text = ""
        '
        'lbl_KeyID
        '
        Me.lbl_KeyID.Location = New System.Drawing.Point(16, 184)
        Me.lbl_KeyID.Name = "lbl_KeyID"
        Me.lbl_KeyID.Size = New System.Drawing.Size(64, 16)
        Me.lbl_KeyID.TabIndex = 11
        Me.lbl_KeyID.Text = "Key ID:"
        '
        'lbl_Reg_KeyID
        '
        Me.lbl_Reg_KeyID.Location = New System.Drawing.Point(96, 184)
        Me.lbl_Reg_KeyID.Name = "lbl_Reg_KeyID"
        Me.lbl_Reg_KeyID.Size = New System.Drawing.Size(280, 16)
        Me.lbl_Reg_KeyID.TabIndex = 12
        Me.lbl_Reg_KeyID.Text = ""
        '
        'lbl_Warning
        '
        Me.lbl_Warning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Warning.Location = New System.Drawing.Point(16, 212)
        Me.lbl_Warning.Name = "lbl_Warning"
        Me.lbl_Warning.Size = New System.Drawing.Size(360, 16)
        Me.lbl_Warning.TabIndex = 13
        Me.lbl_Warning.Text = "Warning:"
        '
        'lbl_W_1
        '
        Me.lbl_W_1.Location = New System.Drawing.Point(16, 228)
        Me.lbl_W_1.Name = "lbl_W_1"
        Me.lbl_W_1.Size = New System.Drawing.Size(360, 16)
        Me.lbl_W_1.TabIndex = 14
        Me.lbl_W_1.Text = ""
        '
        'lbl_W_2
        '
        Me.lbl_W_2.Location = New System.Drawing.Point(16, 244)
        Me.lbl_W_2.Name = "lbl_W_2"
        Me.lbl_W_2.Size = New System.Drawing.Size(360, 16)
        Me.lbl_W_2.TabIndex = 15
        Me.lbl_W_2.Text = ""
        '
        'lbl_W_3
        '
        Me.lbl_W_3.Location = New System.Drawing.Point(16, 260)
        Me.lbl_W_3.Name = "lbl_W_3"
        Me.lbl_W_3.Size = New System.Drawing.Size(360, 16)
        Me.lbl_W_3.TabIndex = 16
        Me.lbl_W_3.Text = ""
        '
        'lbl_W_4
        '
        Me.lbl_W_4.Location = New System.Drawing.Point(16, 276)
        Me.lbl_W_4.Name = "lbl_W_4"
        Me.lbl_W_4.Size = New System.Drawing.Size(360, 16)
        Me.lbl_W_4.TabIndex = 17
        Me.lbl_W_4.Text = ""
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Close.Location = New System.Drawing.Point(160, 316)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.TabIndex = 18
        Me.btn_Close.Text = "Close"
        '
        'frm_About
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.CancelButton = Me.btn_Close
        Me.ClientSize = New System.Drawing.Size(392, 352)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_Close, Me.lbl_W_4, Me.lbl_W_3, Me.lbl_W_2, Me.lbl_W_1, Me.lbl_Warning, Me.lbl_Reg_KeyID, Me.lbl_KeyID, Me.lbl_Reg_Name, Me.lbl_Name, Me.txt_Licensed_To, Me.lbl_Licensed_To, Me.lbl_ARR, Me.lbl_CR, Me.lbl_SD, Me.lbl_HiQS, Me.lbl_V, Me.lbl_MS, Me.pic_HiQS})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub
End Class
