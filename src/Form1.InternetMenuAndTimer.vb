' Partial Form1 holds the menu and context-menu handlers, the automatic card timer, and two ways
' to clear a count. The web menu items pass a page address to the program named in BrowserPath,
' and the other items open the help file, the about and browser dialogs, or end the program.
' CardTimer_Tick shows one card per tick and, with autopilot on, updates the counters and re-arms
' itself until the stop total for the chosen deck number is reached. The Reset menu and the icon
' click clear the same count fields and controls, and Reset also rewrites five settings files.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub mnu_Int_BJ_Tips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Int_BJ_Tips.Click
        ' The address is given as an argument to the program in BrowserPath rather than opened by
        ' the shell. If that program cannot be started, for example because the path is wrong, the
        ' bare Catch takes any exception. The message then shows the address so the user can type
        ' it in by hand.
        Try
            System.Diagnostics.Process.Start(BrowserPath, "http://www.bj-training.example/blackjack-tips.html")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet  " & NL & _
                "Explorer). Regardless of your browser preference, please select  " & NL & _
                "Browser Setup from the menu and follow the instructions so your  " & NL & _
                "browser will be able to start as intended.  " & NL & NL & _
                "Website Address:  http://www.bj-training.example/blackjack-tips.html", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Browser Alert")
        End Try
    End Sub

    Private Sub mnu_Int_BJ_Odds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Int_BJ_Odds.Click
        Try
            System.Diagnostics.Process.Start(BrowserPath, "http://www.bj-training.example/blackjack-odds.html")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet  " & NL & _
                "Explorer). Regardless of your browser preference, please select  " & NL & _
                "Browser Setup from the menu and follow the instructions so your  " & NL & _
                "browser will be able to start as intended.  " & NL & NL & _
                "Website Address:  http://www.bj-training.example/blackjack-odds.html", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Browser Alert")
        End Try
    End Sub

    Private Sub mnu_Int_BJ_Strategy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Int_BJ_Strategy.Click
        Try
            System.Diagnostics.Process.Start(BrowserPath, "http://www.bj-training.example/basic-blackjack-strategy-chart.html")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet  " & NL & _
                "Explorer). Regardless of your browser preference, please select  " & NL & _
                "Browser Setup from the menu and follow the instructions so your  " & NL & _
                "browser will be able to start as intended.  " & NL & NL & _
                "Website Address:  http://www.bj-training.example/basic-blackjack-strategy-chart.html", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Browser Alert")
        End Try
    End Sub

    Private Sub mnu_Int_Browser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Int_Browser.Click
        ' ShowDialog is modal, so this handler does not return until the browser dialog closes.
        BrowserForm.ShowDialog()
    End Sub

    Private Sub mnu_Help_Contents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Help_Contents.Click
        ' The path is relative to the folder holding the executable, not the current directory. Its
        ' separators are the system's, since the file name is handed to another program.
        Dim HelpFile As String = System.IO.Path.Combine(Application.StartupPath, "Help", "Quick Action Help.chm")
        ' Mono starts only programs this way, so on Unix the desktop's opener is started with the file.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' The path is wrapped in quotes because the help file name contains spaces; unquoted,
            ' xdg-open would get it as several arguments.
            System.Diagnostics.Process.Start("xdg-open", """" & HelpFile & """")
        Else
            ' Passing only a file name lets the shell open the file with whatever program is
            ' associated with its extension.
            System.Diagnostics.Process.Start(HelpFile)
        End If
    End Sub

    Private Sub mnu_Help_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Help_About.Click
        AboutForm.ShowDialog()
    End Sub

    Private Sub mnu_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Exit.Click
        ' With xSound False the program ends at once. With it True, the exit sound is chosen and
        ' played first. End stops the process directly, so nothing after it in this handler runs.
        Select Case xSound
            Case False
                End
            Case True
                ' The file name is set before PlayExitWAVfile is called.
                WAV_FileName = "lucky-day.wav"
                ' PlayedWAV is set only after PlayExitWAVfile returns, and End follows immediately.
                PlayExitWAVfile()

                PlayedWAV = True
                End
        End Select
    End Sub

    ''' <summary>
    ''' The context-menu handlers repeat the main-menu handlers with the same addresses and the same
    ''' fallback message, so a change to one must be copied to the other.
    ''' </summary>
    Private Sub cMNU_BJ_Basics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMNU_BJ_Basics.Click
        Try
            System.Diagnostics.Process.Start(BrowserPath, "http://www.bj-training.example/how-to-play-blackjack.html")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet  " & NL & _
                "Explorer). Regardless of your browser preference, please select  " & NL & _
                "Browser Setup from the menu and follow the instructions so your  " & NL & _
                "browser will be able to start as intended.  " & NL & NL & _
                "Website Address:  http://www.bj-training.example/how-to-play-blackjack.html", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Browser Alert")
        End Try
    End Sub

    Private Sub cMNU_BJ_Tips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMNU_BJ_Tips.Click
        Try
            System.Diagnostics.Process.Start(BrowserPath, "http://www.bj-training.example/blackjack-tips.html")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet  " & NL & _
                "Explorer). Regardless of your browser preference, please select  " & NL & _
                "Browser Setup from the menu and follow the instructions so your  " & NL & _
                "browser will be able to start as intended.  " & NL & NL & _
                "Website Address:  http://www.bj-training.example/blackjack-tips.html", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Browser Alert")
        End Try
    End Sub

    Private Sub cMNU_BJ_Odds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMNU_BJ_Odds.Click
        Try
            System.Diagnostics.Process.Start(BrowserPath, "http://www.bj-training.example/blackjack-odds.html")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet  " & NL & _
                "Explorer). Regardless of your browser preference, please select  " & NL & _
                "Browser Setup from the menu and follow the instructions so your  " & NL & _
                "browser will be able to start as intended.  " & NL & NL & _
                "Website Address:  http://www.bj-training.example/blackjack-odds.html", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Browser Alert")
        End Try
    End Sub

    Private Sub cMNU_BJ_Strategy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMNU_BJ_Strategy.Click
        Try
            System.Diagnostics.Process.Start(BrowserPath, "http://www.bj-training.example/basic-blackjack-strategy-chart.html")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet  " & NL & _
                "Explorer). Regardless of your browser preference, please select  " & NL & _
                "Browser Setup from the menu and follow the instructions so your  " & NL & _
                "browser will be able to start as intended.  " & NL & NL & _
                "Website Address:  http://www.bj-training.example/basic-blackjack-strategy-chart.html", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Browser Alert")
        End Try

    End Sub

    Private Sub CardTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardTimer.Tick
        ' The timer is turned off at the start of every tick and is re-armed only on the autopilot
        ' path below. In manual mode, or once the stop total is reached, one tick shows one card
        ' and then stops.
        CardTimer.Enabled = False

        GetCardValue()
        Load_Card()

        ' The card image is copied from CardForm's picture box after Load_Card, so it shows
        ' whatever that call just loaded.
        pic_BJ.Image = CardForm.pic_Card.Image

        If CardsAutoPilot = True Then
            ' The interval is read again from TimerSec on every tick, so a changed speed takes
            ' effect from the next card.
            CardTimer.Interval = TimerSec
            Select Case NumDecks
                Case Is = 1
                    ' TotalCards is checked before this card is counted. When it already equals 42
                    ' with one deck, the card is loaded and shown, but the handler exits before
                    ' the counters change, and the timer stays off. The same pattern uses 83, 250
                    ' and 333 for 2, 6 and 8 decks.
                    If TotalCards = 42 Then
                        CardTimer.Enabled = False
                        DeckMessage()
                        Exit Sub
                    Else
                        CardTimer.Enabled = True

                    End If

                Case Is = 2
                    If TotalCards = 83 Then
                        ' The timer is already off from the top of the handler, so this branch
                        ' also stops here.
                        DeckMessage()
                        Exit Sub
                    Else
                        CardTimer.Enabled = True

                    End If

                Case Is = 6
                    If TotalCards = 250 Then
                        CardTimer.Enabled = False
                        DeckMessage()
                        Exit Sub
                    Else
                        CardTimer.Enabled = True

                    End If

                Case Is = 8
                    If TotalCards = 333 Then
                        CardTimer.Enabled = False
                        DeckMessage()
                        Exit Sub
                    Else
                        CardTimer.Enabled = True

                    End If

            End Select

            ' When CardsLeft reaches zero, Cards_Left is called before the decrement. Both
            ' branches then subtract one, so the label always shows the value after this card.
            If CardsLeft = 0 Then
                Cards_Left()
                CardsLeft = CardsLeft - 1
                lbl_Cards_Left.Text = CardsLeft
            Else
                CardsLeft = CardsLeft - 1
                lbl_Cards_Left.Text = CardsLeft
            End If


            Alert = False

            ' TotalCards goes up only after the stop check. For example, with one deck the count
            ' reaches 42 on one tick, and the next tick is the one that stops.
            TotalCards = TotalCards + 1
            lbl_Total_Cards.Text = TotalCards
            ' UpdateNumDecks runs only once per count, right after the first card is counted.
            If TotalCards = 1 Then
                UpdateNumDecks()
            End If

            ' Deck_Routine runs after the counters and labels have been updated for this card.
            Deck_Routine()

        End If

    End Sub

    Private Sub mnu_File_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_File_Reset.Click
        ' Each default is saved to its own file under the Data folder. The order is open, write,
        ' close, and each file number is closed before the next one opens. Write stores strings in
        ' quotes and Booleans in #TRUE# form, so whatever reads these files must use the matching
        ' input format.
        Sound = True

        FileOpen(1, strPath & "\Data\sound.dat", OpenMode.Output)

        Write(1, Sound)

        FileClose(1)

        xSound = True

        FileOpen(2, strPath & "\Data\xsound.dat", OpenMode.Output)

        Write(2, xSound)

        FileClose(2)

        ' This default program name is what the web menu handlers will launch until the user
        ' changes the browser setting.
        BrowserPath = "IExplore.exe"

        FileOpen(3, strPath & "\Data\browser.dat", OpenMode.Output)

        Write(3, BrowserPath)

        FileClose(3)

        ' TimerSec is given in milliseconds because it is assigned straight to CardTimer.Interval,
        ' so 4000 means four seconds between automatic cards.
        TimerSec = 4000

        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Output)

        Write(4, TimerSec)

        FileClose(4)

        CardsAutoPilot = False

        FileOpen(5, strPath & "\Data\auto-pilot.dat", OpenMode.Output)

        Write(5, CardsAutoPilot)

        FileClose(5)

        pic_BJ.Image = pic_Hold_BJ.Image

        ' Stopping the timer keeps an automatic count from going on to deal cards against the
        ' zeroed counters.
        CardTimer.Enabled = False

        ' This block of field and control resets is the same as the one in picbox_Icon_Click, so a
        ' new count field must be cleared in both places.
        Alert = False
        CardCounted = False
        CardsLeft = 0
        StartButtonPressed = False
        CountHalted = False
        CountOver = False
        CountPaused = False
        CountStarted = False
        DeckUsed = 0
        NumCards = 0
        TotalCards = 0
        TrueCount = 0

        rb_Aggressive.Enabled = True
        rb_Conservative.Enabled = True
        lbl_Deck_Count.BackColor = Color.Linen
        lbl_Deck_Count.ForeColor = Color.Black
        lbl_Card_Count.Text = 0
        lbl_Deck_Count.Text = 0
        lbl_Total_Cards.Text = 0
        lbl_Cards_Left.Text = 0

        ' After Reset, Start is enabled and New Count is disabled. A halt leaves the opposite
        ' state.
        button_New_Count.Enabled = False

        button_Start.Enabled = True
        button_Start.ForeColor = Color.Black

        button_True_Count.Enabled = False
        button_Pause_Count.Enabled = False
        lbl_Action.Text = "Ready for Count"

        ' The deck-size choices are enabled again so a different deck number can be picked before
        ' the next count.
        rb_1_Deck.Enabled = True
        rb_2_Decks.Enabled = True
        rb_6_Decks.Enabled = True
        rb_8_Decks.Enabled = True

        MsgBox("Your Hi-Low Counting System has been  " & NL & _
               "reset to the origninal default settings. ", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Counting Alert")

    End Sub

    Private Sub picbox_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picbox_Icon.Click
        ' Only an automatic count can be halted. Before anything is cleared, the count is checked
        ' first for not having started and then for having finished.
        If CardsAutoPilot = True Then
            If CountStarted = False Then
                MsgBox("You cannot halt a count that  " & NL & _
                       "has not yet been started. ", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Counting Alert")
                Exit Sub
            End If
            If CountOver = True Then
                MsgBox("You cannot halt a count that  " & NL & _
                       "has already finished. ", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Counting Alert")
                Exit Sub
            End If

            ' The timer is stopped before the state is cleared so no further tick deals a card
            ' into the reset count.
            CardTimer.Enabled = False


            CountHalted = True

            Alert = False
            CardCounted = False
            CardsLeft = 0
            StartButtonPressed = False
            CountHalted = False
            CountOver = False
            CountPaused = False
            CountStarted = False
            DeckUsed = 0
            NumCards = 0
            TotalCards = 0
            TrueCount = 0

            rb_Aggressive.Enabled = True
            rb_Conservative.Enabled = True
            lbl_Deck_Count.BackColor = Color.Linen
            lbl_Deck_Count.ForeColor = Color.Black
            lbl_Card_Count.Text = 0
            lbl_Deck_Count.Text = 0
            lbl_Total_Cards.Text = 0
            lbl_Cards_Left.Text = 0

            ' After a halt, Start stays disabled and New Count is enabled, so the user must press
            ' New Count before a fresh count can begin.
            button_New_Count.Enabled = True
            button_New_Count.ForeColor = Color.Black

            button_Start.Enabled = False
            button_True_Count.Enabled = False

            button_Pause_Count.Enabled = False
            lbl_Action.Text = "Ready for Count"

            rb_1_Deck.Enabled = True
            rb_2_Decks.Enabled = True
            rb_6_Decks.Enabled = True
            rb_8_Decks.Enabled = True

            CardTimer.Enabled = False
            MsgBox("Your Automatic Count has been halted.  " & NL & _
                   "Click on New Count button to reset. ", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Counting Alert")

        Else
            ' In manual mode nothing is changed and only the message is shown.
            MsgBox("You cannot halt a Manual Count. This option  " & NL & _
                   "is only available for Automatic Counts. ", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Counting Alert")
            Exit Sub

        End If

    End Sub

    Private Sub mnu_Int_Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Int_Register.Click
        Try
            ' This uses the same browser launch and fallback message as the other web menu
            ' handlers, with the registration page address.
            System.Diagnostics.Process.Start(BrowserPath, "http://www.bj-training.example/register-bccp.shtml")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet  " & NL & _
                "Explorer). Regardless of your browser preference, please select  " & NL & _
                "Browser Setup from the menu and follow the instructions so your  " & NL & _
                "browser will be able to start as intended.  " & NL & NL & _
                "Website Address:  http://www.bj-training.example/register-bccp.shtml", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Browser Alert")
        End Try
    End Sub

End Class
