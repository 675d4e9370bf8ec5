' Shows a one-time registration notice at startup and opens a web page from a menu command. On the
' first timer tick the handler stops the timer, shows the notice, then shows uvpForm modally. The
' menu handler launches the program at BrowserPath with a page address as its argument, and if
' that throws it shows a browser setup message instead.
Partial Public Class Form1 : Inherits System.Windows.Forms.Form

Private Sub StartupTimer_Tick(sender As Object, e As EventArgs) Handles StartupTimer.Tick
        ' Disabled first so further ticks cannot raise the notice again while the message box is
        ' open.
        StartupTimer.Enabled = False
        MsgBox("To register, please select the Internet option on  " & NL & _
               "the menu and then click on... Register Now.  " & NL & _
               "  " & NL & _
               "You will then be directed to our website where you  " & NL & _
               "will be able to immediately register and download  " & NL & _
               "a fully functional version of this program.  " & NL & _
               "  " & NL & _
               "As our way of saying thank you, you will receive a  " & NL & _
               "free software program called Ultimate Video Poker  " & NL & _
               "when you register. Only $9.95 for both programs.  " & NL & _
               "  " & NL & _
               "A screen shot of this excellent software program will  " & NL & _
               "be displayed after you close this message.  ", MsgBoxStyle.Information, "Register Information")
        ' ShowDialog blocks, so this form appears only after the message box is closed.
        uvpForm.ShowDialog()
    End Sub

    Private Sub mnu_Int_Programmers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Int_Programmers.Click
        Try
            System.Diagnostics.Process.Start(BrowserPath, "http://www.samplesoft.example/card-images.html")
        Catch
            ' The bare Catch handles any failure to start BrowserPath, and the message includes
            ' the page address so the user can still reach it.
            MsgBox("This program is unable to start the default browser (MS Internet  " & NL & _
                   "Explorer). Regardless of your browser preference, please select  " & NL & _
                   "Browser Setup from the menu and follow the instructions so your  " & NL & _
                   "browser will be able to start as intended.  " & NL & _
                   "" & NL & _
                   "Website Address:  http://www.samplesoft.example/card-images.html", _
                   MsgBoxStyle.Exclamation, "Browser Alert")
        End Try
    End Sub

End Class
