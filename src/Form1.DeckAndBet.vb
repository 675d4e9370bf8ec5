' Tracks how far through the shoe a counting session is, recommends a bet size, ends or halts a
' session, and keeps the File menu in step with the buttons. Deck_Routine turns TotalCards into a
' quarter-deck figure for lbl_Deck_Count and DeckUsed, then always hands off to UpdateAction,
' which writes bet advice to lbl_Action from NumCards, NumDecks and Aggressive. DeckMessage closes
' a session by locking every button except New Count and setting CountOver.
' mnu_File_HaltCount_Click reads CountOver, CountStarted and CardsAutoPilot before clearing the
' same shared counters and controls that the other routines update.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Deck_Routine "
    ''' <summary>
    ''' Only exact multiples of 13 from 13 to 403, or any total of 416 or more, match a case. A
    ''' match sets the label text and DeckUsed to the quarter-deck value. For example, TotalCards =
    ''' 91 gives "1.75" and 1.75, while 92 falls to Case Else and leaves both unchanged.
    ''' </summary>
    Sub Deck_Routine()

        ' Case Is >= 416 catches every total from 416 up, so each call past that point sets "8.00"
        ' again, replays the sound and repaints the label maroon.
        Select Case TotalCards

            Case 13
                lbl_Deck_Count.Text = "0.25"
                DeckUsed = 0.25

            Case 26
                lbl_Deck_Count.Text = "0.50"
                DeckUsed = 0.5

            Case 39
                lbl_Deck_Count.Text = "0.75"
                DeckUsed = 0.75

            ' WAV_FileName is assigned just before PlayWAVfile is called. Only the whole-deck
            ' totals 52, 104, 156 and so on up to 416 reach a sound.
            Case 52
                lbl_Deck_Count.Text = "1.00"
                DeckUsed = 1
                WAV_FileName = "deck.wav"
                PlayWAVfile()

            Case 65
                lbl_Deck_Count.Text = "1.25"
                DeckUsed = 1.25

            Case 78
                lbl_Deck_Count.Text = "1.50"
                DeckUsed = 1.5

            Case 91
                lbl_Deck_Count.Text = "1.75"
                DeckUsed = 1.75

            Case 104
                lbl_Deck_Count.Text = "2.00"
                DeckUsed = 2
                WAV_FileName = "deck.wav"
                PlayWAVfile()

            Case 117
                lbl_Deck_Count.Text = "2.25"
                DeckUsed = 2.25

            Case 130
                lbl_Deck_Count.Text = "2.50"
                DeckUsed = 2.5

            Case 143
                lbl_Deck_Count.Text = "2.75"
                DeckUsed = 2.75

            Case 156
                lbl_Deck_Count.Text = "3.00"
                DeckUsed = 3
                WAV_FileName = "deck.wav"
                PlayWAVfile()

            Case 169
                lbl_Deck_Count.Text = "3.25"
                DeckUsed = 3.25

            Case 182
                lbl_Deck_Count.Text = "3.50"
                DeckUsed = 3.5

            Case 195
                lbl_Deck_Count.Text = "3.75"
                DeckUsed = 3.75

            Case 208
                lbl_Deck_Count.Text = "4.00"
                DeckUsed = 4
                WAV_FileName = "deck.wav"
                PlayWAVfile()

            Case 221
                lbl_Deck_Count.Text = "4.25"
                DeckUsed = 4.25

            Case 234
                lbl_Deck_Count.Text = "4.50"
                DeckUsed = 4.5

            Case 247
                lbl_Deck_Count.Text = "4.75"
                DeckUsed = 4.75

            Case 260
                lbl_Deck_Count.Text = "5.00"
                DeckUsed = 5
                WAV_FileName = "deck.wav"
                PlayWAVfile()

            Case 273
                lbl_Deck_Count.Text = "5.25"
                DeckUsed = 5.25

            Case 286
                lbl_Deck_Count.Text = "5.50"
                DeckUsed = 5.5

            Case 299
                lbl_Deck_Count.Text = "5.75"
                DeckUsed = 5.75

            Case 312
                lbl_Deck_Count.Text = "6.00"
                DeckUsed = 6
                WAV_FileName = "deck.wav"
                PlayWAVfile()

            Case 325
                lbl_Deck_Count.Text = "6.25"
                DeckUsed = 6.25

            Case 338
                lbl_Deck_Count.Text = "6.50"
                DeckUsed = 6.5

            Case 351
                lbl_Deck_Count.Text = "6.75"
                DeckUsed = 6.75

            Case 364
                lbl_Deck_Count.Text = "7.00"
                DeckUsed = 7
                WAV_FileName = "deck.wav"
                PlayWAVfile()

            Case 377
                lbl_Deck_Count.Text = "7.25"
                DeckUsed = 7.25

            Case 390
                lbl_Deck_Count.Text = "7.50"
                DeckUsed = 7.5

            Case 403
                lbl_Deck_Count.Text = "7.75"
                DeckUsed = 7.75

            Case Is >= 416
                lbl_Deck_Count.Text = "8.00"
                DeckUsed = 8
                WAV_FileName = "deck.wav"
                PlayWAVfile()

            ' A total between marks restores the Linen/Black colours and jumps past the maroon
            ' highlight. The label keeps its last text and DeckUsed keeps its last value, so a
            ' mark is highlighted only on the call where TotalCards equals it exactly, and the
            ' next card clears it.
            Case Else
                lbl_Deck_Count.BackColor = Color.Linen
                lbl_Deck_Count.ForeColor = Color.Black
                GoTo Update_Action

        End Select

        ' Reached only from a matched case, so the maroon/white highlight marks a quarter-deck
        ' boundary.
        lbl_Deck_Count.BackColor = Color.Maroon
        lbl_Deck_Count.ForeColor = Color.White

' Both the matched and the unmatched paths meet here, so the bet advice is refreshed on every call
' whether or not a deck mark was hit.
Update_Action:

        UpdateAction()

    End Sub 'End Deck Routine

    ''' <summary>
    ''' Chooses a table by Aggressive and then NumDecks, and picks a line from it by NumCards.
    ''' Within each table the positive steps end in a cap. Values -1 to -4 give a minimum bet or a
    ''' fraction of a unit falling by 20% per step, and anything below -4 reaches Case Else with
    ''' "Sit Out or Leave Table".
    ''' </summary>
    Sub UpdateAction()

        ' Conservative mode has two tables. One deck goes from 1 unit up to a cap of 4 units at
        ' NumCards above 5. Two, six and eight decks share a table that reaches its 5-unit cap at
        ' 5. For example, NumCards = 3 gives "Bet 2 Units" with one deck but "Bet 3 Units" with
        ' six.
        If Aggressive = False Then

            ' If NumDecks is not 1, 2, 6 or 8, no branch matches and lbl_Action keeps whatever
            ' text it had.
            If NumDecks = 1 Then
                Select Case NumCards
                    Case Is = 0
                        lbl_Action.Text = "Bet 1 Unit"
                    Case Is = 1
                        lbl_Action.Text = "Bet 1 Unit"
                    Case Is = 2
                        lbl_Action.Text = "Bet 2 Units"
                    Case Is = 3
                        lbl_Action.Text = "Bet 2 Units"
                    Case Is = 4
                        lbl_Action.Text = "Bet 3 Units"
                    Case Is = 5
                        lbl_Action.Text = "Bet 3 Units"
                    Case Is > 5
                        lbl_Action.Text = "Bet 4 Units"
                    Case Is = -1
                        lbl_Action.Text = "Min Bet or 80% of 1 Unit"
                    Case Is = -2
                        lbl_Action.Text = "Min Bet or 60% of 1 Unit"
                    Case Is = -3
                        lbl_Action.Text = "Min Bet or 40% of 1 Unit"
                    Case Is = -4
                        lbl_Action.Text = "Min Bet or 20% of 1 Unit"
                    Case Else
                        lbl_Action.Text = "Sit Out or Leave Table"
                End Select

            ElseIf NumDecks = 2 Or NumDecks = 6 Or NumDecks = 8 Then
                Select Case NumCards
                    Case Is = 0
                        lbl_Action.Text = "Bet 1 Unit"
                    Case Is = 1
                        lbl_Action.Text = "Bet 1 Unit"
                    Case Is = 2
                        lbl_Action.Text = "Bet 2 Units"
                    Case Is = 3
                        lbl_Action.Text = "Bet 3 Units"
                    Case Is = 4
                        lbl_Action.Text = "Bet 4 Units"
                    Case Is = 5
                        lbl_Action.Text = "Bet 5 Units"
                    Case Is > 5
                        lbl_Action.Text = "Bet 5 Units"
                    Case Is = -1
                        lbl_Action.Text = "Min Bet or 80% of 1 Unit"
                    Case Is = -2
                        lbl_Action.Text = "Min Bet or 60% of 1 Unit"
                    Case Is = -3
                        lbl_Action.Text = "Min Bet or 40% of 1 Unit"
                    Case Is = -4
                        lbl_Action.Text = "Min Bet or 20% of 1 Unit"
                    Case Else
                        lbl_Action.Text = "Sit Out or Leave Table"
                End Select

            End If


        ElseIf Aggressive = True Then

            ' Aggressive mode raises the cap with the deck count: 5 units for one deck, 6 for two,
            ' 7 for six and 8 for eight. NumCards = 6 gives "Bet 7 Units" with eight decks but
            ' "Bet 6 Units" with two.
            If NumDecks = 1 Then
                'This is '################### SINGLE DECK GAME ##############################

                Select Case NumCards
                    ' This single-deck aggressive table gives the same result for every value as
                    ' the conservative table for two or more decks.
                    Case Is = 0
                        lbl_Action.Text = "Bet 1 Unit"
                    Case Is = 1
                        lbl_Action.Text = "Bet 1 Unit"
                    Case Is = 2
                        lbl_Action.Text = "Bet 2 Units"
                    Case Is = 3
                        lbl_Action.Text = "Bet 3 Units"
                    Case Is = 4
                        lbl_Action.Text = "Bet 4 Units"
                    Case Is = 5
                        lbl_Action.Text = "Bet 5 Units"
                    Case Is > 5
                        lbl_Action.Text = "Bet 5 Units"
                    Case Is = -1
                        lbl_Action.Text = "Min Bet or 80% of 1 Unit"
                    Case Is = -2
                        lbl_Action.Text = "Min Bet or 60% of 1 Unit"
                    Case Is = -3
                        lbl_Action.Text = "Min Bet or 40% of 1 Unit"
                    Case Is = -4
                        lbl_Action.Text = "Min Bet or 20% of 1 Unit"
                    Case Else
                        lbl_Action.Text = "Sit Out or Leave Table"
                End Select

            ElseIf NumDecks = 2 Then
                'This is '################### DOUBLE DECK GAME ##############################

                Select Case NumCards
                    ' From NumCards = 1 upward this table is one unit higher than the single-deck
                    ' one. For example, 1 gives "Bet 2 Units" here but "Bet 1 Unit" in the
                    ' single-deck table.
                    Case Is = 0
                        lbl_Action.Text = "Bet 1 Unit"
                    Case Is = 1
                        lbl_Action.Text = "Bet 2 Units"
                    Case Is = 2
                        lbl_Action.Text = "Bet 3 Units"
                    Case Is = 3
                        lbl_Action.Text = "Bet 4 Units"
                    Case Is = 4
                        lbl_Action.Text = "Bet 5 Units"
                    Case Is = 5
                        lbl_Action.Text = "Bet 6 Units"
                    Case Is > 5
                        lbl_Action.Text = "Bet 6 Units"
                    Case Is = -1
                        lbl_Action.Text = "Min Bet or 80% of 1 Unit"
                    Case Is = -2
                        lbl_Action.Text = "Min Bet or 60% of 1 Unit"
                    Case Is = -3
                        lbl_Action.Text = "Min Bet or 40% of 1 Unit"
                    Case Is = -4
                        lbl_Action.Text = "Min Bet or 20% of 1 Unit"
                    Case Else
                        lbl_Action.Text = "Sit Out or Leave Table"
                End Select

            ElseIf NumDecks = 6 Then
                'This is '################### SIX DECK GAME #################################

                Select Case NumCards
                    ' The six- and eight-deck tables follow the double-deck steps and add one more
                    ' step before the cap. Six decks stop at 7 units for 6 and above, and eight
                    ' decks stop at 8 units for 7 and above.
                    Case Is = 0
                        lbl_Action.Text = "Bet 1 Unit"
                    Case Is = 1
                        lbl_Action.Text = "Bet 2 Units"
                    Case Is = 2
                        lbl_Action.Text = "Bet 3 Units"
                    Case Is = 3
                        lbl_Action.Text = "Bet 4 Units"
                    Case Is = 4
                        lbl_Action.Text = "Bet 5 Units"
                    Case Is = 5
                        lbl_Action.Text = "Bet 6 Units"
                    Case Is = 6
                        lbl_Action.Text = "Bet 7 Units"
                    Case Is > 6
                        lbl_Action.Text = "Bet 7 Units"
                    Case Is = -1
                        lbl_Action.Text = "Min Bet or 80% of 1 Unit"
                    Case Is = -2
                        lbl_Action.Text = "Min Bet or 60% of 1 Unit"
                    Case Is = -3
                        lbl_Action.Text = "Min Bet or 40% of 1 Unit"
                    Case Is = -4
                        lbl_Action.Text = "Min Bet or 20% of 1 Unit"
                    Case Else
                        lbl_Action.Text = "Sit Out or Leave Table"
                End Select

            ElseIf NumDecks = 8 Then
                'This is '################### EIGHT DECK GAME ###############################

                Select Case NumCards
                    Case Is = 0
                        lbl_Action.Text = "Bet 1 Unit"
                    Case Is = 1
                        lbl_Action.Text = "Bet 2 Units"
                    Case Is = 2
                        lbl_Action.Text = "Bet 3 Units"
                    Case Is = 3
                        lbl_Action.Text = "Bet 4 Units"
                    Case Is = 4
                        lbl_Action.Text = "Bet 5 Units"
                    Case Is = 5
                        lbl_Action.Text = "Bet 6 Units"
                    Case Is = 6
                        lbl_Action.Text = "Bet 7 Units"
                    Case Is = 7
                        lbl_Action.Text = "Bet 8 Units"
                    Case Is > 7
                        lbl_Action.Text = "Bet 8 Units"
                    Case Is = -1
                        lbl_Action.Text = "Min Bet or 80% of 1 Unit"
                    Case Is = -2
                        lbl_Action.Text = "Min Bet or 60% of 1 Unit"
                    Case Is = -3
                        lbl_Action.Text = "Min Bet or 40% of 1 Unit"
                    Case Is = -4
                        lbl_Action.Text = "Min Bet or 20% of 1 Unit"
                    Case Else
                        lbl_Action.Text = "Sit Out or Leave Table"
                End Select

            End If

        End If

    End Sub 'End Update Action

    ''' <summary>
    ''' Shows an end-of-session notice worded by NumDecks and including the current TotalCards. It
    ''' does not itself check how many cards have been dealt. A NumDecks below 1 matches no case and
    ''' shows no message, but the buttons and CountOver below are still updated.
    ''' </summary>
    Sub DeckMessage()
        Const SingleDeckHeading As String = "Blackjack: Single Deck Pitch  ", _
               DoubleDeckHeading As String = "Blackjack: Double Deck Pitch  "
        Select Case NumDecks

            Case Is = 1
                'This is '################### SINGLE DECK GAME ############################

                MsgBox(SingleDeckHeading & NL & _
                    "  " & NL & _
                    "You have now counted a total of " & TotalCards & _
                    " dealt cards.  " & NL & _
                    "80% of the cards have been dealt and 20% is  " & NL & _
                    "the anticipated unused portion of the deck.  " & NL & _
                    "  " & NL & _
                    "Start a New Count if you wish to continue.  " _
                       , MsgBoxStyle.Exclamation, "New Count Required")

            Case Is = 2
                '################# DOUBLE DECK GAME ##############################

                MsgBox(DoubleDeckHeading & NL & _
                    "  " & NL & _
                    "You have now counted a total of " & TotalCards & _
                    " dealt cards.  " & NL & _
                    "80% of the cards have been dealt and 20% is  " & NL & _
                    "the anticipated unused portion of the decks.  " & NL & _
                    "  " & NL & _
                    "Start a New Count if you wish to continue.  " _
                       , MsgBoxStyle.Exclamation, "New Count Required")

            ' Any NumDecks above 2 uses this shoe wording with the deck number inserted, so six
            ' and eight decks share one text.
            Case Is > 2
                '################# MULTI-DECK SHOE GAME ##########################

                MsgBox("Blackjack: " & NumDecks & " Deck Shoe Game  " & NL & _
                    "  " & NL & _
                    "You have now counted a total of " & TotalCards & _
                    " dealt cards.  " & NL & _
                    "80% of the cards have been dealt and 20% is  " & NL & _
                    "the anticipated unused portion of this shoe.  " & NL & _
                    "  " & NL & _
                    "Start a New Count if you wish to continue.  " _
                       , MsgBoxStyle.Exclamation, "New Count Required")
        End Select

        ' Both branches leave the same state: Pause, True Count and Start disabled, and only New
        ' Count enabled and drawn in black. The result does not depend on CardsAutoPilot.
        If CardsAutoPilot = True Then
            button_Pause_Count.Enabled = False
            button_True_Count.Enabled = False
            button_Start.Enabled = False
            button_New_Count.Enabled = True
            button_New_Count.ForeColor = Color.Black
        Else
            button_Pause_Count.Enabled = False
            button_True_Count.Enabled = False
            button_Start.Enabled = False
            button_New_Count.Enabled = True
            button_New_Count.ForeColor = Color.Black
        End If

        ' Setting CountOver is what makes mnu_File_HaltCount_Click refuse to halt a finished
        ' count.
        CountOver = True

    End Sub

    ''' <summary>
    ''' Only shows a prompt. It changes no counters or controls, so calling it has no effect beyond
    ''' the dialog.
    ''' </summary>
    Sub Press_Start_Button()

        MsgBox("Please click on the ""Start Count"" button to  " & NL & _
            "begin your card counting session.  " _
            , MsgBoxStyle.Exclamation, "Action Required")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Same prompt-only behaviour, pointing the user to the Resume Count button.
    ''' </summary>
    Sub Press_Resume_Start()

        MsgBox("Please click on the ""Resume Count"" button  " & NL & _
            "to resume your card counting session.  " _
            , MsgBoxStyle.Exclamation, "Action Required")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Prompt-only notice for settings that cannot be changed while counting. It blocks nothing
    ''' itself, so the caller must skip the change.
    ''' </summary>
    Sub CountInProgress()

        MsgBox("Sorry... You will not be able to make this  " & NL & _
            "change during a card counting session.  " _
            , MsgBoxStyle.Exclamation, "Card Action Alert")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Runs when the File menu is selected. It copies each button's Enabled state onto the matching
    ''' menu item, so the menu offers the same actions the form currently allows.
    ''' </summary>
    Private Sub mnu_File_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_File.Select

        If button_New_Count.Enabled = False Then
            mnu_File_NewCount.Enabled = False
        Else
            mnu_File_NewCount.Enabled = True
        End If

        If button_Start.Enabled = False Then
            mnu_File_StartCount.Enabled = False
        Else
            mnu_File_StartCount.Enabled = True
        End If

        If button_True_Count.Enabled = False Then
            mnu_File_TrueCount.Enabled = False
        Else
            mnu_File_TrueCount.Enabled = True
        End If

        ' The pause item also requires CardsAutoPilot. In manual mode it stays disabled even when
        ' the button is enabled.
        If button_Pause_Count.Enabled = False Then
            mnu_File_PauseCount.Enabled = False
        Else
            If CardsAutoPilot = False Then
                mnu_File_PauseCount.Enabled = False
                ' Leaving here skips only the caption update, because this is the last block of
                ' the handler.
                Exit Sub
            End If
            mnu_File_PauseCount.Enabled = True
            ' The caption follows CountPaused, so one menu item serves as both Pause and Resume.
            If CountPaused = True Then
                mnu_File_PauseCount.Text = "Resume Count"
            Else : mnu_File_PauseCount.Text = "Pause Count"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Guards are checked in order. A manual count is refused, then an automatic count not yet
    ''' started, then one already over. Only a started, unfinished automatic count is reset.
    ''' </summary>
    Private Sub mnu_File_HaltCount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_File_HaltCount.Click

        If CardsAutoPilot = True Then

            If CountStarted = True Then
                If CountOver = True Then
                    MsgBox("You cannot halt a count that  " & NL & _
                        "has already finished. " _
                    , MsgBoxStyle.Exclamation, "Counting Alert")

                    Exit Sub

                Else

                    ' CardTimer is stopped before the shared counters are cleared.
                    CardTimer.Enabled = False
                    ' CountHalted is set False again a few lines below, so it ends this block as
                    ' False.
                    CountHalted = True
                    Alert = False
                    CardCounted = False
                    CardsLeft = 0
                    StartButtonPressed = False
                    CountHalted = False
                    CountOver = False
                    CountPaused = False
                    CountStarted = False
                    ' DeckUsed, NumCards, TotalCards and TrueCount return to zero, and the deck
                    ' label goes back to the Linen/Black colours that Deck_Routine uses for
                    ' unmarked totals.
                    DeckUsed = 0
                    NumCards = 0
                    TotalCards = 0
                    TrueCount = 0

                    ' The strategy and deck-size radio buttons are enabled again so the next
                    ' session can change them. Start stays disabled, so only New Count is
                    ' available to begin again.
                    rb_Aggressive.Enabled = True
                    rb_Conservative.Enabled = True
                    lbl_Deck_Count.BackColor = Color.Linen
                    lbl_Deck_Count.ForeColor = Color.Black
                    lbl_Card_Count.Text = CStr(0)
                    lbl_Deck_Count.Text = CStr(0)
                    lbl_Total_Cards.Text = CStr(0)
                    lbl_Cards_Left.Text = CStr(0)
                    button_New_Count.Enabled = True
                    button_New_Count.ForeColor = Color.Black
                    button_Start.Enabled = False
                    button_True_Count.Enabled = False
                    button_Pause_Count.Enabled = False
                    ' The concatenation produces "Ready for Count", because the empty string adds
                    ' nothing.
                    lbl_Action.Text = ("Ready " & "for " & "" & "Count")

                    rb_1_Deck.Enabled = True
                    rb_2_Decks.Enabled = True
                    rb_6_Decks.Enabled = True
                    rb_8_Decks.Enabled = True
                    CardTimer.Enabled = False

                    MsgBox("Your Automatic Count has been halted.  " & NL & _
                            "Click on New Count button to reset. " _
                            , MsgBoxStyle.Exclamation, "Counting Alert")

                    Exit Sub
                End If

            Else

                MsgBox("You cannot halt a count that  " & NL & _
                        "has not yet been started. " _
                    , MsgBoxStyle.Exclamation, "Counting Alert")

                Exit Sub
            End If

        Else

            MsgBox("You cannot halt a Manual Count. This option  " & NL & _
                        "is only available for Automatic Counts. " _
                    , MsgBoxStyle.Exclamation, "Counting Alert")
            Exit Sub
        End If

    End Sub

#End Region

End Class
