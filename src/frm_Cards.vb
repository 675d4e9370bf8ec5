' Windows Forms form whose constructor only runs InitializeComponent to build it.
Partial Public Class frm_Cards
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
