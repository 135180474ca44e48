Partial Class frm_Backs
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents pic_01 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_02 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_03 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_04 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_05 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_06 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_07 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_08 As System.Windows.Forms.PictureBox
    Friend WithEvents grp_Select As System.Windows.Forms.GroupBox
    Friend WithEvents rad_01 As System.Windows.Forms.RadioButton
    Friend WithEvents rad_02 As System.Windows.Forms.RadioButton
    Friend WithEvents rad_03 As System.Windows.Forms.RadioButton
    Friend WithEvents rad_04 As System.Windows.Forms.RadioButton
    Friend WithEvents rad_05 As System.Windows.Forms.RadioButton
    Friend WithEvents rad_06 As System.Windows.Forms.RadioButton
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents rad_07 As System.Windows.Forms.RadioButton
    Friend WithEvents rad_08 As System.Windows.Forms.RadioButton
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_08 As System.Windows.Forms.Label
    Friend WithEvents lbl_05 As System.Windows.Forms.Label
    Friend WithEvents lbl_07 As System.Windows.Forms.Label
    Friend WithEvents lbl_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_03 As System.Windows.Forms.Label
    Friend WithEvents lbl_06 As System.Windows.Forms.Label
    Friend WithEvents lbl_04 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_Backs))
        Me.grp_Select = New System.Windows.Forms.GroupBox
        Me.rad_08 = New System.Windows.Forms.RadioButton
        Me.rad_07 = New System.Windows.Forms.RadioButton
        Me.rad_06 = New System.Windows.Forms.RadioButton
        Me.rad_05 = New System.Windows.Forms.RadioButton
        Me.rad_04 = New System.Windows.Forms.RadioButton
        Me.rad_03 = New System.Windows.Forms.RadioButton
        Me.rad_02 = New System.Windows.Forms.RadioButton
        Me.rad_01 = New System.Windows.Forms.RadioButton
        Me.pic_01 = New System.Windows.Forms.PictureBox
        Me.lbl_01 = New System.Windows.Forms.Label
        Me.lbl_02 = New System.Windows.Forms.Label
        Me.lbl_03 = New System.Windows.Forms.Label
        Me.lbl_04 = New System.Windows.Forms.Label
        Me.pic_02 = New System.Windows.Forms.PictureBox
        Me.pic_03 = New System.Windows.Forms.PictureBox
        Me.pic_04 = New System.Windows.Forms.PictureBox
        Me.lbl_05 = New System.Windows.Forms.Label
        Me.lbl_06 = New System.Windows.Forms.Label
        Me.lbl_07 = New System.Windows.Forms.Label
        Me.lbl_08 = New System.Windows.Forms.Label
        Me.pic_05 = New System.Windows.Forms.PictureBox
        Me.pic_06 = New System.Windows.Forms.PictureBox
        Me.pic_07 = New System.Windows.Forms.PictureBox
        Me.pic_08 = New System.Windows.Forms.PictureBox
        Me.btn_OK = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.grp_Select.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp_Select
        '
        Me.grp_Select.Controls.AddRange(New System.Windows.Forms.Control() {Me.rad_08, Me.rad_07, Me.rad_06, Me.rad_05, Me.rad_04, Me.rad_03, Me.rad_02, Me.rad_01})
        Me.grp_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Select.Location = New System.Drawing.Point(16, 19)
        Me.grp_Select.Name = "grp_Select"
        Me.grp_Select.Size = New System.Drawing.Size(64, 280)
        Me.grp_Select.TabIndex = 0
        Me.grp_Select.TabStop = False
        Me.grp_Select.Text = "Select"
        '
        'rad_08
        '
        Me.rad_08.Location = New System.Drawing.Point(16, 248)
        Me.rad_08.Name = "rad_08"
        Me.rad_08.Size = New System.Drawing.Size(40, 16)
        Me.rad_08.TabIndex = 7
        Me.rad_08.Text = "08"
        '
        'rad_07
        '
        Me.rad_07.Location = New System.Drawing.Point(16, 216)
        Me.rad_07.Name = "rad_07"
        Me.rad_07.Size = New System.Drawing.Size(40, 16)
        Me.rad_07.TabIndex = 6
        Me.rad_07.Text = "07"
        '
        'rad_06
        '
        Me.rad_06.Location = New System.Drawing.Point(16, 184)
        Me.rad_06.Name = "rad_06"
        Me.rad_06.Size = New System.Drawing.Size(40, 16)
        Me.rad_06.TabIndex = 5
        Me.rad_06.Text = "06"
        '
        'rad_05
        '
        Me.rad_05.Location = New System.Drawing.Point(16, 152)
        Me.rad_05.Name = "rad_05"
        Me.rad_05.Size = New System.Drawing.Size(40, 16)
        Me.rad_05.TabIndex = 4
        Me.rad_05.Text = "05"
        '
        'rad_04
        '
        Me.rad_04.Location = New System.Drawing.Point(16, 120)
        Me.rad_04.Name = "rad_04"
        Me.rad_04.Size = New System.Drawing.Size(40, 16)
        Me.rad_04.TabIndex = 3
        Me.rad_04.Text = "04"
        '
        'rad_03
        '
        Me.rad_03.Location = New System.Drawing.Point(16, 88)
        Me.rad_03.Name = "rad_03"
        Me.rad_03.Size = New System.Drawing.Size(40, 16)
        Me.rad_03.TabIndex = 2
        Me.rad_03.Text = "03"
        '
        'rad_02
        '
        Me.rad_02.Location = New System.Drawing.Point(16, 56)
        Me.rad_02.Name = "rad_02"
        Me.rad_02.Size = New System.Drawing.Size(40, 16)
        Me.rad_02.TabIndex = 1
        Me.rad_02.Text = "02"
        '
        'rad_01
        '
        Me.rad_01.Location = New System.Drawing.Point(16, 24)
        Me.rad_01.Name = "rad_01"
        Me.rad_01.Size = New System.Drawing.Size(40, 16)
        Me.rad_01.TabIndex = 0
        Me.rad_01.Text = "01"
        '
        'pic_01
        '
        Me.pic_01.Location = New System.Drawing.Point(96, 24)
        Me.pic_01.Name = "pic_01"
        Me.pic_01.Size = New System.Drawing.Size(87, 122)
        Me.pic_01.TabIndex = 1
        Me.pic_01.TabStop = False
        '
        'lbl_01
        '
        Me.lbl_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_01.Location = New System.Drawing.Point(96, 8)
        Me.lbl_01.Name = "lbl_01"
        Me.lbl_01.Size = New System.Drawing.Size(80, 16)
        Me.lbl_01.TabIndex = 2
        Me.lbl_01.Text = "01"
        Me.lbl_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_02
        '
        Me.lbl_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_02.Location = New System.Drawing.Point(200, 8)
        Me.lbl_02.Name = "lbl_02"
        Me.lbl_02.Size = New System.Drawing.Size(80, 16)
        Me.lbl_02.TabIndex = 3
        Me.lbl_02.Text = "02"
        Me.lbl_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_03
        '
        Me.lbl_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_03.Location = New System.Drawing.Point(304, 8)
        Me.lbl_03.Name = "lbl_03"
        Me.lbl_03.Size = New System.Drawing.Size(80, 16)
        Me.lbl_03.TabIndex = 4
        Me.lbl_03.Text = "03"
        Me.lbl_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_04
        '
        Me.lbl_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_04.Location = New System.Drawing.Point(408, 8)
        Me.lbl_04.Name = "lbl_04"
        Me.lbl_04.Size = New System.Drawing.Size(80, 16)
        Me.lbl_04.TabIndex = 5
        Me.lbl_04.Text = "04"
        Me.lbl_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_02
        '
        Me.pic_02.Location = New System.Drawing.Point(200, 24)
        Me.pic_02.Name = "pic_02"
        Me.pic_02.Size = New System.Drawing.Size(87, 122)
        Me.pic_02.TabIndex = 6
        Me.pic_02.TabStop = False
        '
        'pic_03
        '
        Me.pic_03.Location = New System.Drawing.Point(304, 24)
        Me.pic_03.Name = "pic_03"
        Me.pic_03.Size = New System.Drawing.Size(87, 122)
        Me.pic_03.TabIndex = 7
        Me.pic_03.TabStop = False
        '
        'pic_04
        '
        Me.pic_04.Location = New System.Drawing.Point(408, 24)
        Me.pic_04.Name = "pic_04"
        Me.pic_04.Size = New System.Drawing.Size(87, 122)
        Me.pic_04.TabIndex = 8
        Me.pic_04.TabStop = False
        '
        'lbl_05
        '
        Me.lbl_05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_05.Location = New System.Drawing.Point(96, 160)
        Me.lbl_05.Name = "lbl_05"
        Me.lbl_05.Size = New System.Drawing.Size(80, 16)
        Me.lbl_05.TabIndex = 9
        Me.lbl_05.Text = "05"
        Me.lbl_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_06
        '
        Me.lbl_06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_06.Location = New System.Drawing.Point(200, 160)
        Me.lbl_06.Name = "lbl_06"
        Me.lbl_06.Size = New System.Drawing.Size(80, 16)
        Me.lbl_06.TabIndex = 10
        Me.lbl_06.Text = "06"
        Me.lbl_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_07
        '
        Me.lbl_07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_07.Location = New System.Drawing.Point(304, 160)
        Me.lbl_07.Name = "lbl_07"
        Me.lbl_07.Size = New System.Drawing.Size(80, 16)
        Me.lbl_07.TabIndex = 11
        Me.lbl_07.Text = "07"
        Me.lbl_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_08
        '
        Me.lbl_08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_08.Location = New System.Drawing.Point(408, 160)
        Me.lbl_08.Name = "lbl_08"
        Me.lbl_08.Size = New System.Drawing.Size(80, 16)
        Me.lbl_08.TabIndex = 12
        Me.lbl_08.Text = "08"
        Me.lbl_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_05
        '
        Me.pic_05.Location = New System.Drawing.Point(96, 176)
        Me.pic_05.Name = "pic_05"
        Me.pic_05.Size = New System.Drawing.Size(87, 122)
        Me.pic_05.TabIndex = 13
        Me.pic_05.TabStop = False
        '
        'pic_06
        '
        Me.pic_06.Location = New System.Drawing.Point(200, 176)
        Me.pic_06.Name = "pic_06"
        Me.pic_06.Size = New System.Drawing.Size(87, 122)
        Me.pic_06.TabIndex = 14
        Me.pic_06.TabStop = False
        '
        'pic_07
        '
        Me.pic_07.Location = New System.Drawing.Point(304, 176)
        Me.pic_07.Name = "pic_07"
        Me.pic_07.Size = New System.Drawing.Size(87, 122)
        Me.pic_07.TabIndex = 15
        Me.pic_07.TabStop = False
        '
        'pic_08
        '
        Me.pic_08.Location = New System.Drawing.Point(408, 176)
        Me.pic_08.Name = "pic_08"
        Me.pic_08.Size = New System.Drawing.Size(87, 122)
        Me.pic_08.TabIndex = 16
        Me.pic_08.TabStop = False
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_OK.Location = New System.Drawing.Point(160, 312)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.TabIndex = 1
        Me.btn_OK.Text = "OK"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Location = New System.Drawing.Point(272, 312)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.TabIndex = 2
        Me.btn_Cancel.Text = "Cancel"
        '
        'frm_Backs
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(512, 344)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_Cancel, Me.btn_OK, Me.pic_08, Me.pic_07, Me.pic_06, Me.pic_05, Me.lbl_08, Me.lbl_07, Me.lbl_06, Me.lbl_05, Me.pic_04, Me.pic_03, Me.pic_02, Me.lbl_04, Me.lbl_03, Me.lbl_02, Me.lbl_01, Me.pic_01, Me.grp_Select})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Backs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Desired Card Back (Double Click or Select)"
        Me.grp_Select.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
