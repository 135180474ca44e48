<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Programmers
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_Programmers))
        Me.btn_Website = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.lbl_Offer = New System.Windows.Forms.Label
        Me.lbl_O_1 = New System.Windows.Forms.Label
        Me.lbl_O_1B = New System.Windows.Forms.Label
        Me.lbl_O_1A = New System.Windows.Forms.Label
        Me.lbl_O_2 = New System.Windows.Forms.Label
        Me.lbl_O_2B = New System.Windows.Forms.Label
        Me.lbl_O_2A = New System.Windows.Forms.Label
        Me.lbl_Info_1 = New System.Windows.Forms.Label
        Me.lbl_Info_2 = New System.Windows.Forms.Label
        Me.lbl_Info_3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btn_Website
        '
        Me.btn_Website.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Website.Location = New System.Drawing.Point(68, 216)
        Me.btn_Website.Name = "btn_Website"
        Me.btn_Website.TabIndex = 0
        Me.btn_Website.Text = "Website"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Location = New System.Drawing.Point(164, 216)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.TabIndex = 1
        Me.btn_Cancel.Text = "Cancel"
        '
        'lbl_Offer
        '
        Me.lbl_Offer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Offer.ForeColor = System.Drawing.Color.Red
        Me.lbl_Offer.Location = New System.Drawing.Point(9, 8)
        Me.lbl_Offer.Name = "lbl_Offer"
        Me.lbl_Offer.Size = New System.Drawing.Size(288, 16)
        Me.lbl_Offer.TabIndex = 2
        Me.lbl_Offer.Text = "Software Developers - Unbelievable Offer!"
        Me.lbl_Offer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_O_1
        '
        Me.lbl_O_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_O_1.Location = New System.Drawing.Point(25, 32)
        Me.lbl_O_1.Name = "lbl_O_1"
        Me.lbl_O_1.Size = New System.Drawing.Size(256, 16)
        Me.lbl_O_1.TabIndex = 3
        Me.lbl_O_1.Text = "4  Available Decks of Cards for Your Programs"
        Me.lbl_O_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_O_1B
        '
        Me.lbl_O_1B.Location = New System.Drawing.Point(25, 64)
        Me.lbl_O_1B.Name = "lbl_O_1B"
        Me.lbl_O_1B.Size = New System.Drawing.Size(256, 16)
        Me.lbl_O_1B.TabIndex = 4
        Me.lbl_O_1B.Text = "(Hand Drawn and Royalty Free)"
        Me.lbl_O_1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_O_1A
        '
        Me.lbl_O_1A.Location = New System.Drawing.Point(25, 48)
        Me.lbl_O_1A.Name = "lbl_O_1A"
        Me.lbl_O_1A.Size = New System.Drawing.Size(256, 16)
        Me.lbl_O_1A.TabIndex = 5
        Me.lbl_O_1A.Text = "Delivered as Individual Bitmap Images"
        Me.lbl_O_1A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_O_2
        '
        Me.lbl_O_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_O_2.Location = New System.Drawing.Point(26, 96)
        Me.lbl_O_2.Name = "lbl_O_2"
        Me.lbl_O_2.Size = New System.Drawing.Size(256, 16)
        Me.lbl_O_2.TabIndex = 6
        Me.lbl_O_2.Text = "Registration Key Program and VB.Net Code"
        Me.lbl_O_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_O_2B
        '
        Me.lbl_O_2B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_O_2B.ForeColor = System.Drawing.Color.Black
        Me.lbl_O_2B.Location = New System.Drawing.Point(25, 128)
        Me.lbl_O_2B.Name = "lbl_O_2B"
        Me.lbl_O_2B.Size = New System.Drawing.Size(256, 16)
        Me.lbl_O_2B.TabIndex = 7
        Me.lbl_O_2B.Text = "(Incredibly Priced)"
        Me.lbl_O_2B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_O_2A
        '
        Me.lbl_O_2A.Location = New System.Drawing.Point(26, 112)
        Me.lbl_O_2A.Name = "lbl_O_2A"
        Me.lbl_O_2A.Size = New System.Drawing.Size(256, 16)
        Me.lbl_O_2A.TabIndex = 8
        Me.lbl_O_2A.Text = """Save Countless Hours of Design Time"""
        Me.lbl_O_2A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Info_1
        '
        Me.lbl_Info_1.Location = New System.Drawing.Point(24, 160)
        Me.lbl_Info_1.Name = "lbl_Info_1"
        Me.lbl_Info_1.Size = New System.Drawing.Size(280, 16)
        Me.lbl_Info_1.TabIndex = 9
        Me.lbl_Info_1.Text = "For additional information, click on the Website button"
        Me.lbl_Info_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info_2
        '
        Me.lbl_Info_2.Location = New System.Drawing.Point(24, 176)
        Me.lbl_Info_2.Name = "lbl_Info_2"
        Me.lbl_Info_2.Size = New System.Drawing.Size(280, 16)
        Me.lbl_Info_2.TabIndex = 10
        Me.lbl_Info_2.Text = "and you will be immediately directed to the website of"
        Me.lbl_Info_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info_3
        '
        Me.lbl_Info_3.Location = New System.Drawing.Point(24, 192)
        Me.lbl_Info_3.Name = "lbl_Info_3"
        Me.lbl_Info_3.Size = New System.Drawing.Size(280, 16)
        Me.lbl_Info_3.TabIndex = 11
        Me.lbl_Info_3.Text = "FenvaVik Software. Thank you for your interest."
        Me.lbl_Info_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Programmers
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(306, 248)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_Info_3, Me.lbl_Info_2, Me.lbl_Info_1, Me.lbl_O_2A, Me.lbl_O_2B, Me.lbl_O_2, Me.lbl_O_1A, Me.lbl_O_1B, Me.lbl_O_1, Me.lbl_Offer, Me.btn_Cancel, Me.btn_Website})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Programmers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fantastic Prices"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_Info_3 As System.Windows.Forms.Label
    Friend WithEvents btn_Website As System.Windows.Forms.Button
    Friend WithEvents lbl_Offer As System.Windows.Forms.Label
    Friend WithEvents lbl_O_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Info_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_O_1B As System.Windows.Forms.Label
    Friend WithEvents lbl_O_1A As System.Windows.Forms.Label
    Friend WithEvents lbl_O_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Info_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_O_2B As System.Windows.Forms.Label
    Friend WithEvents lbl_O_2A As System.Windows.Forms.Label
End Class
