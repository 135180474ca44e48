<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_RegKeyID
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_RegKeyID))
        Me.txt_Name = New System.Windows.Forms.TextBox
        Me.lbl_Line1 = New System.Windows.Forms.Label
        Me.lbl_Line2 = New System.Windows.Forms.Label
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.lbl_KeyID = New System.Windows.Forms.Label
        Me.txt_KeyID = New System.Windows.Forms.TextBox
        Me.btn_Confirm = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.lbl_Name_CS = New System.Windows.Forms.Label
        Me.lbl_KeyID_CS = New System.Windows.Forms.Label
        Me.btn_Clear = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txt_Name
        '
        Me.txt_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Name.Location = New System.Drawing.Point(64, 56)
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.Size = New System.Drawing.Size(288, 22)
        Me.txt_Name.TabIndex = 0
        Me.txt_Name.Text = ""
        '
        'lbl_Line1
        '
        Me.lbl_Line1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Line1.Location = New System.Drawing.Point(72, 8)
        Me.lbl_Line1.Name = "lbl_Line1"
        Me.lbl_Line1.Size = New System.Drawing.Size(248, 16)
        Me.lbl_Line1.TabIndex = 1
        Me.lbl_Line1.Text = "To Complete the Registration Process"
        Me.lbl_Line1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Line2
        '
        Me.lbl_Line2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Line2.Location = New System.Drawing.Point(72, 29)
        Me.lbl_Line2.Name = "lbl_Line2"
        Me.lbl_Line2.Size = New System.Drawing.Size(248, 16)
        Me.lbl_Line2.TabIndex = 2
        Me.lbl_Line2.Text = "Please Enter the Following Information"
        Me.lbl_Line2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Name
        '
        Me.lbl_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Name.ForeColor = System.Drawing.Color.Black
        Me.lbl_Name.Location = New System.Drawing.Point(8, 56)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(56, 24)
        Me.lbl_Name.TabIndex = 3
        Me.lbl_Name.Text = "Name:"
        Me.lbl_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_KeyID
        '
        Me.lbl_KeyID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_KeyID.ForeColor = System.Drawing.Color.Black
        Me.lbl_KeyID.Location = New System.Drawing.Point(8, 104)
        Me.lbl_KeyID.Name = "lbl_KeyID"
        Me.lbl_KeyID.Size = New System.Drawing.Size(56, 24)
        Me.lbl_KeyID.TabIndex = 4
        Me.lbl_KeyID.Text = "Key ID:"
        Me.lbl_KeyID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_KeyID
        '
        Me.txt_KeyID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_KeyID.Location = New System.Drawing.Point(64, 104)
        Me.txt_KeyID.Name = "txt_KeyID"
        Me.txt_KeyID.Size = New System.Drawing.Size(288, 22)
        Me.txt_KeyID.TabIndex = 2
        Me.txt_KeyID.Text = ""
        '
        'btn_Confirm
        '
        Me.btn_Confirm.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Confirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Confirm.Location = New System.Drawing.Point(168, 152)
        Me.btn_Confirm.Name = "btn_Confirm"
        Me.btn_Confirm.TabIndex = 4
        Me.btn_Confirm.Text = "Confirm"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Location = New System.Drawing.Point(272, 152)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.TabIndex = 3
        Me.btn_Cancel.Text = "Cancel"
        '
        'lbl_Name_CS
        '
        Me.lbl_Name_CS.ForeColor = System.Drawing.Color.Red
        Me.lbl_Name_CS.Location = New System.Drawing.Point(64, 80)
        Me.lbl_Name_CS.Name = "lbl_Name_CS"
        Me.lbl_Name_CS.Size = New System.Drawing.Size(296, 16)
        Me.lbl_Name_CS.TabIndex = 8
        Me.lbl_Name_CS.Text = "Case Sensitive: Please copy and paste from confirmation."
        '
        'lbl_KeyID_CS
        '
        Me.lbl_KeyID_CS.ForeColor = System.Drawing.Color.Red
        Me.lbl_KeyID_CS.Location = New System.Drawing.Point(64, 128)
        Me.lbl_KeyID_CS.Name = "lbl_KeyID_CS"
        Me.lbl_KeyID_CS.Size = New System.Drawing.Size(296, 16)
        Me.lbl_KeyID_CS.TabIndex = 9
        Me.lbl_KeyID_CS.Text = "Case Sensitive: Please copy and paste from confirmation."
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Clear.Location = New System.Drawing.Point(64, 152)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.TabIndex = 5
        Me.btn_Clear.Text = "Clear"
        '
        'frm_RegKeyID
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(370, 184)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_Clear, Me.lbl_KeyID_CS, Me.lbl_Name_CS, Me.btn_Cancel, Me.btn_Confirm, Me.txt_KeyID, Me.lbl_KeyID, Me.lbl_Name, Me.lbl_Line2, Me.lbl_Line1, Me.txt_Name})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_RegKeyID"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Confirm Registration"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_KeyID As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Line1 As System.Windows.Forms.Label
    Friend WithEvents txt_Name As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Line2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents lbl_KeyID As System.Windows.Forms.Label
    Friend WithEvents btn_Confirm As System.Windows.Forms.Button
    Friend WithEvents lbl_KeyID_CS As System.Windows.Forms.Label
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    Friend WithEvents lbl_Name_CS As System.Windows.Forms.Label
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button

End Class
