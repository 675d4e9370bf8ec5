''' <summary>
''' Jobs 7 to 9, behind the shareware gate: each test sets CardsAutoPilot itself and keeps the deal
''' fast through the program's own TimerSec.
''' </summary>
Public Class AutomaticTests

    ''' <summary>
    ''' With TimerSec at 1 the timer deals the whole single-deck shoe by itself; while it runs only
    ''' True Count and Pause stay enabled.
    ''' </summary>
    <Fact> Sub Automatic_count_deals_on_the_timer_up_to_the_cut_point()
        Using f = NewMain()
            CardsAutoPilot = True
            TimerSec = 1
            f.button_Start.PerformClick()
            Assert.Equal({False, False, True, True}, {f.button_Start, f.button_New_Count, f.button_True_Count, f.button_Pause_Count}.Select(Function(b) b.Enabled))
            ' The cut-point notice is opened by the timer, not by a click, so the wait itself runs
            ' inside Answer to catch and close that message box.
            Dim seen = Answer(Sub() WaitFor(Function() CountOver))
            Assert.StartsWith("New Count Required|Blackjack: Single Deck Pitch", seen.Single())
            ' A single deck stops at 42 cards, leaving 52 - 42 = 10, and 39 cards was the last
            ' quarter-deck mark reached, so 0.75 decks are shown.
            Assert.Equal({"42", "10", "0.75"}, {f.lbl_Total_Cards.Text, f.lbl_Cards_Left.Text, f.lbl_Deck_Count.Text})
            Assert.Equal({False, True, False, False}, {f.button_Start, f.button_New_Count, f.button_True_Count, f.button_Pause_Count}.Select(Function(b) b.Enabled))
            Assert.False(f.CardTimer.Enabled)
        End Using
    End Sub

    <Fact> Sub Pause_stops_the_deal_and_Resume_goes_on()
        Using f = NewMain()
            ' Before any count is running, Pause is refused with a message box rather than
            ' silently ignored.
            Assert.StartsWith("Counting Alert|You cannot pause the count", Answer(AddressOf f.mnu_File_PauseCount.PerformClick).Single())
            CardsAutoPilot = True
            TimerSec = 20
            f.button_Start.PerformClick()
            ' Waiting for two dealt cards makes sure the timer is dealing before Pause is pressed.
            WaitFor(Function() TotalCards >= 2)
            f.button_Pause_Count.PerformClick()
            Assert.Equal("- Resume - Count", f.button_Pause_Count.Text)
            Dim paused = TotalCards
            ' A condition that is never true makes WaitFor just pump messages for 200 ms, time in
            ' which the timer would have dealt if the pause had not held.
            WaitFor(Function() False, 200)
            Assert.Equal(paused, TotalCards)
            Assert.StartsWith("Action Required|Please click on the ""Resume Count""", Answer(AddressOf f.button_Plus.PerformClick).Single())
            ' Resume is taken from the File menu, and the button text flipping back shows the menu
            ' item and the button drive the same pause toggle.
            f.mnu_File_PauseCount.PerformClick()
            Assert.Equal("- Pause - Count", f.button_Pause_Count.Text)
            WaitFor(Function() TotalCards > paused)
            ' The upper bound of 41 checks that the deal resumed but had not yet run on to the
            ' 42-card cut point.
            Assert.InRange(TotalCards, paused + 1, 41)
        End Using
    End Sub

    <Fact> Sub Halt_resets_an_automatic_count_and_is_refused_otherwise()
        Using f = NewMain()
            ' With CardsAutoPilot still off the count is manual, so halting is refused.
            Assert.Contains("You cannot halt a Manual Count", Answer(AddressOf f.mnu_File_HaltCount.PerformClick).Single())
            CardsAutoPilot = True
            TimerSec = 20
            ' A click on the icon acts as a halt, and before Start it answers that the count has
            ' not begun.
            Assert.Contains("has not yet been started", Answer(Sub() Click(f.picbox_Icon)).Single())
            ' Both halt routes, the menu item and the icon, go through the same cycle of New
            ' Count, Start, deal and halt.
            For Each halt As Action In {AddressOf f.mnu_File_HaltCount.PerformClick, Sub() Click(f.picbox_Icon)}
                f.button_New_Count.PerformClick()
                f.button_Start.PerformClick()
                WaitFor(Function() TotalCards >= 2)
                Assert.StartsWith("Counting Alert|Your Automatic Count has been halted", Answer(halt).Single())
                Assert.Equal({0, 0}, {TotalCards, NumCards})
                Assert.Equal({"0", "0", "Ready for Count"}, {f.lbl_Total_Cards.Text, f.lbl_Cards_Left.Text, f.lbl_Action.Text})
                ' After a halt the buttons are as after the cut point: only New Count is enabled,
                ' with the timer stopped.
                Assert.Equal({False, True, False, False}, {f.button_Start, f.button_New_Count, f.button_True_Count, f.button_Pause_Count}.Select(Function(b) b.Enabled))
                Assert.False(f.CardTimer.Enabled)
            Next
            ' Back at TimerSec 1 the count runs to its cut point, after which a halt is refused as
            ' already finished.
            TimerSec = 1
            f.button_New_Count.PerformClick()
            f.button_Start.PerformClick()
            Answer(Sub() WaitFor(Function() CountOver))
            Assert.Contains("has already finished", Answer(AddressOf f.mnu_File_HaltCount.PerformClick).Single())
        End Using
    End Sub
End Class
