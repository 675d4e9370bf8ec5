''' <summary>The File menu's state, the web items and the About window.</summary>
Public Class MenuTests

    <Fact> Sub File_menu_follows_the_buttons_and_names_Pause_or_Resume()
        Using f = NewMain()
            ' The order of these four items (New, Start, True, Pause) is the order of every
            ' Enabled array asserted below.
            Dim items = {f.mnu_File_NewCount, f.mnu_File_StartCount, f.mnu_File_TrueCount, f.mnu_File_PauseCount}
            ' The File menu is selected again before each check because the asserted Enabled
            ' states are read only after a select.
            f.mnu_File.PerformSelect()
            Assert.Equal({False, True, False, False}, items.Select(Function(m) m.Enabled))
            f.button_Start.PerformClick()
            f.mnu_File.PerformSelect()
            ' Once a count has started, Start turns off while New Count and True Count turn on.
            Assert.Equal({True, False, True, False}, items.Select(Function(m) m.Enabled))

            f.button_Plus.PerformClick()
            f.button_New_Count.PerformClick()
            ' Auto-pilot with a 60000 ms interval makes the next Start run an automatic count,
            ' which is the state in which Pause becomes enabled.
            CardsAutoPilot = True
            TimerSec = 60000
            f.button_Start.PerformClick()
            f.mnu_File.PerformSelect()
            Assert.Equal({False, False, True, True}, items.Select(Function(m) m.Enabled))
            Assert.Equal("Pause Count", f.mnu_File_PauseCount.Text)
            ' Pausing does not change which items are enabled; it only renames the Pause item to
            ' Resume Count.
            f.button_Pause_Count.PerformClick()
            f.mnu_File.PerformSelect()
            Assert.Equal("Resume Count", f.mnu_File_PauseCount.Text)
        End Using
    End Sub

    <Fact> Sub Web_items_start_BrowserPath_with_their_address_or_show_it()
        Using f = NewMain()
            Dim items = {f.mnu_Int_Register, f.mnu_Int_Website, f.mnu_Int_BJ_Basics, f.mnu_Int_BJ_Tips, f.mnu_Int_BJ_Odds, f.mnu_Int_BJ_Strategy, f.mnu_Int_Programmers,
                         f.cMNU_BJ_Basics, f.cMNU_BJ_Tips, f.cMNU_BJ_Odds, f.cMNU_BJ_Strategy}
            BrowserPath = Recorder()
            ' Reading the record after each click waits for that item's start before the next
            ' click, so the n-th recorded address belongs to items(n).
            For n = 0 To items.Length - 1
                items(n).PerformClick()
                Recorded(BrowserPath, n + 1)
            Next
            Dim urls = Recorded(BrowserPath, items.Length)
            ' Eleven items give eight distinct addresses, because three of the four right-click
            ' items reuse an address from the Internet menu.
            Assert.Equal(items.Length, urls.Distinct().Count() + 3) ' the right-click items repeat three pages
            ' A browser path that does not exist makes every start fail, which turns each click
            ' into an alert instead.
            BrowserPath = Path.Combine(CurDir(), "no-such-browser")
            For n = 0 To items.Length - 1
                Dim message = Answer(AddressOf items(n).PerformClick).Single()
                Assert.StartsWith("Browser Alert|This program is unable to start the default browser", message)
                ' The alert names the same address that item passed to the browser in the first
                ' loop.
                Assert.EndsWith("Website Address:  " & urls(n), message)
            Next
        End Using
    End Sub

    <Fact> Sub About_shows_and_Close_or_Escape_closes_it()
        Using f = NewMain()
            Assert.Equal({"frm_About"}, Answer(AddressOf f.mnu_Help_About.PerformClick, Sub(d) CType(d, frm_About).btn_Close.PerformClick()))
            Assert.False(AboutForm.Visible)
            ' ProcessDialogKey is protected, so reflection calls it directly to send Escape as the
            ' form would receive it.
            Dim escape = Sub(d As Form) d.GetType().GetMethod("ProcessDialogKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {Keys.Escape})
            Assert.Equal({"frm_About"}, Answer(AddressOf f.mnu_Help_About.PerformClick, escape))
            Assert.False(AboutForm.Visible)
        End Using
    End Sub
End Class
