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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_Recap))
        Me.pic_Recap = New System.Windows.Forms.PictureBox
        Me.pic_Juggler = New System.Windows.Forms.PictureBox
        Me.lbl_Time = New System.Windows.Forms.Label
        Me.lbl_ElapsedTime = New System.Windows.Forms.Label
        Me.lbl_CardNum = New System.Windows.Forms.Label
        Me.lbl_CardsRemoved = New System.Windows.Forms.Label
        Me.lbl_Num_CardsRemoved = New System.Windows.Forms.Label
        Me.lbl_DeckNum = New System.Windows.Forms.Label
        Me.lbl_RemainingDeckCards = New System.Windows.Forms.Label
        Me.lbl_Num_DeckCards = New System.Windows.Forms.Label
        Me.lbl_Subtotal = New System.Windows.Forms.Label
        Me.lbl_Num_Subtotal = New System.Windows.Forms.Label
        Me.lbl_BonusPoints = New System.Windows.Forms.Label
        Me.lbl_Num_Percent = New System.Windows.Forms.Label
        Me.lbl_Num_BonusPoints = New System.Windows.Forms.Label
        Me.lbl_TotalPoints = New System.Windows.Forms.Label
        Me.lbl_Num_TotalPoints = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.timer_WAV = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'pic_Recap
        '
        Me.pic_Recap.Image = CType(resources.GetObject("pic_Recap.Image"), System.Drawing.Image)
        Me.pic_Recap.Location = New System.Drawing.Point(8, 8)
        Me.pic_Recap.Name = "pic_Recap"
        Me.pic_Recap.Size = New System.Drawing.Size(300, 48)
        Me.pic_Recap.TabIndex = 0
        Me.pic_Recap.TabStop = False
        '
        'pic_Juggler
        '
        Me.pic_Juggler.Image = CType(resources.GetObject("pic_Juggler.Image"), System.Drawing.Image)
        Me.pic_Juggler.Location = New System.Drawing.Point(316, 8)
        Me.pic_Juggler.Name = "pic_Juggler"
        Me.pic_Juggler.Size = New System.Drawing.Size(64, 64)
        Me.pic_Juggler.TabIndex = 1
        Me.pic_Juggler.TabStop = False
        '
        'lbl_Time
        '
        Me.lbl_Time.Location = New System.Drawing.Point(56, 80)
        Me.lbl_Time.Name = "lbl_Time"
        Me.lbl_Time.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Time.TabIndex = 2
        Me.lbl_Time.Text = "Elapsed Time"
        '
        'lbl_ElapsedTime
        '
        Me.lbl_ElapsedTime.Location = New System.Drawing.Point(232, 80)
        Me.lbl_ElapsedTime.Name = "lbl_ElapsedTime"
        Me.lbl_ElapsedTime.Size = New System.Drawing.Size(120, 16)
        Me.lbl_ElapsedTime.TabIndex = 3
        Me.lbl_ElapsedTime.Text = "00:00"
        Me.lbl_ElapsedTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_CardNum
        '
        Me.lbl_CardNum.Location = New System.Drawing.Point(16, 104)
        Me.lbl_CardNum.Name = "lbl_CardNum"
        Me.lbl_CardNum.Size = New System.Drawing.Size(32, 16)
        Me.lbl_CardNum.TabIndex = 4
        Me.lbl_CardNum.Text = "0"
        Me.lbl_CardNum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_CardsRemoved
        '
        Me.lbl_CardsRemoved.Location = New System.Drawing.Point(56, 104)
        Me.lbl_CardsRemoved.Name = "lbl_CardsRemoved"
        Me.lbl_CardsRemoved.Size = New System.Drawing.Size(150, 16)
        Me.lbl_CardsRemoved.TabIndex = 5
        Me.lbl_CardsRemoved.Text = "Cards Removed"
        '
        'lbl_Num_CardsRemoved
        '
        Me.lbl_Num_CardsRemoved.Location = New System.Drawing.Point(232, 104)
        Me.lbl_Num_CardsRemoved.Name = "lbl_Num_CardsRemoved"
        Me.lbl_Num_CardsRemoved.Size = New System.Drawing.Size(120, 16)
        Me.lbl_Num_CardsRemoved.TabIndex = 6
        Me.lbl_Num_CardsRemoved.Text = "0,000"
        Me.lbl_Num_CardsRemoved.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_DeckNum
        '
        Me.lbl_DeckNum.Location = New System.Drawing.Point(16, 128)
        Me.lbl_DeckNum.Name = "lbl_DeckNum"
        Me.lbl_DeckNum.Size = New System.Drawing.Size(32, 16)
        Me.lbl_DeckNum.TabIndex = 7
        Me.lbl_DeckNum.Text = "0"
        Me.lbl_DeckNum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_RemainingDeckCards
        '
        Me.lbl_RemainingDeckCards.Location = New System.Drawing.Point(56, 128)
        Me.lbl_RemainingDeckCards.Name = "lbl_RemainingDeckCards"
        Me.lbl_RemainingDeckCards.Size = New System.Drawing.Size(170, 16)
        Me.lbl_RemainingDeckCards.TabIndex = 8
        Me.lbl_RemainingDeckCards.Text = "Remaining Deck Cards"
        '
        'lbl_Num_DeckCards
        '
        Me.lbl_Num_DeckCards.Location = New System.Drawing.Point(232, 128)
        Me.lbl_Num_DeckCards.Name = "lbl_Num_DeckCards"
        Me.lbl_Num_DeckCards.Size = New System.Drawing.Size(120, 16)
        Me.lbl_Num_DeckCards.TabIndex = 9
        Me.lbl_Num_DeckCards.Text = "0"
        Me.lbl_Num_DeckCards.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Subtotal
        '
        Me.lbl_Subtotal.Location = New System.Drawing.Point(56, 152)
        Me.lbl_Subtotal.Name = "lbl_Subtotal"
        Me.lbl_Subtotal.Size = New System.Drawing.Size(150, 16)
        Me.lbl_Subtotal.TabIndex = 10
        Me.lbl_Subtotal.Text = "Subtotal"
        '
        'lbl_Num_Subtotal
        '
        Me.lbl_Num_Subtotal.Location = New System.Drawing.Point(232, 152)
        Me.lbl_Num_Subtotal.Name = "lbl_Num_Subtotal"
        Me.lbl_Num_Subtotal.Size = New System.Drawing.Size(120, 16)
        Me.lbl_Num_Subtotal.TabIndex = 11
        Me.lbl_Num_Subtotal.Text = "0,000"
        Me.lbl_Num_Subtotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_BonusPoints
        '
        Me.lbl_BonusPoints.Location = New System.Drawing.Point(56, 176)
        Me.lbl_BonusPoints.Name = "lbl_BonusPoints"
        Me.lbl_BonusPoints.Size = New System.Drawing.Size(100, 16)
        Me.lbl_BonusPoints.TabIndex = 12
        Me.lbl_BonusPoints.Text = "Bonus Points"
        '
        'lbl_Num_Percent
        '
        Me.lbl_Num_Percent.Location = New System.Drawing.Point(160, 176)
        Me.lbl_Num_Percent.Name = "lbl_Num_Percent"
        Me.lbl_Num_Percent.Size = New System.Drawing.Size(64, 16)
        Me.lbl_Num_Percent.TabIndex = 13
        Me.lbl_Num_Percent.Text = "(0%)"
        '
        'lbl_Num_BonusPoints
        '
        Me.lbl_Num_BonusPoints.Location = New System.Drawing.Point(232, 176)
        Me.lbl_Num_BonusPoints.Name = "lbl_Num_BonusPoints"
        Me.lbl_Num_BonusPoints.Size = New System.Drawing.Size(120, 16)
        Me.lbl_Num_BonusPoints.TabIndex = 14
        Me.lbl_Num_BonusPoints.Text = "0,000"
        Me.lbl_Num_BonusPoints.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_TotalPoints
        '
        Me.lbl_TotalPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TotalPoints.Location = New System.Drawing.Point(56, 200)
        Me.lbl_TotalPoints.Name = "lbl_TotalPoints"
        Me.lbl_TotalPoints.Size = New System.Drawing.Size(150, 16)
        Me.lbl_TotalPoints.TabIndex = 15
        Me.lbl_TotalPoints.Text = "Total Points"
        '
        'lbl_Num_TotalPoints
        '
        Me.lbl_Num_TotalPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num_TotalPoints.Location = New System.Drawing.Point(232, 200)
        Me.lbl_Num_TotalPoints.Name = "lbl_Num_TotalPoints"
        Me.lbl_Num_TotalPoints.Size = New System.Drawing.Size(120, 16)
        Me.lbl_Num_TotalPoints.TabIndex = 16
        Me.lbl_Num_TotalPoints.Text = "0,000"
        Me.lbl_Num_TotalPoints.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Close.Location = New System.Drawing.Point(156, 232)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.TabIndex = 17
        Me.btn_Close.Text = "Close"
        '
        'timer_WAV
        '
        Me.timer_WAV.Interval = 500
        '
        'frm_Recap
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.CancelButton = Me.btn_Close
        Me.ClientSize = New System.Drawing.Size(388, 268)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_Close, Me.lbl_Num_TotalPoints, Me.lbl_TotalPoints, Me.lbl_Num_BonusPoints, Me.lbl_Num_Percent, Me.lbl_BonusPoints, Me.lbl_Num_Subtotal, Me.lbl_Subtotal, Me.lbl_Num_DeckCards, Me.lbl_RemainingDeckCards, Me.lbl_DeckNum, Me.lbl_Num_CardsRemoved, Me.lbl_CardsRemoved, Me.lbl_CardNum, Me.lbl_ElapsedTime, Me.lbl_Time, Me.pic_Juggler, Me.pic_Recap})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_Recap"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Game Recap"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
