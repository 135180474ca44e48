<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Scores
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang der Basisklasse, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl_Name_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_5 As System.Windows.Forms.Label
    Friend WithEvents pic_Top10Scores As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Score_1 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents lbl_Score_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Score_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Score_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Score_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Score_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Score_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_Score_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Score_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Score_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name_10 As System.Windows.Forms.Label
    Friend WithEvents pic_L_Pulsar As System.Windows.Forms.PictureBox
    Friend WithEvents pic_R_Pulsar As System.Windows.Forms.PictureBox
    Friend WithEvents timer_WAV As System.Windows.Forms.Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_Scores))
        Me.pic_Top10Scores = New System.Windows.Forms.PictureBox
        Me.pic_L_Pulsar = New System.Windows.Forms.PictureBox
        Me.pic_R_Pulsar = New System.Windows.Forms.PictureBox
        Me.lbl_1 = New System.Windows.Forms.Label
        Me.lbl_Score_1 = New System.Windows.Forms.Label
        Me.lbl_Name_1 = New System.Windows.Forms.Label
        Me.lbl_2 = New System.Windows.Forms.Label
        Me.lbl_Score_2 = New System.Windows.Forms.Label
        Me.lbl_Name_2 = New System.Windows.Forms.Label
        Me.lbl_3 = New System.Windows.Forms.Label
        Me.lbl_Score_3 = New System.Windows.Forms.Label
        Me.lbl_Name_3 = New System.Windows.Forms.Label
        Me.lbl_4 = New System.Windows.Forms.Label
        Me.lbl_Score_4 = New System.Windows.Forms.Label
        Me.lbl_Name_4 = New System.Windows.Forms.Label
        Me.lbl_5 = New System.Windows.Forms.Label
        Me.lbl_Score_5 = New System.Windows.Forms.Label
        Me.lbl_Name_5 = New System.Windows.Forms.Label
        Me.lbl_6 = New System.Windows.Forms.Label
        Me.lbl_Score_6 = New System.Windows.Forms.Label
        Me.lbl_Name_6 = New System.Windows.Forms.Label
        Me.lbl_7 = New System.Windows.Forms.Label
        Me.lbl_Score_7 = New System.Windows.Forms.Label
        Me.lbl_Name_7 = New System.Windows.Forms.Label
        Me.lbl_8 = New System.Windows.Forms.Label
        Me.lbl_Score_8 = New System.Windows.Forms.Label
        Me.lbl_Name_8 = New System.Windows.Forms.Label
        Me.lbl_9 = New System.Windows.Forms.Label
        Me.lbl_Score_9 = New System.Windows.Forms.Label
        Me.lbl_Name_9 = New System.Windows.Forms.Label
        Me.lbl_10 = New System.Windows.Forms.Label
        Me.lbl_Score_10 = New System.Windows.Forms.Label
        Me.lbl_Name_10 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.timer_WAV = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'pic_Top10Scores
        '
        Me.pic_Top10Scores.Image = CType(resources.GetObject("pic_Top10Scores.Image"), System.Drawing.Image)
        Me.pic_Top10Scores.Location = New System.Drawing.Point(60, 8)
        Me.pic_Top10Scores.Name = "pic_Top10Scores"
        Me.pic_Top10Scores.Size = New System.Drawing.Size(280, 48)
        Me.pic_Top10Scores.TabIndex = 0
        Me.pic_Top10Scores.TabStop = False
        '
        'pic_L_Pulsar
        '
        Me.pic_L_Pulsar.Image = CType(resources.GetObject("pic_L_Pulsar.Image"), System.Drawing.Image)
        Me.pic_L_Pulsar.Location = New System.Drawing.Point(16, 64)
        Me.pic_L_Pulsar.Name = "pic_L_Pulsar"
        Me.pic_L_Pulsar.Size = New System.Drawing.Size(32, 32)
        Me.pic_L_Pulsar.TabIndex = 1
        Me.pic_L_Pulsar.TabStop = False
        '
        'pic_R_Pulsar
        '
        Me.pic_R_Pulsar.Image = CType(resources.GetObject("pic_R_Pulsar.Image"), System.Drawing.Image)
        Me.pic_R_Pulsar.Location = New System.Drawing.Point(352, 64)
        Me.pic_R_Pulsar.Name = "pic_R_Pulsar"
        Me.pic_R_Pulsar.Size = New System.Drawing.Size(32, 32)
        Me.pic_R_Pulsar.TabIndex = 2
        Me.pic_R_Pulsar.TabStop = False
        '
        'lbl_1
        '
        Me.lbl_1.ForeColor = System.Drawing.Color.White
        Me.lbl_1.Location = New System.Drawing.Point(56, 64)
        Me.lbl_1.Name = "lbl_1"
        Me.lbl_1.Size = New System.Drawing.Size(24, 16)
        Me.lbl_1.TabIndex = 3
        Me.lbl_1.Text = "1"
        Me.lbl_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Score_1
        '
        Me.lbl_Score_1.ForeColor = System.Drawing.Color.White
        Me.lbl_Score_1.Location = New System.Drawing.Point(88, 64)
        Me.lbl_Score_1.Name = "lbl_Score_1"
        Me.lbl_Score_1.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Score_1.TabIndex = 4
        Me.lbl_Score_1.Text = "0"
        Me.lbl_Score_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Name_1
        '
        Me.lbl_Name_1.ForeColor = System.Drawing.Color.White
        Me.lbl_Name_1.Location = New System.Drawing.Point(196, 64)
        Me.lbl_Name_1.Name = "lbl_Name_1"
        Me.lbl_Name_1.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Name_1.TabIndex = 5
        Me.lbl_Name_1.Text = ""
        '
        'lbl_2
        '
        Me.lbl_2.ForeColor = System.Drawing.Color.White
        Me.lbl_2.Location = New System.Drawing.Point(56, 88)
        Me.lbl_2.Name = "lbl_2"
        Me.lbl_2.Size = New System.Drawing.Size(24, 16)
        Me.lbl_2.TabIndex = 6
        Me.lbl_2.Text = "2"
        Me.lbl_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Score_2
        '
        Me.lbl_Score_2.ForeColor = System.Drawing.Color.White
        Me.lbl_Score_2.Location = New System.Drawing.Point(88, 88)
        Me.lbl_Score_2.Name = "lbl_Score_2"
        Me.lbl_Score_2.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Score_2.TabIndex = 7
        Me.lbl_Score_2.Text = "0"
        Me.lbl_Score_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Name_2
        '
        Me.lbl_Name_2.ForeColor = System.Drawing.Color.White
        Me.lbl_Name_2.Location = New System.Drawing.Point(196, 88)
        Me.lbl_Name_2.Name = "lbl_Name_2"
        Me.lbl_Name_2.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Name_2.TabIndex = 8
        Me.lbl_Name_2.Text = ""
        '
        'lbl_3
        '
        Me.lbl_3.ForeColor = System.Drawing.Color.White
        Me.lbl_3.Location = New System.Drawing.Point(56, 112)
        Me.lbl_3.Name = "lbl_3"
        Me.lbl_3.Size = New System.Drawing.Size(24, 16)
        Me.lbl_3.TabIndex = 9
        Me.lbl_3.Text = "3"
        Me.lbl_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Score_3
        '
        Me.lbl_Score_3.ForeColor = System.Drawing.Color.White
        Me.lbl_Score_3.Location = New System.Drawing.Point(88, 112)
        Me.lbl_Score_3.Name = "lbl_Score_3"
        Me.lbl_Score_3.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Score_3.TabIndex = 10
        Me.lbl_Score_3.Text = "0"
        Me.lbl_Score_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Name_3
        '
        Me.lbl_Name_3.ForeColor = System.Drawing.Color.White
        Me.lbl_Name_3.Location = New System.Drawing.Point(196, 112)
        Me.lbl_Name_3.Name = "lbl_Name_3"
        Me.lbl_Name_3.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Name_3.TabIndex = 11
        Me.lbl_Name_3.Text = ""
        '
        'lbl_4
        '
        Me.lbl_4.ForeColor = System.Drawing.Color.White
        Me.lbl_4.Location = New System.Drawing.Point(56, 136)
        Me.lbl_4.Name = "lbl_4"
        Me.lbl_4.Size = New System.Drawing.Size(24, 16)
        Me.lbl_4.TabIndex = 12
        Me.lbl_4.Text = "4"
        Me.lbl_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Score_4
        '
        Me.lbl_Score_4.ForeColor = System.Drawing.Color.White
        Me.lbl_Score_4.Location = New System.Drawing.Point(88, 136)
        Me.lbl_Score_4.Name = "lbl_Score_4"
        Me.lbl_Score_4.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Score_4.TabIndex = 13
        Me.lbl_Score_4.Text = "0"
        Me.lbl_Score_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Name_4
        '
        Me.lbl_Name_4.ForeColor = System.Drawing.Color.White
        Me.lbl_Name_4.Location = New System.Drawing.Point(196, 136)
        Me.lbl_Name_4.Name = "lbl_Name_4"
        Me.lbl_Name_4.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Name_4.TabIndex = 14
        Me.lbl_Name_4.Text = ""
        '
        'lbl_5
        '
        Me.lbl_5.ForeColor = System.Drawing.Color.White
        Me.lbl_5.Location = New System.Drawing.Point(56, 160)
        Me.lbl_5.Name = "lbl_5"
        Me.lbl_5.Size = New System.Drawing.Size(24, 16)
        Me.lbl_5.TabIndex = 15
        Me.lbl_5.Text = "5"
        Me.lbl_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Score_5
        '
        Me.lbl_Score_5.ForeColor = System.Drawing.Color.White
        Me.lbl_Score_5.Location = New System.Drawing.Point(88, 160)
        Me.lbl_Score_5.Name = "lbl_Score_5"
        Me.lbl_Score_5.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Score_5.TabIndex = 16
        Me.lbl_Score_5.Text = "0"
        Me.lbl_Score_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Name_5
        '
        Me.lbl_Name_5.ForeColor = System.Drawing.Color.White
        Me.lbl_Name_5.Location = New System.Drawing.Point(196, 160)
        Me.lbl_Name_5.Name = "lbl_Name_5"
        Me.lbl_Name_5.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Name_5.TabIndex = 17
        Me.lbl_Name_5.Text = ""
        '
        'lbl_6
        '
        Me.lbl_6.ForeColor = System.Drawing.Color.White
        Me.lbl_6.Location = New System.Drawing.Point(56, 184)
        Me.lbl_6.Name = "lbl_6"
        Me.lbl_6.Size = New System.Drawing.Size(24, 16)
        Me.lbl_6.TabIndex = 18
        Me.lbl_6.Text = "6"
        Me.lbl_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Score_6
        '
        Me.lbl_Score_6.ForeColor = System.Drawing.Color.White
        Me.lbl_Score_6.Location = New System.Drawing.Point(88, 184)
        Me.lbl_Score_6.Name = "lbl_Score_6"
        Me.lbl_Score_6.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Score_6.TabIndex = 19
        Me.lbl_Score_6.Text = "0"
        Me.lbl_Score_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Name_6
        '
        Me.lbl_Name_6.ForeColor = System.Drawing.Color.White
        Me.lbl_Name_6.Location = New System.Drawing.Point(196, 184)
        Me.lbl_Name_6.Name = "lbl_Name_6"
        Me.lbl_Name_6.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Name_6.TabIndex = 20
        Me.lbl_Name_6.Text = ""
        '
        'lbl_7
        '
        Me.lbl_7.ForeColor = System.Drawing.Color.White
        Me.lbl_7.Location = New System.Drawing.Point(56, 208)
        Me.lbl_7.Name = "lbl_7"
        Me.lbl_7.Size = New System.Drawing.Size(24, 16)
        Me.lbl_7.TabIndex = 21
        Me.lbl_7.Text = "7"
        Me.lbl_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Score_7
        '
        Me.lbl_Score_7.ForeColor = System.Drawing.Color.White
        Me.lbl_Score_7.Location = New System.Drawing.Point(88, 208)
        Me.lbl_Score_7.Name = "lbl_Score_7"
        Me.lbl_Score_7.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Score_7.TabIndex = 22
        Me.lbl_Score_7.Text = "0"
        Me.lbl_Score_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Name_7
        '
        Me.lbl_Name_7.ForeColor = System.Drawing.Color.White
        Me.lbl_Name_7.Location = New System.Drawing.Point(196, 208)
        Me.lbl_Name_7.Name = "lbl_Name_7"
        Me.lbl_Name_7.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Name_7.TabIndex = 23
        Me.lbl_Name_7.Text = ""
        '
        'lbl_8
        '
        Me.lbl_8.ForeColor = System.Drawing.Color.White
        Me.lbl_8.Location = New System.Drawing.Point(56, 232)
        Me.lbl_8.Name = "lbl_8"
        Me.lbl_8.Size = New System.Drawing.Size(24, 16)
        Me.lbl_8.TabIndex = 24
        Me.lbl_8.Text = "8"
        Me.lbl_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Score_8
        '
        Me.lbl_Score_8.ForeColor = System.Drawing.Color.White
        Me.lbl_Score_8.Location = New System.Drawing.Point(88, 232)
        Me.lbl_Score_8.Name = "lbl_Score_8"
        Me.lbl_Score_8.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Score_8.TabIndex = 25
        Me.lbl_Score_8.Text = "0"
        Me.lbl_Score_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Name_8
        '
        Me.lbl_Name_8.ForeColor = System.Drawing.Color.White
        Me.lbl_Name_8.Location = New System.Drawing.Point(196, 232)
        Me.lbl_Name_8.Name = "lbl_Name_8"
        Me.lbl_Name_8.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Name_8.TabIndex = 26
        Me.lbl_Name_8.Text = ""
        '
        'lbl_9
        '
        Me.lbl_9.ForeColor = System.Drawing.Color.White
        Me.lbl_9.Location = New System.Drawing.Point(56, 256)
        Me.lbl_9.Name = "lbl_9"
        Me.lbl_9.Size = New System.Drawing.Size(24, 16)
        Me.lbl_9.TabIndex = 27
        Me.lbl_9.Text = "9"
        Me.lbl_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Score_9
        '
        Me.lbl_Score_9.ForeColor = System.Drawing.Color.White
        Me.lbl_Score_9.Location = New System.Drawing.Point(88, 256)
        Me.lbl_Score_9.Name = "lbl_Score_9"
        Me.lbl_Score_9.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Score_9.TabIndex = 28
        Me.lbl_Score_9.Text = "0"
        Me.lbl_Score_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Name_9
        '
        Me.lbl_Name_9.ForeColor = System.Drawing.Color.White
        Me.lbl_Name_9.Location = New System.Drawing.Point(196, 256)
        Me.lbl_Name_9.Name = "lbl_Name_9"
        Me.lbl_Name_9.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Name_9.TabIndex = 29
        Me.lbl_Name_9.Text = ""
        '
        'lbl_10
        '
        Me.lbl_10.ForeColor = System.Drawing.Color.White
        Me.lbl_10.Location = New System.Drawing.Point(56, 280)
        Me.lbl_10.Name = "lbl_10"
        Me.lbl_10.Size = New System.Drawing.Size(24, 16)
        Me.lbl_10.TabIndex = 30
        Me.lbl_10.Text = "10"
        Me.lbl_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Score_10
        '
        Me.lbl_Score_10.ForeColor = System.Drawing.Color.White
        Me.lbl_Score_10.Location = New System.Drawing.Point(88, 280)
        Me.lbl_Score_10.Name = "lbl_Score_10"
        Me.lbl_Score_10.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Score_10.TabIndex = 31
        Me.lbl_Score_10.Text = "0"
        Me.lbl_Score_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Name_10
        '
        Me.lbl_Name_10.ForeColor = System.Drawing.Color.White
        Me.lbl_Name_10.Location = New System.Drawing.Point(196, 280)
        Me.lbl_Name_10.Name = "lbl_Name_10"
        Me.lbl_Name_10.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Name_10.TabIndex = 32
        Me.lbl_Name_10.Text = ""
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Close.Location = New System.Drawing.Point(162, 312)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.TabIndex = 33
        Me.btn_Close.Text = "Close"
        '
        'timer_WAV
        '
        Me.timer_WAV.Interval = 500
        '
        'frm_Scores
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btn_Close
        Me.ClientSize = New System.Drawing.Size(400, 348)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_Close, Me.lbl_Name_10, Me.lbl_Score_10, Me.lbl_10, Me.lbl_Name_9, Me.lbl_Score_9, Me.lbl_9, Me.lbl_Name_8, Me.lbl_Score_8, Me.lbl_8, Me.lbl_Name_7, Me.lbl_Score_7, Me.lbl_7, Me.lbl_Name_6, Me.lbl_Score_6, Me.lbl_6, Me.lbl_Name_5, Me.lbl_Score_5, Me.lbl_5, Me.lbl_Name_4, Me.lbl_Score_4, Me.lbl_4, Me.lbl_Name_3, Me.lbl_Score_3, Me.lbl_3, Me.lbl_Name_2, Me.lbl_Score_2, Me.lbl_2, Me.lbl_Name_1, Me.lbl_Score_1, Me.lbl_1, Me.pic_R_Pulsar, Me.pic_L_Pulsar, Me.pic_Top10Scores})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_Scores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Top 10 Scores"
        Me.ResumeLayout(False)

    End Sub
End Class
