Public Class frm_Browser_Setup

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The same instance is shown again each time, so the box is refilled whenever it appears.
    ''' </summary>
    Private Sub frm_Browser_Setup_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Visible Then txt_Browser.Text = BrowserPath
    End Sub

    ''' <summary>
    ''' browser.dat is written the way File > Reset writes it, so Form1_Load reads it back.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        If Trim(txt_Browser.Text) = "" Then
            MsgBox("Please enter the name of your browser program  " & NL & _
                   "before you click on Save.  ", MsgBoxStyle.Exclamation, "Browser Alert")
            Exit Sub
        End If

        BrowserPath = Trim(txt_Browser.Text)

        FileOpen(3, strPath & "\Data\browser.dat", OpenMode.Output)

        Write(3, BrowserPath)

        FileClose(3)

        Close()
    End Sub

End Class
