' Partial form code behind the File, Options and Internet menus of a card-counting trainer. The
' File handlers move a counting session between states (reset, started, paused, over) by setting
' shared flags such as CountStarted, CountPaused, CountOver and CardsAutoPilot, and by enabling or
' disabling the matching buttons and CardTimer, which drives the dealing. Several handlers hand
' off to form methods such as Press_Resume_Start, Shuffle_Cards, GetTrueCount and CountInProgress
' instead of repeating their work. The Options handlers follow one pattern: a Select handler
' checks the submenu item that matches the current field when the menu is opened, and each Click
' handler sets the field and overwrites a one-value file under strPath\Data so the setting
' persists. The Internet handlers launch BrowserPath with a web address and show a fallback
' message if that fails.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the whole session to the "Ready for Count" state. In auto mode a paused count is
    ''' resumed instead of reset. In manual mode the reset is refused while TotalCards is still 0.
    ''' In auto mode the reset goes ahead even with no cards counted.
    ''' </summary>
    Private Sub mnu_File_NewCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_File_NewCount.Click

        If CardsAutoPilot = True Then
            If CountPaused = True Then
                Press_Resume_Start()
                Exit Sub
            End If
        Else
            If TotalCards = 0 Then
                MsgBox("You cannot start a New Count until you have  " & NL & _
                "started to enter your present count.  ", MsgBoxStyle.Exclamation, "Counting Alert")
                Exit Sub
            End If
        End If

        ' The image from the hidden holder picture box is put back, so whatever card was last
        ' shown is cleared.
        pic_BJ.Image = Me.pic_Hold_BJ.Image
        CardTimer.Enabled = False
        CountStarted = True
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

        ' Aggressive/Conservative and the deck-size options are unlocked again because a new count
        ' may choose them afresh.
        With rb_Aggressive
            .Enabled = True
        End With

        With rb_Conservative
            .Enabled = True
        End With

        With lbl_Deck_Count
            .BackColor = Color.Linen
            .ForeColor = Color.Black
        End With

        With lbl_Card_Count
            .Text = 0
        End With

        With lbl_Deck_Count
            .Text = 0
        End With

        With lbl_Total_Cards
            .Text = 0
        End With

        With lbl_Cards_Left
            .Text = 0
        End With

        ' New Count is turned off and Start turned on, so the only way forward from here is to
        ' start a fresh count.
        With button_New_Count
            .Enabled = False
        End With

        With button_Start
            .Enabled = True
            .ForeColor = Color.Black
        End With

        With button_True_Count
            .Enabled = False
        End With

        With button_Pause_Count
            .Enabled = False
        End With

        With lbl_Action
            .Text = "Ready for Count"
        End With

        With rb_1_Deck
            .Enabled = True
        End With

        With rb_2_Decks
            .Enabled = True
        End With

        With rb_6_Decks
            .Enabled = True
        End With

        With rb_8_Decks
            .Enabled = True
        End With

        CardTimer.Enabled = False
    End Sub
    ''' <summary>
    ''' Starts a count, or resumes it if paused. Button states depend on mode: auto mode enables
    ''' Pause and greys out New Count, because the timer deals on its own. Manual mode leaves Pause
    ''' as it was and enables New Count.
    ''' </summary>
    Private Sub mnu_File_StartCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_File_StartCount.Click
        If CountPaused = True Then
            Press_Resume_Start()
            Exit Sub
        End If

        StartButtonPressed = True

        If CardsAutoPilot = True Then
            Me.button_Start.Enabled = False

            With button_New_Count
                .Enabled = False
                .ForeColor = Color.Gray
            End With

            With button_True_Count
                .Enabled = True
                .ForeColor = Color.Black
            End With

            With button_Pause_Count
                .Enabled = True
                .ForeColor = Color.Black
            End With
        Else
            Me.button_Start.Enabled = False

            With button_New_Count
                .Enabled = True
                .ForeColor = Color.Black
            End With

            With button_True_Count
                .Enabled = True
                .ForeColor = Color.Black
            End With
        End If

        CountStarted = True

        ' The deck is shuffled before the timer is enabled, so the first tick never deals from an
        ' unshuffled deck.
        Shuffle_Cards()

        With CardTimer
            .Enabled = True
        End With

        ' Cards Left starts at 52 times the deck count, e.g. 6 decks gives 312. A NumDecks value
        ' other than 1, 2, 6 or 8 leaves the label unchanged.
        Select Case NumDecks
            Case 1
                With lbl_Cards_Left
                    .Text = "52"
                End With

            Case 2
                With lbl_Cards_Left
                    .Text = "104"
                End With

            Case 6
                With lbl_Cards_Left
                    .Text = "312"
                End With

            Case 8
                With lbl_Cards_Left
                    .Text = "416"
                End With
        End Select

        UpdateNumDecks()
    End Sub
    ''' <summary>
    ''' Computes and shows the true count. If no count has started, the request is passed to
    ''' Press_Start_Button and nothing is computed.
    ''' </summary>
    Private Sub mnu_File_TrueCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_File_TrueCount.Click

        If CountStarted = False Then
            Press_Start_Button()
            Exit Sub
        End If

        ' With fewer than 13 cards (a quarter deck) the user is warned, but there is no Exit Sub,
        ' so the true count is still computed after the message is closed.
        If TotalCards < 13 Then
            MsgBox("You should not process a True Count until the  " & NL & _
            "'Decks Used' shows 0.25 which is 1/4 of a deck  " & NL & _
            "(13 cards). You will not get accurate results  " & NL & _
            "when you process frequent True Counts.  ", MsgBoxStyle.Exclamation, "Counting Alert")
        End If

        ' GetTrueCount runs before UpdateAction so the action label is based on the freshly
        ' computed true count.
        GetTrueCount()

        UpdateAction()
    End Sub
    ''' <summary>
    ''' Toggles pause. Stopping CardTimer is what actually halts the dealing, and restarting it
    ''' resumes it. The button caption always names the action the next click will take, so it reads
    ''' "Resume" while paused.
    ''' </summary>
    Private Sub mnu_File_PauseCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_File_PauseCount.Click

        If CountStarted = False Then
            MsgBox("You cannot pause the count until your  " & NL & _
            "card counting session has begun.  ", MsgBoxStyle.Exclamation, "Counting Alert")
            Exit Sub
        End If

        If CountPaused = True Then
            CountPaused = False

            With button_Pause_Count
                .Text = "- Pause - Count"
                .ForeColor = Color.Black
            End With

            CardTimer.Enabled = True
        Else
            CountPaused = True

            With button_Pause_Count
                .Text = "- Resume - Count"
                .ForeColor = Color.DarkRed
            End With

            CardTimer.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs when the Card Action menu is selected, so the checks always match CardsAutoPilot at
    ''' that moment. The item for the current mode is checked and disabled, so only the other mode
    ''' can be clicked.
    ''' </summary>
    Private Sub mnu_Opt_CardAction_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardAction.Select

        If CardsAutoPilot = True Then
            With mnu_Opt_CardAction_Auto
                .Enabled = False
                .Checked = True
            End With

            With mnu_Opt_CardAction_Manual
                .Enabled = True
                .Checked = False
            End With
        ElseIf CardsAutoPilot = False Then
            With mnu_Opt_CardAction_Auto
                .Enabled = True
                .Checked = False
            End With

            With mnu_Opt_CardAction_Manual
                .Enabled = False
                .Checked = True
            End With
        End If

    End Sub
    ''' <summary>
    ''' Switches to manual mode only when no count is running. A paused count that is not over is
    ''' resumed. A started count that is not over goes to CountInProgress in either mode, and
    ''' CardsAutoPilot is left unchanged.
    ''' </summary>
    Private Sub mnu_Opt_CardAction_Manual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardAction_Manual.Click
        If CountPaused = True And CountOver = False Then
            Press_Resume_Start()
        ElseIf CardsAutoPilot = True And CountStarted = True And CountOver = False Then
            CountInProgress()
        ElseIf CardsAutoPilot = False And CountStarted = True And CountOver = False Then
            CountInProgress()
        Else
            ' Reaching here means no active count, so the buttons are set as for a fresh,
            ' unstarted session in manual mode.
            CardsAutoPilot = False
            With button_New_Count
                .Enabled = False
            End With

            With button_Start
                .Enabled = True
                .ForeColor = Color.Black
            End With

            With button_True_Count
                .Enabled = False
            End With

            With button_Pause_Count
                .Enabled = False
            End With

            ' Output mode truncates the file, so auto-pilot.dat holds only the latest setting. The
            ' Data folder under strPath must already exist, or FileOpen raises an error that
            ' nothing in this handler catches.
            FileOpen(5, strPath & "\Data\auto-pilot.dat", OpenMode.Output)

            ' Write stores the Boolean in Visual Basic's delimited format, which the Input
            ' function reads back.
            Write(5, CardsAutoPilot)

            ' Only file 5 is closed, so any other numbered file that is open stays open.
            FileClose(5)

            ' The timer is stopped because manual mode deals only on user action.
            CardTimer.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Only shows a message. CardsAutoPilot is not changed and nothing is saved, so auto mode can't
    ''' be turned on from this menu.
    ''' </summary>
    Private Sub mnu_Opt_CardAction_Auto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardAction_Auto.Click
        MsgBox("The ""Automatic"" option has been disabled in this  " & NL & _
                "Shareware version. Without this option, you won't  " & NL & _
                "be able to to simulate the actual speed of a dealer  " & NL & _
                "in a casino and you won't be able to learn how to  " & NL & _
                "count the cards fast enough to financially benefit  " & NL & _
                "from this exceptional learning tool.  " & NL & _
                "  " & NL & _
                "After checking out just how easy this program is to  " & NL & _
                "use, you will definitely want to order a registered  " & NL & _
                "version for yourself.  " & NL & _
                "  " & NL & _
                "To do so, simply select the ""Internet"" option on the  " & NL & _
                "menu and then click on ""Register Now"". You will be  " & NL & _
                "directed to our website where you will be able to   " & NL & _
                "immediately register and download a fully functional  " & NL & _
                "version of the Blackjack Card Counting Pro.  ", MsgBoxStyle.Exclamation, "Alert: Option Disabled")
    End Sub
    ''' <summary>
    ''' Clears all ten speed checks first so that at most one stays checked. TimerSec is in
    ''' milliseconds. Only exact multiples of 1000 from 1000 to 10000 match a case, e.g. 3000 checks
    ''' item 3; any other value leaves all items unchecked.
    ''' </summary>
    Private Sub mnu_Opt_CardSpeed_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardSpeed.Select
        mnu_Opt_CardSpeed_1.Checked = False
        mnu_Opt_CardSpeed_2.Checked = False
        mnu_Opt_CardSpeed_3.Checked = False
        mnu_Opt_CardSpeed_4.Checked = False
        mnu_Opt_CardSpeed_5.Checked = False
        mnu_Opt_CardSpeed_6.Checked = False
        mnu_Opt_CardSpeed_7.Checked = False
        mnu_Opt_CardSpeed_8.Checked = False
        mnu_Opt_CardSpeed_9.Checked = False
        mnu_Opt_CardSpeed_10.Checked = False

        Select Case TimerSec
            Case 1000
                With mnu_Opt_CardSpeed_1
                    .Checked = True
                End With
            Case 2000
                With mnu_Opt_CardSpeed_2
                    .Checked = True
                End With
            Case 3000
                With mnu_Opt_CardSpeed_3
                    .Checked = True
                End With
            Case 4000
                With mnu_Opt_CardSpeed_4
                    .Checked = True
                End With
            Case 5000
                With mnu_Opt_CardSpeed_5
                    .Checked = True
                End With
            Case 6000
                With mnu_Opt_CardSpeed_6
                    .Checked = True
                End With
            Case 7000
                With mnu_Opt_CardSpeed_7
                    .Checked = True
                End With
            Case 8000
                With mnu_Opt_CardSpeed_8
                    .Checked = True
                End With
            Case 9000
                With mnu_Opt_CardSpeed_9
                    .Checked = True
                End With
            Case 10000
                With mnu_Opt_CardSpeed_10
                    .Checked = True
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Each speed item N sets TimerSec to N times 1000 ms, e.g. item 4 gives one timer tick every 4
    ''' seconds. The new interval is applied to CardTimer at once and then saved.
    ''' </summary>
    Private Sub mnu_Opt_CardSpeed_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardSpeed_1.Click
        TimerSec = 1000

        With CardTimer
            .Interval = TimerSec
        End With

        ' timer.dat is opened for Output, so it is rewritten with just the new value. File number
        ' 4 is closed before the handler ends, so the same number can be reused by the next speed
        ' click.
        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Output)

        Write(4, TimerSec)

        FileClose(4)
    End Sub
    Private Sub mnu_Opt_CardSpeed_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardSpeed_2.Click
        TimerSec = 2000

        With CardTimer
            .Interval = TimerSec
        End With

        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Output)

        Write(4, TimerSec)

        FileClose(4)
    End Sub
    Private Sub mnu_Opt_CardSpeed_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardSpeed_3.Click
        TimerSec = 3000

        With CardTimer
            .Interval = TimerSec
        End With

        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Output)

        Write(4, TimerSec)

        FileClose(4)
    End Sub
    Private Sub mnu_Opt_CardSpeed_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardSpeed_4.Click
        TimerSec = 4000

        With CardTimer
            .Interval = TimerSec
        End With

        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Output)

        Write(4, TimerSec)

        FileClose(4)
    End Sub
    Private Sub mnu_Opt_CardSpeed_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardSpeed_5.Click
        TimerSec = 5000

        With CardTimer
            .Interval = TimerSec
        End With

        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Output)

        Write(4, TimerSec)

        FileClose(4)
    End Sub
    Private Sub mnu_Opt_CardSpeed_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardSpeed_6.Click
        TimerSec = 6000

        With CardTimer
            .Interval = TimerSec
        End With

        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Output)

        Write(4, TimerSec)

        FileClose(4)
    End Sub
    Private Sub mnu_Opt_CardSpeed_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardSpeed_7.Click
        TimerSec = 7000

        With CardTimer
            .Interval = TimerSec
        End With

        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Output)

        Write(4, TimerSec)

        FileClose(4)
    End Sub
    Private Sub mnu_Opt_CardSpeed_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardSpeed_8.Click
        TimerSec = 8000

        With CardTimer
            .Interval = TimerSec
        End With

        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Output)

        Write(4, TimerSec)

        FileClose(4)
    End Sub
    Private Sub mnu_Opt_CardSpeed_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardSpeed_9.Click
        TimerSec = 9000

        With CardTimer
            .Interval = TimerSec
        End With

        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Output)

        Write(4, TimerSec)

        FileClose(4)
    End Sub
    Private Sub mnu_Opt_CardSpeed_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_CardSpeed_10.Click
        TimerSec = 10000

        With CardTimer
            .Interval = TimerSec
        End With

        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Output)

        Write(4, TimerSec)

        FileClose(4)
    End Sub
    ''' <summary>
    ''' Opening the Sound menu refreshes the two items from Sound. The active state is shown
    ''' checked, disabled and worded as a status, and the other is worded as a command.
    ''' </summary>
    Private Sub mnu_Opt_Sound_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_Sound.Select
        If Sound = True Then
            With mnu_Opt_Sound_On
                .Enabled = False
                .Text = "Sound is On"
                .Checked = True
            End With

            With mnu_Opt_Sound_Off
                .Enabled = True
                .Text = "Turn Sound Off"
                .Checked = False
            End With
        ElseIf Sound = False Then
            With mnu_Opt_Sound_On
                .Enabled = True
                .Text = "Turn Sound On"
                .Checked = False
            End With

            With mnu_Opt_Sound_Off
                .Enabled = False
                .Text = "Sound is Off"
                .Checked = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Sound settings use file number 1 and the data file holds only the latest value, because
    ''' Output mode overwrites it.
    ''' </summary>
    Private Sub mnu_Opt_Sound_On_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_Sound_On.Click
        Sound = True

        FileOpen(1, strPath & "\Data\sound.dat", OpenMode.Output)

        Write(1, Sound)

        FileClose(1)
    End Sub
    Private Sub mnu_Opt_Sound_Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_Sound_Off.Click
        Sound = False

        FileOpen(1, strPath & "\Data\sound.dat", OpenMode.Output)

        Write(1, Sound)

        FileClose(1)
    End Sub
    ''' <summary>
    ''' xSound True corresponds to the LDay item and False to the None item. The item for the
    ''' current value is checked and disabled.
    ''' </summary>
    Private Sub mnu_Opt_xSound_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_xSound.Select
        If xSound = True Then
            With mnu_Opt_xSound_None
                .Enabled = True
                .Checked = False
            End With

            With mnu_Opt_xSound_LDay
                .Enabled = False
                .Checked = True
            End With
        ElseIf xSound = False Then
            With mnu_Opt_xSound_None
                .Enabled = False
                .Checked = True
            End With

            With mnu_Opt_xSound_LDay
                .Enabled = True
                .Checked = False
            End With
        End If
    End Sub
    ''' <summary>
    ''' xSound uses file number 2. Like the other settings, the file is opened and closed in the
    ''' same handler, so file numbers never stay in use between clicks.
    ''' </summary>
    Private Sub mnu_Opt_xSound_None_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_xSound_None.Click
        xSound = False

        FileOpen(2, strPath & "\Data\xsound.dat", OpenMode.Output)

        Write(2, xSound)

        FileClose(2)
    End Sub
    Private Sub mnu_Opt_xSound_LDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Opt_xSound_LDay.Click
        xSound = True

        FileOpen(2, strPath & "\Data\xsound.dat", OpenMode.Output)

        Write(2, xSound)

        FileClose(2)
    End Sub
    ''' <summary>
    ''' BrowserPath is started as the program and the address is passed as its argument. Any
    ''' exception, such as an empty or wrong BrowserPath, is caught and turned into a message that
    ''' includes the address, so the user can open it by hand.
    ''' </summary>
    Private Sub mnu_Int_Website_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Int_Website.Click
        Try
            Process.Start(BrowserPath, "http://www.cardtrainer.example")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet  " & NL & _
            "Explorer). Regardless of your browser preference, please select  " & NL & _
            "Browser Setup from the menu and follow the instructions so your  " & NL & _
            "browser will be able to start as intended.  " & NL & _
            "" & NL & _
            "Website Address:  http://www.cardtrainer.example", MsgBoxStyle.Exclamation, "Browser Alert")
        End Try
    End Sub
    ''' <summary>
    ''' Same launch and fallback as the website item, but for the page on blackjack rules.
    ''' </summary>
    Private Sub mnu_Int_BJ_Basics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Int_BJ_Basics.Click
        Try
            Process.Start(BrowserPath, "http://www.cardtrainer.example/how-to-play-blackjack.html")
        Catch
            MsgBox("This program is unable to start the default browser (MS Internet  " & NL & _
            "Explorer). Regardless of your browser preference, please select  " & NL & _
            "Browser Setup from the menu and follow the instructions so your  " & NL & _
            "browser will be able to start as intended.  " & NL & _
            "" & NL & _
            "Website Address:  http://www.cardtrainer.example/how-to-play-blackjack.html", MsgBoxStyle.Exclamation, "Browser Alert")
        End Try
    End Sub

End Class
