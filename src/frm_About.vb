Public Class frm_About

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Form Load and Close"
    ''' <summary>
    ''' Escape also reaches here, since this button is the form's CancelButton.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Close()
    End Sub
#End Region

End Class
