Option Strict Off
Option Explicit On
Partial Class frm_Browser_Setup
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents lbl_Instructions As System.Windows.Forms.Label
	Friend WithEvents lbl_Instr_1 As System.Windows.Forms.Label
	Friend WithEvents lbl_Instr_2 As System.Windows.Forms.Label
	Friend WithEvents lbl_Instr_3 As System.Windows.Forms.Label
	Friend WithEvents lbl_Instr_4 As System.Windows.Forms.Label
	Friend WithEvents lbl_Instr_5 As System.Windows.Forms.Label
	Friend WithEvents lbl_Instr_6 As System.Windows.Forms.Label
	Friend WithEvents btn_OK As System.Windows.Forms.Button
	Friend WithEvents lbl_Instr_7 As System.Windows.Forms.Label
	Friend WithEvents lbl_Enter As System.Windows.Forms.Label
	Friend WithEvents txt_Target As System.Windows.Forms.TextBox
	Friend WithEvents btn_Clear As System.Windows.Forms.Button
	Friend WithEvents btn_Cancel As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_Browser_Setup))
		Me.lbl_Instructions = New System.Windows.Forms.Label
		Me.lbl_Instr_1 = New System.Windows.Forms.Label
		Me.lbl_Instr_2 = New System.Windows.Forms.Label
		Me.lbl_Instr_3 = New System.Windows.Forms.Label
		Me.lbl_Instr_4 = New System.Windows.Forms.Label
		Me.lbl_Instr_5 = New System.Windows.Forms.Label
		Me.lbl_Instr_6 = New System.Windows.Forms.Label
		Me.lbl_Instr_7 = New System.Windows.Forms.Label
		Me.lbl_Enter = New System.Windows.Forms.Label
		Me.txt_Target = New System.Windows.Forms.TextBox
		Me.btn_OK = New System.Windows.Forms.Button
		Me.btn_Cancel = New System.Windows.Forms.Button
		Me.btn_Clear = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'lbl_Instructions
		'
		Me.lbl_Instructions.Location = New System.Drawing.Point(8, 8)
		Me.lbl_Instructions.Name = "lbl_Instructions"
		Me.lbl_Instructions.Size = New System.Drawing.Size(368, 40)
		Me.lbl_Instructions.TabIndex = 0
		Me.lbl_Instructions.Text = "Internet Explorer is the default browser for this program. In the event that you " & _
			"want a different browser assigned as the default browser, or Internet Explorer wi" & _
			"ll not start properly... please follow these simple instructions."
		'
		'lbl_Instr_1
		'
		Me.lbl_Instr_1.Location = New System.Drawing.Point(16, 56)
		Me.lbl_Instr_1.Name = "lbl_Instr_1"
		Me.lbl_Instr_1.Size = New System.Drawing.Size(360, 16)
		Me.lbl_Instr_1.TabIndex = 1
		Me.lbl_Instr_1.Text = "1. Right click on your browser's icon located on your desktop."
		Me.lbl_Instr_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbl_Instr_2
		'
		Me.lbl_Instr_2.Location = New System.Drawing.Point(16, 72)
		Me.lbl_Instr_2.Name = "lbl_Instr_2"
		Me.lbl_Instr_2.Size = New System.Drawing.Size(360, 16)
		Me.lbl_Instr_2.TabIndex = 2
		Me.lbl_Instr_2.Text = "2. Select the Properties option."
		Me.lbl_Instr_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbl_Instr_3
		'
		Me.lbl_Instr_3.Location = New System.Drawing.Point(16, 88)
		Me.lbl_Instr_3.Name = "lbl_Instr_3"
		Me.lbl_Instr_3.Size = New System.Drawing.Size(360, 16)
		Me.lbl_Instr_3.TabIndex = 3
		Me.lbl_Instr_3.Text = "3. If the Target (path) is not highlighted, do so at this time."
		Me.lbl_Instr_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbl_Instr_4
		'
		Me.lbl_Instr_4.Location = New System.Drawing.Point(16, 104)
		Me.lbl_Instr_4.Name = "lbl_Instr_4"
		Me.lbl_Instr_4.Size = New System.Drawing.Size(360, 16)
		Me.lbl_Instr_4.TabIndex = 4
		Me.lbl_Instr_4.Text = "4. Press Ctrl+C keys to copy the highlighted Target."
		Me.lbl_Instr_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbl_Instr_5
		'
		Me.lbl_Instr_5.Location = New System.Drawing.Point(16, 120)
		Me.lbl_Instr_5.Name = "lbl_Instr_5"
		Me.lbl_Instr_5.Size = New System.Drawing.Size(360, 16)
		Me.lbl_Instr_5.TabIndex = 5
		Me.lbl_Instr_5.Text = "5. Close the Properties window by clicking on Cancel."
		Me.lbl_Instr_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbl_Instr_6
		'
		Me.lbl_Instr_6.Location = New System.Drawing.Point(16, 136)
		Me.lbl_Instr_6.Name = "lbl_Instr_6"
		Me.lbl_Instr_6.Size = New System.Drawing.Size(360, 16)
		Me.lbl_Instr_6.TabIndex = 6
		Me.lbl_Instr_6.Text = "6. Click on the Text Box below  to enter Target information."
		Me.lbl_Instr_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbl_Instr_7
		'
		Me.lbl_Instr_7.Location = New System.Drawing.Point(16, 152)
		Me.lbl_Instr_7.Name = "lbl_Instr_7"
		Me.lbl_Instr_7.Size = New System.Drawing.Size(360, 16)
		Me.lbl_Instr_7.TabIndex = 7
		Me.lbl_Instr_7.Text = "7. Press Ctrl+V keys to paste the correct path to your browser."
		Me.lbl_Instr_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbl_Enter
		'
		Me.lbl_Enter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Enter.ForeColor = System.Drawing.Color.Black
		Me.lbl_Enter.Location = New System.Drawing.Point(13, 176)
		Me.lbl_Enter.Name = "lbl_Enter"
		Me.lbl_Enter.Size = New System.Drawing.Size(360, 16)
		Me.lbl_Enter.TabIndex = 8
		Me.lbl_Enter.Text = "Enter Target Information Here"
		Me.lbl_Enter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txt_Target
		'
		Me.txt_Target.Location = New System.Drawing.Point(33, 192)
		Me.txt_Target.Name = "txt_Target"
		Me.txt_Target.Size = New System.Drawing.Size(320, 20)
		Me.txt_Target.TabIndex = 9
		Me.txt_Target.TabStop = False
		Me.txt_Target.Text = ""
		'
		'btn_OK
		'
		Me.btn_OK.BackColor = System.Drawing.Color.Gainsboro
		Me.btn_OK.Location = New System.Drawing.Point(156, 224)
		Me.btn_OK.Name = "btn_OK"
		Me.btn_OK.TabIndex = 11
		Me.btn_OK.Text = "OK"
		'
		'btn_Cancel
		'
		Me.btn_Cancel.BackColor = System.Drawing.Color.Gainsboro
		Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btn_Cancel.Location = New System.Drawing.Point(252, 224)
		Me.btn_Cancel.Name = "btn_Cancel"
		Me.btn_Cancel.TabIndex = 10
		Me.btn_Cancel.Text = "Cancel"
		'
		'btn_Clear
		'
		Me.btn_Clear.BackColor = System.Drawing.Color.Gainsboro
		Me.btn_Clear.Location = New System.Drawing.Point(60, 224)
		Me.btn_Clear.Name = "btn_Clear"
		Me.btn_Clear.TabIndex = 12
		Me.btn_Clear.Text = "Clear"
		'
		'frm_Browser_Setup
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.LightGray
		Me.CancelButton = Me.btn_Cancel
		Me.ClientSize = New System.Drawing.Size(386, 256)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_Clear, Me.btn_Cancel, Me.btn_OK, Me.txt_Target, Me.lbl_Enter, Me.lbl_Instr_7, Me.lbl_Instr_6, Me.lbl_Instr_5, Me.lbl_Instr_4, Me.lbl_Instr_3, Me.lbl_Instr_2, Me.lbl_Instr_1, Me.lbl_Instructions})
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Name = "frm_Browser_Setup"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Browser Setup"
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
