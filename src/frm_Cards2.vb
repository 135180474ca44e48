Option Strict Off
Option Explicit On 
Partial Public Class frm_Cards2
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Picture boxes stay Nothing until InitializeComponent below has run.
	''' </summary>
	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub
End Class
