Partial Class frm_Backgrounds
#Region "Windows Form Designer generated code"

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

    Friend WithEvents rad_10 As System.Windows.Forms.RadioButton
    Friend WithEvents rad_12 As System.Windows.Forms.RadioButton
    Friend WithEvents rad_09 As System.Windows.Forms.RadioButton
    Friend WithEvents pic_Background_10 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Background_11 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Background_12 As System.Windows.Forms.PictureBox
    Friend WithEvents rad_08 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_05 As System.Windows.Forms.Label
    Friend WithEvents lbl_09 As System.Windows.Forms.Label
    Friend WithEvents lbl_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_03 As System.Windows.Forms.Label
    Friend WithEvents lbl_04 As System.Windows.Forms.Label
    Friend WithEvents rad_07 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_06 As System.Windows.Forms.Label
    Friend WithEvents lbl_07 As System.Windows.Forms.Label
    Friend WithEvents lbl_08 As System.Windows.Forms.Label
    Friend WithEvents lbl_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_12 As System.Windows.Forms.Label
    Friend WithEvents rad_06 As System.Windows.Forms.RadioButton
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents pic_Background_01 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Background_02 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Background_03 As System.Windows.Forms.PictureBox
    Friend WithEvents rad_05 As System.Windows.Forms.RadioButton
    Friend WithEvents pic_Background_04 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Background_05 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Background_06 As System.Windows.Forms.PictureBox
    Friend WithEvents rad_04 As System.Windows.Forms.RadioButton
    Friend WithEvents pic_Background_07 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Background_08 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Background_09 As System.Windows.Forms.PictureBox
    Friend WithEvents rad_03 As System.Windows.Forms.RadioButton
    Friend WithEvents rad_02 As System.Windows.Forms.RadioButton
    Friend WithEvents rad_01 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_Select As System.Windows.Forms.GroupBox
    Friend WithEvents rad_11 As System.Windows.Forms.RadioButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_Backgrounds))
        Me.grp_Select = New System.Windows.Forms.GroupBox
        Me.rad_01 = New System.Windows.Forms.RadioButton
        Me.rad_02 = New System.Windows.Forms.RadioButton
        Me.rad_03 = New System.Windows.Forms.RadioButton
        Me.rad_04 = New System.Windows.Forms.RadioButton
        Me.rad_05 = New System.Windows.Forms.RadioButton
        Me.rad_06 = New System.Windows.Forms.RadioButton
        Me.rad_07 = New System.Windows.Forms.RadioButton
        Me.rad_08 = New System.Windows.Forms.RadioButton
        Me.rad_09 = New System.Windows.Forms.RadioButton
        Me.rad_10 = New System.Windows.Forms.RadioButton
        Me.rad_11 = New System.Windows.Forms.RadioButton
        Me.rad_12 = New System.Windows.Forms.RadioButton
        Me.lbl_01 = New System.Windows.Forms.Label
        Me.pic_Background_01 = New System.Windows.Forms.PictureBox
        Me.lbl_02 = New System.Windows.Forms.Label
        Me.pic_Background_02 = New System.Windows.Forms.PictureBox
        Me.lbl_03 = New System.Windows.Forms.Label
        Me.pic_Background_03 = New System.Windows.Forms.PictureBox
        Me.lbl_04 = New System.Windows.Forms.Label
        Me.pic_Background_04 = New System.Windows.Forms.PictureBox
        Me.lbl_05 = New System.Windows.Forms.Label
        Me.pic_Background_05 = New System.Windows.Forms.PictureBox
        Me.lbl_06 = New System.Windows.Forms.Label
        Me.pic_Background_06 = New System.Windows.Forms.PictureBox
        Me.lbl_07 = New System.Windows.Forms.Label
        Me.pic_Background_07 = New System.Windows.Forms.PictureBox
        Me.lbl_08 = New System.Windows.Forms.Label
        Me.pic_Background_08 = New System.Windows.Forms.PictureBox
        Me.lbl_09 = New System.Windows.Forms.Label
        Me.pic_Background_09 = New System.Windows.Forms.PictureBox
        Me.lbl_10 = New System.Windows.Forms.Label
        Me.pic_Background_10 = New System.Windows.Forms.PictureBox
        Me.lbl_11 = New System.Windows.Forms.Label
        Me.pic_Background_11 = New System.Windows.Forms.PictureBox
        Me.lbl_12 = New System.Windows.Forms.Label
        Me.pic_Background_12 = New System.Windows.Forms.PictureBox
        Me.btn_OK = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.grp_Select.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp_Select
        '
        Me.grp_Select.Controls.AddRange(New System.Windows.Forms.Control() {Me.rad_12, Me.rad_11, Me.rad_10, Me.rad_09, Me.rad_08, Me.rad_07, Me.rad_06, Me.rad_05, Me.rad_04, Me.rad_03, Me.rad_02, Me.rad_01})
        Me.grp_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Select.Location = New System.Drawing.Point(16, 19)
        Me.grp_Select.Name = "grp_Select"
        Me.grp_Select.Size = New System.Drawing.Size(64, 368)
        Me.grp_Select.TabIndex = 0
        Me.grp_Select.TabStop = False
        Me.grp_Select.Text = "Select"
        '
        'rad_01
        '
        Me.rad_01.Location = New System.Drawing.Point(16, 24)
        Me.rad_01.Name = "rad_01"
        Me.rad_01.Size = New System.Drawing.Size(40, 16)
        Me.rad_01.TabIndex = 0
        Me.rad_01.Text = "01"
        '
        'rad_02
        '
        Me.rad_02.Location = New System.Drawing.Point(16, 52)
        Me.rad_02.Name = "rad_02"
        Me.rad_02.Size = New System.Drawing.Size(40, 16)
        Me.rad_02.TabIndex = 1
        Me.rad_02.Text = "02"
        '
        'rad_03
        '
        Me.rad_03.Location = New System.Drawing.Point(16, 80)
        Me.rad_03.Name = "rad_03"
        Me.rad_03.Size = New System.Drawing.Size(40, 16)
        Me.rad_03.TabIndex = 2
        Me.rad_03.Text = "03"
        '
        'rad_04
        '
        Me.rad_04.Location = New System.Drawing.Point(16, 108)
        Me.rad_04.Name = "rad_04"
        Me.rad_04.Size = New System.Drawing.Size(40, 16)
        Me.rad_04.TabIndex = 3
        Me.rad_04.Text = "04"
        '
        'rad_05
        '
        Me.rad_05.Location = New System.Drawing.Point(16, 136)
        Me.rad_05.Name = "rad_05"
        Me.rad_05.Size = New System.Drawing.Size(40, 16)
        Me.rad_05.TabIndex = 4
        Me.rad_05.Text = "05"
        '
        'rad_06
        '
        Me.rad_06.Location = New System.Drawing.Point(16, 164)
        Me.rad_06.Name = "rad_06"
        Me.rad_06.Size = New System.Drawing.Size(40, 16)
        Me.rad_06.TabIndex = 5
        Me.rad_06.Text = "06"
        '
        'rad_07
        '
        Me.rad_07.Location = New System.Drawing.Point(16, 192)
        Me.rad_07.Name = "rad_07"
        Me.rad_07.Size = New System.Drawing.Size(40, 16)
        Me.rad_07.TabIndex = 6
        Me.rad_07.Text = "07"
        '
        'rad_08
        '
        Me.rad_08.Location = New System.Drawing.Point(16, 220)
        Me.rad_08.Name = "rad_08"
        Me.rad_08.Size = New System.Drawing.Size(40, 16)
        Me.rad_08.TabIndex = 7
        Me.rad_08.Text = "08"
        '
        'rad_09
        '
        Me.rad_09.Location = New System.Drawing.Point(16, 248)
        Me.rad_09.Name = "rad_09"
        Me.rad_09.Size = New System.Drawing.Size(40, 16)
        Me.rad_09.TabIndex = 8
        Me.rad_09.Text = "09"
        '
        'rad_10
        '
        Me.rad_10.Location = New System.Drawing.Point(16, 276)
        Me.rad_10.Name = "rad_10"
        Me.rad_10.Size = New System.Drawing.Size(40, 16)
        Me.rad_10.TabIndex = 9
        Me.rad_10.Text = "10"
        '
        'rad_11
        '
        Me.rad_11.Location = New System.Drawing.Point(16, 304)
        Me.rad_11.Name = "rad_11"
        Me.rad_11.Size = New System.Drawing.Size(40, 16)
        Me.rad_11.TabIndex = 10
        Me.rad_11.Text = "11"
        '
        'rad_12
        '
        Me.rad_12.Location = New System.Drawing.Point(16, 332)
        Me.rad_12.Name = "rad_12"
        Me.rad_12.Size = New System.Drawing.Size(40, 16)
        Me.rad_12.TabIndex = 11
        Me.rad_12.Text = "12"
        '
        'lbl_01
        '
        Me.lbl_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_01.Location = New System.Drawing.Point(96, 8)
        Me.lbl_01.Name = "lbl_01"
        Me.lbl_01.Size = New System.Drawing.Size(120, 16)
        Me.lbl_01.TabIndex = 3
        Me.lbl_01.Text = "01"
        Me.lbl_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_01
        '
        Me.pic_Background_01.Image = CType(resources.GetObject("pic_Background_01.Image"), System.Drawing.Image)
        Me.pic_Background_01.Location = New System.Drawing.Point(96, 24)
        Me.pic_Background_01.Name = "pic_Background_01"
        Me.pic_Background_01.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_01.TabIndex = 4
        Me.pic_Background_01.TabStop = False
        '
        'lbl_02
        '
        Me.lbl_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_02.Location = New System.Drawing.Point(232, 8)
        Me.lbl_02.Name = "lbl_02"
        Me.lbl_02.Size = New System.Drawing.Size(120, 16)
        Me.lbl_02.TabIndex = 5
        Me.lbl_02.Text = "02"
        Me.lbl_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_02
        '
        Me.pic_Background_02.Image = CType(resources.GetObject("pic_Background_02.Image"), System.Drawing.Image)
        Me.pic_Background_02.Location = New System.Drawing.Point(232, 24)
        Me.pic_Background_02.Name = "pic_Background_02"
        Me.pic_Background_02.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_02.TabIndex = 6
        Me.pic_Background_02.TabStop = False
        '
        'lbl_03
        '
        Me.lbl_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_03.Location = New System.Drawing.Point(368, 8)
        Me.lbl_03.Name = "lbl_03"
        Me.lbl_03.Size = New System.Drawing.Size(120, 16)
        Me.lbl_03.TabIndex = 7
        Me.lbl_03.Text = "03"
        Me.lbl_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_03
        '
        Me.pic_Background_03.Image = CType(resources.GetObject("pic_Background_03.Image"), System.Drawing.Image)
        Me.pic_Background_03.Location = New System.Drawing.Point(368, 24)
        Me.pic_Background_03.Name = "pic_Background_03"
        Me.pic_Background_03.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_03.TabIndex = 8
        Me.pic_Background_03.TabStop = False
        '
        'lbl_04
        '
        Me.lbl_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_04.Location = New System.Drawing.Point(504, 8)
        Me.lbl_04.Name = "lbl_04"
        Me.lbl_04.Size = New System.Drawing.Size(120, 16)
        Me.lbl_04.TabIndex = 9
        Me.lbl_04.Text = "04"
        Me.lbl_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_04
        '
        Me.pic_Background_04.Image = CType(resources.GetObject("pic_Background_04.Image"), System.Drawing.Image)
        Me.pic_Background_04.Location = New System.Drawing.Point(504, 24)
        Me.pic_Background_04.Name = "pic_Background_04"
        Me.pic_Background_04.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_04.TabIndex = 10
        Me.pic_Background_04.TabStop = False
        '
        'lbl_05
        '
        Me.lbl_05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_05.Location = New System.Drawing.Point(96, 136)
        Me.lbl_05.Name = "lbl_05"
        Me.lbl_05.Size = New System.Drawing.Size(120, 16)
        Me.lbl_05.TabIndex = 11
        Me.lbl_05.Text = "05"
        Me.lbl_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_05
        '
        Me.pic_Background_05.Image = CType(resources.GetObject("pic_Background_05.Image"), System.Drawing.Image)
        Me.pic_Background_05.Location = New System.Drawing.Point(96, 152)
        Me.pic_Background_05.Name = "pic_Background_05"
        Me.pic_Background_05.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_05.TabIndex = 12
        Me.pic_Background_05.TabStop = False
        '
        'lbl_06
        '
        Me.lbl_06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_06.Location = New System.Drawing.Point(232, 136)
        Me.lbl_06.Name = "lbl_06"
        Me.lbl_06.Size = New System.Drawing.Size(120, 16)
        Me.lbl_06.TabIndex = 13
        Me.lbl_06.Text = "06"
        Me.lbl_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_06
        '
        Me.pic_Background_06.Image = CType(resources.GetObject("pic_Background_06.Image"), System.Drawing.Image)
        Me.pic_Background_06.Location = New System.Drawing.Point(232, 152)
        Me.pic_Background_06.Name = "pic_Background_06"
        Me.pic_Background_06.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_06.TabIndex = 14
        Me.pic_Background_06.TabStop = False
        '
        'lbl_07
        '
        Me.lbl_07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_07.Location = New System.Drawing.Point(368, 136)
        Me.lbl_07.Name = "lbl_07"
        Me.lbl_07.Size = New System.Drawing.Size(120, 16)
        Me.lbl_07.TabIndex = 15
        Me.lbl_07.Text = "07"
        Me.lbl_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_07
        '
        Me.pic_Background_07.Image = CType(resources.GetObject("pic_Background_07.Image"), System.Drawing.Image)
        Me.pic_Background_07.Location = New System.Drawing.Point(368, 152)
        Me.pic_Background_07.Name = "pic_Background_07"
        Me.pic_Background_07.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_07.TabIndex = 16
        Me.pic_Background_07.TabStop = False
        '
        'lbl_08
        '
        Me.lbl_08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_08.Location = New System.Drawing.Point(504, 136)
        Me.lbl_08.Name = "lbl_08"
        Me.lbl_08.Size = New System.Drawing.Size(120, 16)
        Me.lbl_08.TabIndex = 17
        Me.lbl_08.Text = "08"
        Me.lbl_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_08
        '
        Me.pic_Background_08.Image = CType(resources.GetObject("pic_Background_08.Image"), System.Drawing.Image)
        Me.pic_Background_08.Location = New System.Drawing.Point(504, 152)
        Me.pic_Background_08.Name = "pic_Background_08"
        Me.pic_Background_08.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_08.TabIndex = 18
        Me.pic_Background_08.TabStop = False
        '
        'lbl_09
        '
        Me.lbl_09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_09.Location = New System.Drawing.Point(96, 264)
        Me.lbl_09.Name = "lbl_09"
        Me.lbl_09.Size = New System.Drawing.Size(120, 16)
        Me.lbl_09.TabIndex = 19
        Me.lbl_09.Text = "09"
        Me.lbl_09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_09
        '
        Me.pic_Background_09.Image = CType(resources.GetObject("pic_Background_09.Image"), System.Drawing.Image)
        Me.pic_Background_09.Location = New System.Drawing.Point(96, 280)
        Me.pic_Background_09.Name = "pic_Background_09"
        Me.pic_Background_09.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_09.TabIndex = 20
        Me.pic_Background_09.TabStop = False
        '
        'lbl_10
        '
        Me.lbl_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_10.Location = New System.Drawing.Point(232, 264)
        Me.lbl_10.Name = "lbl_10"
        Me.lbl_10.Size = New System.Drawing.Size(120, 16)
        Me.lbl_10.TabIndex = 21
        Me.lbl_10.Text = "10"
        Me.lbl_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_10
        '
        Me.pic_Background_10.Image = CType(resources.GetObject("pic_Background_10.Image"), System.Drawing.Image)
        Me.pic_Background_10.Location = New System.Drawing.Point(232, 280)
        Me.pic_Background_10.Name = "pic_Background_10"
        Me.pic_Background_10.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_10.TabIndex = 22
        Me.pic_Background_10.TabStop = False
        '
        'lbl_11
        '
        Me.lbl_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_11.Location = New System.Drawing.Point(368, 264)
        Me.lbl_11.Name = "lbl_11"
        Me.lbl_11.Size = New System.Drawing.Size(120, 16)
        Me.lbl_11.TabIndex = 23
        Me.lbl_11.Text = "11"
        Me.lbl_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_11
        '
        Me.pic_Background_11.Image = CType(resources.GetObject("pic_Background_11.Image"), System.Drawing.Image)
        Me.pic_Background_11.Location = New System.Drawing.Point(368, 280)
        Me.pic_Background_11.Name = "pic_Background_11"
        Me.pic_Background_11.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_11.TabIndex = 24
        Me.pic_Background_11.TabStop = False
        '
        'lbl_12
        '
        Me.lbl_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_12.Location = New System.Drawing.Point(504, 264)
        Me.lbl_12.Name = "lbl_12"
        Me.lbl_12.Size = New System.Drawing.Size(120, 16)
        Me.lbl_12.TabIndex = 25
        Me.lbl_12.Text = "12"
        Me.lbl_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_Background_12
        '
        Me.pic_Background_12.Image = CType(resources.GetObject("pic_Background_12.Image"), System.Drawing.Image)
        Me.pic_Background_12.Location = New System.Drawing.Point(504, 280)
        Me.pic_Background_12.Name = "pic_Background_12"
        Me.pic_Background_12.Size = New System.Drawing.Size(120, 90)
        Me.pic_Background_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Background_12.TabIndex = 26
        Me.pic_Background_12.TabStop = False
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_OK.Location = New System.Drawing.Point(232, 400)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.TabIndex = 1
        Me.btn_OK.Text = "OK"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Location = New System.Drawing.Point(344, 400)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.TabIndex = 2
        Me.btn_Cancel.Text = "Cancel"
        '
        'frm_Backgrounds
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(640, 436)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_Cancel, Me.btn_OK, Me.pic_Background_12, Me.lbl_12, Me.pic_Background_11, Me.lbl_11, Me.pic_Background_10, Me.lbl_10, Me.pic_Background_09, Me.lbl_09, Me.pic_Background_08, Me.lbl_08, Me.pic_Background_07, Me.lbl_07, Me.pic_Background_06, Me.lbl_06, Me.pic_Background_05, Me.lbl_05, Me.pic_Background_04, Me.lbl_04, Me.pic_Background_03, Me.lbl_03, Me.pic_Background_02, Me.lbl_02, Me.pic_Background_01, Me.lbl_01, Me.grp_Select})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_Backgrounds"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Desired Background (Double Click or Select)"
        Me.grp_Select.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
