' Runs a blackjack card-counting form. Settings are read from data files at load. The Plus, Zero
' and Minus buttons then record each card: they keep a running count, a cards-seen total and a
' cards-left figure in shared fields and labels. Every button checks the same flags first
' (CountPaused, then CountStarted) and sends the user to Press_Resume_Start or Press_Start_Button
' before it does anything else. New Count resets all counters and flags, Start opens a session and
' enables CardTimer, and Pause toggles that timer.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Releases the designer's components container only on an explicit dispose, and always passes
    ''' the call on to the base Form.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Extract User Selections
        ' The Data files are found under the current working directory, not the program folder. A
        ' missing file throws here and stops the load.
        strPath = CurDir()

        ' Each settings file holds one value, read with a fixed file number and closed at once;
        ' the five values land in shared fields that the button handlers read later.
        FileOpen(1, strPath & "\Data\sound.dat", OpenMode.Input)
        Input(1, Sound)
        FileClose(1)

        FileOpen(2, strPath & "\Data\xsound.dat", OpenMode.Input)
        Input(2, xSound)
        FileClose(2)

        FileOpen(3, strPath & "\Data\browser.dat", OpenMode.Input)
        Input(3, BrowserPath)
        FileClose(3)

        FileOpen(4, strPath & "\Data\timer.dat", OpenMode.Input)
        Input(4, TimerSec)
        FileClose(4)

        FileOpen(5, strPath & "\Data\auto-pilot.dat", OpenMode.Input)
        Input(5, CardsAutoPilot)
        FileClose(5)

        CardTimer.Enabled = False
        ' In auto-pilot mode TimerSec becomes the CardTimer interval in milliseconds; in manual
        ' mode the card buttons set the interval themselves on each card.
        If CardsAutoPilot = True Then
            CardTimer.Interval = TimerSec
        End If

        ' The count buttons stay off until the user starts, and StartupTimer is the only timer
        ' left running after load.
        button_New_Count.Enabled = False
        button_True_Count.Enabled = False
        button_Pause_Count.Enabled = False
        StartupTimer.Enabled = True

    End Sub

    Private Sub button_New_Count_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_New_Count.Click

        ' In auto-pilot a paused session is resumed rather than reset; in manual mode the reset is
        ' refused until at least one card has been entered.
        If CardsAutoPilot = True Then
            If CountPaused = True Then
                Press_Resume_Start()
                Exit Sub
            End If
        Else
            ' TotalCards is the number of cards seen. The running count in NumCards can be back at 0
            ' after cards have been entered.
            If TotalCards = 0 Then
                MsgBox("You cannot start a New Count until you have  " & NL & _
                        "started to enter your present count.  ", MsgBoxStyle.Exclamation, "Counting Alert")
                Exit Sub
            End If
        End If
        pic_BJ.Image = pic_Hold_BJ.Image
        CardTimer.Enabled = False
        CountStarted = True
        Alert = False
        CardCounted = False
        CardsLeft = 0
        StartButtonPressed = False
        CountHalted = False
        CountOver = False
        CountPaused = False
        ' CountStarted ends False here even though it was set True above, so the card buttons send
        ' the user to Press_Start_Button until Start is pressed again.
        CountStarted = False
        DeckUsed = 0
        NumCards = 0
        ' TotalCards returns to 0, which also re-arms the TotalCards = 1 check in the card buttons
        ' so UpdateNumDecks runs again on the first card.
        TotalCards = 0
        TrueCount = 0
        rb_Aggressive.Enabled = True
        rb_Conservative.Enabled = True
        Me.lbl_Deck_Count.BackColor = Color.Linen
        Me.lbl_Deck_Count.ForeColor = Color.Black
        lbl_Card_Count.Text = CStr(0)
        lbl_Deck_Count.Text = CStr(0)
        lbl_Total_Cards.Text = CStr(0)
        lbl_Cards_Left.Text = CStr(0)
        button_New_Count.Enabled = False
        button_Start.Enabled = True
        button_Start.ForeColor = Color.Black
        button_True_Count.Enabled = False
        button_Pause_Count.Enabled = False
        lbl_Action.Text = "Ready for Count"
        rb_1_Deck.Enabled = True
        rb_2_Decks.Enabled = True
        rb_6_Decks.Enabled = True
        rb_8_Decks.Enabled = True
        CardTimer.Enabled = False
    End Sub

    Private Sub button_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_Start.Click
        ' Pressing Start while paused only resumes; no flags, shuffle or counters change.
        If CountPaused = True Then
            Press_Resume_Start()
            Exit Sub
        End If
        StartButtonPressed = True
        ' In auto-pilot New Count is greyed out for the whole session and Pause is offered; in
        ' manual mode New Count stays available and Pause is not enabled here.
        If CardsAutoPilot = True Then
            button_Start.Enabled = False
            button_New_Count.Enabled = False
            button_New_Count.ForeColor = Color.Gray
            button_True_Count.Enabled = True
            button_True_Count.ForeColor = Color.Black
            button_Pause_Count.Enabled = True
            button_Pause_Count.ForeColor = Color.Black
        Else
            button_Start.Enabled = False
            button_New_Count.Enabled = True
            button_New_Count.ForeColor = Color.Black
            button_True_Count.Enabled = True
            button_True_Count.ForeColor = Color.Black
        End If
        CountStarted = True
        Shuffle_Cards()
        CardTimer.Enabled = True

        ' Shows the full shoe size for the chosen deck count, 52 per deck; for any other NumDecks
        ' value the label keeps its old text.
        Select Case NumDecks
            Case 1
                lbl_Cards_Left.Text = "52"
            Case 2
                lbl_Cards_Left.Text = "104"
            Case 6
                lbl_Cards_Left.Text = "312"
            Case 8
                lbl_Cards_Left.Text = "416"
        End Select

        UpdateNumDecks()
        Exit Sub

    End Sub

    Private Sub button_True_Count_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_True_Count.Click
        Dim blnMessage As Boolean

        If CountStarted = False Then
            Press_Start_Button()
            Exit Sub
        End If

        ' Thirteen cards is a quarter of one deck, so with 12 cards entered the warning shows. The
        ' true count is still computed after the warning is closed.
        Select Case TotalCards
            Case Is >= 13
                blnMessage = False
            Case Else
                blnMessage = True
        End Select

        If blnMessage = True Then
            MsgBox("You should not process a True Count until the  " & NL & _
                            "'Decks Used' shows 0.25 which is 1/4 of a deck  " & NL & _
                            "(13 cards). You will not get accurate results  " & NL & _
                            "when you process frequent True Counts.  ", MsgBoxStyle.Exclamation, "Counting Alert")
        End If

        GetTrueCount()
        UpdateAction()
    End Sub

    Private Sub button_Pause_Count_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_Pause_Count.Click

        If CountStarted = False Then
            MsgBox("You cannot pause the count until your  " & NL & _
            "card counting session has begun.  ", MsgBoxStyle.Exclamation, "Counting Alert")
            Exit Sub
        End If

        ' Toggles between paused and running; the button caption and colour show which action the
        ' next click will take, and CardTimer follows the state.
        If CountPaused = True Then
            CountPaused = False
            button_Pause_Count.Text = "- Pause - Count"
            button_Pause_Count.ForeColor = Color.Black
            CardTimer.Enabled = True
            Exit Sub
        Else
            CountPaused = True
            button_Pause_Count.Text = "- Resume - Count"
            button_Pause_Count.ForeColor = Color.DarkRed
            CardTimer.Enabled = False
        End If

    End Sub

    Private Sub button_Plus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_Plus.Click
        ' The pause check runs before the started check, so a paused session is always resumed
        ' before any card is recorded.
        If CountPaused = True Then
            Press_Resume_Start()
            Exit Sub
        End If
        If CountStarted = False Then
            Press_Start_Button()
            Exit Sub
        End If

        ' Entry stops at about 80% of the shoe: 42 of 52, 83 of 104, 250 of 312 and 333 of 416.
        ' Reaching that total shows DeckMessage and records no card, and every later press does
        ' the same until a new count resets TotalCards.
        Select Case NumDecks
            Case 1
                If TotalCards = 42 Then
                    DeckMessage()
                    Exit Sub
                End If
            Case 2
                If TotalCards = 83 Then
                    DeckMessage()
                    Exit Sub
                End If
            Case 6
                If TotalCards = 250 Then
                    DeckMessage()
                    Exit Sub
                End If
            Case 8
                If TotalCards = 333 Then
                    DeckMessage()
                    Exit Sub
                End If
        End Select

        ' CardsLeft is 0 only before the first card of a session, so the full shoe is loaded first
        ' and then this card is taken off; with 2 decks the label goes from 104 to 103.
        If CardsLeft = 0 Then
            Cards_Left()
            CardsLeft -= 1
            lbl_Cards_Left.Text = CStr(CardsLeft)
        Else
            CardsLeft -= 1
            lbl_Cards_Left.Text = CStr(CardsLeft)
        End If

        ' The running count is kept twice, in NumCards and in the label text parsed back with
        ' CDbl, so the two must always move together; Minus does the same in reverse.
        NumCards += 1
        lbl_Card_Count.Text = CStr(CDbl(lbl_Card_Count.Text) + 1)

        Alert = False
        TotalCards += 1
        lbl_Total_Cards.Text = CStr(TotalCards)
        ' UpdateNumDecks runs on the first card of each session only.
        If TotalCards = 1 Then
            UpdateNumDecks()
        End If
        Deck_Routine()
        ' A card entered before Start (after a reset) counts as the session start and unlocks the
        ' True Count button.
        If StartButtonPressed = False Then
            StartButtonPressed = True
            button_True_Count.Enabled = True
        End If

        ' In manual mode each card restarts CardTimer with a 1 ms interval unless the count is
        ' over; in auto-pilot the interval goes back to TimerSec from timer.dat.
        If CardsAutoPilot = False And CountOver = False Then
            CardTimer.Enabled = True
        End If
        If CardsAutoPilot = False Then
            CardTimer.Interval = 1
        Else
            CardTimer.Interval = TimerSec
        End If
        CardCounted = True 'Used for Browser Access
    End Sub

    Private Sub button_Zero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_Zero.Click
        ' Zero follows the same guards, limit check and totals as Plus, but leaves NumCards and
        ' the count label alone, so only cards seen and cards left change.
        If CountPaused = True Then
            Press_Resume_Start()
            Exit Sub
        End If
        If CountStarted = False Then
            Press_Start_Button()
            Exit Sub
        End If

        Select Case NumDecks
            Case 1
                If TotalCards = 42 Then
                    DeckMessage()
                    Exit Sub
                End If
            Case 2
                If TotalCards = 83 Then
                    DeckMessage()
                    Exit Sub
                End If
            Case 6
                If TotalCards = 250 Then
                    DeckMessage()
                    Exit Sub
                End If
            Case 8
                If TotalCards = 333 Then
                    DeckMessage()
                    Exit Sub
                End If
        End Select


        If CardsLeft = 0 Then
            Cards_Left()
            CardsLeft -= 1
            lbl_Cards_Left.Text = CStr(CardsLeft)
        Else
            CardsLeft -= 1
            lbl_Cards_Left.Text = CStr(CardsLeft)
        End If

        Alert = False
        TotalCards += 1
        lbl_Total_Cards.Text = CStr(TotalCards)
        If TotalCards = 1 Then
            UpdateNumDecks()
        End If
        Deck_Routine()
        If StartButtonPressed = False Then
            StartButtonPressed = True
            button_True_Count.Enabled = True
        End If

        If CardsAutoPilot = False And CountOver = False Then
            CardTimer.Enabled = True
        End If
        If CardsAutoPilot = False Then
            CardTimer.Interval = 1
        Else
            CardTimer.Interval = TimerSec
        End If
        CardCounted = True 'Used for Browser Access
    End Sub

    Private Sub button_Minus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_Minus.Click
        ' Minus lowers the running count by one, so NumCards can go below zero; the guards and
        ' totals work as in Plus.
        If CountPaused = True Then
            Press_Resume_Start()
            Exit Sub
        End If
        If CountStarted = False Then
            Press_Start_Button()
            Exit Sub
        End If

        Select Case NumDecks
            Case 1
                If TotalCards = 42 Then
                    DeckMessage()
                    Exit Sub
                End If
            Case 2
                If TotalCards = 83 Then
                    DeckMessage()
                    Exit Sub
                End If
            Case 6
                If TotalCards = 250 Then
                    DeckMessage()
                    Exit Sub
                End If
            Case 8
                If TotalCards = 333 Then
                    DeckMessage()
                    Exit Sub
                End If
        End Select
        If CardsLeft = 0 Then
            Cards_Left()
            CardsLeft -= 1
            lbl_Cards_Left.Text = CStr(CardsLeft)
        Else
            CardsLeft -= 1
            lbl_Cards_Left.Text = CStr(CardsLeft)
        End If

        ' The label is parsed and written back rather than set from NumCards, so any text it
        ' already holds carries through the subtraction.
        NumCards -= 1
        lbl_Card_Count.Text = CStr(CDbl(lbl_Card_Count.Text) - 1)
        Alert = False
        TotalCards += 1
        lbl_Total_Cards.Text = CStr(TotalCards)
        If TotalCards = 1 Then
            UpdateNumDecks()
        End If
        Deck_Routine()
        If StartButtonPressed = False Then
            StartButtonPressed = True
            button_True_Count.Enabled = True
        End If
        If CardsAutoPilot = False And CountOver = False Then
            CardTimer.Enabled = True
        End If
        If CardsAutoPilot = False Then
            CardTimer.Interval = 1
        Else
            CardTimer.Interval = TimerSec
        End If
        CardCounted = True 'Used for Browser Access
    End Sub

    Private Sub rb_1_Deck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_1_Deck.CheckedChanged
        ' The deck choice is taken only while the running count is 0. A change made at another
        ' count is ignored, while the radio button still shows the new choice.
        If NumCards = 0 Then
            NumDecks = 1
        End If

    End Sub

    Private Sub rb_2_Decks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_2_Decks.CheckedChanged
        If NumCards = 0 Then
            NumDecks = 2
        End If
    End Sub

    Private Sub rb_6_Decks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_6_Decks.CheckedChanged
        If NumCards = 0 Then
            NumDecks = 6
        End If
    End Sub

    Private Sub rb_8_Decks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_8_Decks.CheckedChanged
        If NumCards = 0 Then
            NumDecks = 8
        End If
    End Sub

    ''' <summary>
    ''' Sets CardsLeft to the full shoe of 52 cards per deck for the supported deck counts. For any
    ''' other NumDecks value CardsLeft is left as it was, so the caller's decrement takes it from 0
    ''' to -1.
    ''' </summary>
    Public Sub Cards_Left()
        Select Case NumDecks
            Case 1
                CardsLeft = 52
            Case 2
                CardsLeft = 104
            Case 6
                CardsLeft = 312
            Case 8
                CardsLeft = 416
        End Select
    End Sub
End Class
