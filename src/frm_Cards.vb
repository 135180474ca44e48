Partial Public Class frm_Cards
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' The base form constructor must run first, before InitializeComponent.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
