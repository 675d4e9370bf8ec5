' Turns the running card count into a true count and freezes the deck-count and play-style choices
' on the form. GetTrueCount reads the shared fields NumDecks, DeckUsed and NumCards. It divides
' the count by the decks remaining, writes the rounded result back into NumCards as well as into
' TrueCount, and shows it in lbl_Card_Count. UpdateNumDecks reads NumDecks, TotalCards and the two
' style radio buttons, stores the chosen style in Aggressive and leaves only the matching deck and
' style buttons enabled. Neither method calls the other, so callers decide when each runs and in
' what order.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
#Region "Code Refactored into sub-procedures for more clarity"
''' <summary>
''' Converts the running count in NumCards into a true count by dividing it by the decks still left,
''' NumDecks minus DeckUsed, and shows the result in lbl_Card_Count. DeckUsed is matched only on
''' exact quarter-deck steps. Any other value, or a NumDecks other than 1, 2, 6 or 8, matches no
''' Case and leaves both NumCards and the label unchanged. So does a shoe with every deck played,
''' since no deck is left to divide by.
''' </summary>
Public Sub GetTrueCount()
    ' Only equality is tested here. A DeckUsed larger than NumDecks passes this check and goes on
    ' to the inner Select, where it finds no matching Case because each inner list stops at its
    ' own deck count, so nothing changes either way.
    If DeckUsed = NumDecks Then Exit Sub
    ' NumDecks picks one of four inner Select blocks. Each inner block lists the quarter-deck
    ' steps from 0 upward, and each branch divides by the literal difference of its deck count
    ' minus that step rather than computing it from the fields.
    Select Case NumDecks
        Case 1: 'START OF ONE DECK SELECTION
            ' One deck gives only three dividing steps, so the divisor runs from 0.75 down to 0.25
            ' and the true count can reach four times the running count. For example, NumCards 3
            ' at DeckUsed 0.75 becomes 3 / 0.25 = 12.
            Select Case DeckUsed
                ' An empty Case: at DeckUsed 0 nothing is divided, so NumCards and the label keep
                ' the raw running count.
                Case 0
                Case 0.25
                    ' The VB "/" operator always yields a floating-point result, so TrueCount
                    ' holds the unrounded quotient. For example, NumCards 3 at DeckUsed 0.25 gives
                    ' 3 / 0.75 = 4.
                    TrueCount = NumCards / (1 - 0.25)
                    ' CInt rounds to the nearest whole number, with ties going to the even
                    ' neighbour. NumCards now holds the true count instead of the running count,
                    ' so later changes to NumCards build on this converted value. A second call at
                    ' the same DeckUsed divides it again.
                    NumCards = CInt(TrueCount)
                    ' The label shows the rounded value in NumCards, not the fractional TrueCount.
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 0.5
                    TrueCount = NumCards / (1 - 0.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 0.75
                    TrueCount = NumCards / (1 - 0.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1
                    TrueCount = NumCards / (1 - 1)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
            End Select '--END-- ONE DECK SELECTION
        ' The two-deck branches follow the same three steps: divide, round into NumCards, then
        ' show the result on the label.
        Case 2: 'START OF TWO DECK SELECTION
            Select Case DeckUsed
                Case 0
                Case 0.25
                    TrueCount = NumCards / (2 - 0.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 0.5
                    TrueCount = NumCards / (2 - 0.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 0.75
                    TrueCount = NumCards / (2 - 0.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1
                    TrueCount = NumCards / (2 - 1)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1.25
                    TrueCount = NumCards / (2 - 1.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1.5
                    TrueCount = NumCards / (2 - 1.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1.75
                    TrueCount = NumCards / (2 - 1.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 2
                    TrueCount = NumCards / (2 - 2)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
            End Select '--END-- TWO DECK SELECTION
        ' The six-deck branches run DeckUsed from 0.25 to 5.75 in quarters, so the divisor falls
        ' from 5.75 to 0.25.
        Case 6: 'START OF SIX DECK SELECTION
            Select Case DeckUsed
                Case 0
                Case 0.25
                    TrueCount = NumCards / (6 - 0.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 0.5
                    TrueCount = NumCards / (6 - 0.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 0.75
                    TrueCount = NumCards / (6 - 0.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1
                    TrueCount = NumCards / (6 - 1)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1.25
                    TrueCount = NumCards / (6 - 1.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1.5
                    ' Worked case: NumCards 9 at DeckUsed 1.5 gives 9 / 4.5 = 2. CInt keeps that
                    ' as 2, and the label shows "2".
                    TrueCount = NumCards / (6 - 1.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1.75
                    TrueCount = NumCards / (6 - 1.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 2
                    TrueCount = NumCards / (6 - 2)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 2.25
                    TrueCount = NumCards / (6 - 2.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 2.5
                    TrueCount = NumCards / (6 - 2.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 2.75
                    TrueCount = NumCards / (6 - 2.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 3
                    TrueCount = NumCards / (6 - 3)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 3.25
                    TrueCount = NumCards / (6 - 3.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 3.5
                    TrueCount = NumCards / (6 - 3.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 3.75
                    TrueCount = NumCards / (6 - 3.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 4
                    TrueCount = NumCards / (6 - 4)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 4.25
                    TrueCount = NumCards / (6 - 4.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 4.5
                    TrueCount = NumCards / (6 - 4.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 4.75
                    TrueCount = NumCards / (6 - 4.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 5
                    TrueCount = NumCards / (6 - 5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 5.25
                    TrueCount = NumCards / (6 - 5.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 5.5
                    TrueCount = NumCards / (6 - 5.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 5.75
                    TrueCount = NumCards / (6 - 5.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 6
                    TrueCount = NumCards / (6 - 6)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
            End Select '--END-- SIX DECK SELECTION
        ' The eight-deck branches keep the same pattern over the quarter steps from 0.25 to 7.75,
        ' so the divisor falls from 7.75 to 0.25.
        Case 8: 'START OF EIGHT DECK SELECTION
            Select Case DeckUsed
                Case 0
                Case 0.25
                    TrueCount = NumCards / (8 - 0.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 0.5
                    TrueCount = NumCards / (8 - 0.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 0.75
                    TrueCount = NumCards / (8 - 0.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1
                    TrueCount = NumCards / (8 - 1)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1.25
                    TrueCount = NumCards / (8 - 1.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1.5
                    TrueCount = NumCards / (8 - 1.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 1.75
                    TrueCount = NumCards / (8 - 1.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 2
                    TrueCount = NumCards / (8 - 2)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 2.25
                    TrueCount = NumCards / (8 - 2.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 2.5
                    TrueCount = NumCards / (8 - 2.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 2.75
                    TrueCount = NumCards / (8 - 2.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 3
                    TrueCount = NumCards / (8 - 3)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 3.25
                    TrueCount = NumCards / (8 - 3.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 3.5
                    TrueCount = NumCards / (8 - 3.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 3.75
                    TrueCount = NumCards / (8 - 3.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 4
                    ' Tie example: NumCards 10 at DeckUsed 4 gives 10 / 4 = 2.5. CInt turns that
                    ' into 2, the even neighbour, not 3.
                    TrueCount = NumCards / (8 - 4)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 4.25
                    TrueCount = NumCards / (8 - 4.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 4.5
                    TrueCount = NumCards / (8 - 4.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 4.75
                    TrueCount = NumCards / (8 - 4.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 5
                    TrueCount = NumCards / (8 - 5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 5.25
                    TrueCount = NumCards / (8 - 5.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 5.5
                    TrueCount = NumCards / (8 - 5.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 5.75
                    TrueCount = NumCards / (8 - 5.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 6
                    TrueCount = NumCards / (8 - 6)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 6.25
                    TrueCount = NumCards / (8 - 6.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 6.5
                    TrueCount = NumCards / (8 - 6.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 6.75
                    TrueCount = NumCards / (8 - 6.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 7
                    TrueCount = NumCards / (8 - 7)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 7.25
                    TrueCount = NumCards / (8 - 7.25)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 7.5
                    TrueCount = NumCards / (8 - 7.5)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 7.75
                    ' Near the end of the shoe the divisor is 0.25, so the count is multiplied by
                    ' four: NumCards -3 becomes -12.
                    TrueCount = NumCards / (8 - 7.75)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
                Case 8
                    TrueCount = NumCards / (8 - 8)
                    NumCards = CInt(TrueCount)
                    lbl_Card_Count.Text = CStr(NumCards)
            End Select '--END-- EIGHT DECK SELECTION
    End Select
End Sub
''' <summary>
''' Enables only the deck radio button that matches NumDecks and only the style button that matches
''' Aggressive, and disables the others so they can't be picked. It acts only while TotalCards is at
''' most 1. Once TotalCards is larger, it returns at once and the enabled states stay as last set.
''' </summary>
Public Sub UpdateNumDecks()
    'START OF DECK VALUE UPDATE!
    If TotalCards > 1 Then
        ' Returning here leaves the radio buttons and Aggressive untouched. The check uses
        ' TotalCards, not NumCards or DeckUsed, so it does not depend on the count that
        ' GetTrueCount rewrites.
        Exit Sub
    End If
    ' Only 1, 2, 6 and 8 are handled. Any other NumDecks leaves all four deck buttons in whatever
    ' enabled state they already had.
    Select Case NumDecks
        Case 1
            ' The button kept enabled is the one for the current NumDecks. The other three are
            ' disabled, so the deck count can't be switched from the form after this runs.
            rb_1_Deck.Enabled = True
            rb_2_Decks.Enabled = False
            rb_6_Decks.Enabled = False
            rb_8_Decks.Enabled = False
        Case 2
            rb_1_Deck.Enabled = False
            rb_2_Decks.Enabled = True
            rb_6_Decks.Enabled = False
            rb_8_Decks.Enabled = False
        Case 6
            rb_1_Deck.Enabled = False
            rb_2_Decks.Enabled = False
            rb_6_Decks.Enabled = True
            rb_8_Decks.Enabled = False
        Case 8
            rb_1_Deck.Enabled = False
            rb_2_Decks.Enabled = False
            rb_6_Decks.Enabled = False
            rb_8_Decks.Enabled = True
    End Select
    ' If neither style button is checked, Aggressive keeps its earlier value.
    If rb_Aggressive.Checked = True Then
        ' Aggressive is read from the buttons before the enabling step below. That way the style
        ' button left enabled always matches the latest choice rather than an older value.
        Aggressive = True
    ElseIf rb_Conservative.Checked = True Then
        Aggressive = False
    End If
    'To ensure neither both were clickable...
    Select Case Aggressive
        ' False keeps only the Conservative button clickable and greys out Aggressive.
        Case False
            rb_Aggressive.Enabled = False
            rb_Conservative.Enabled = True
        Case True
            ' True keeps only the Aggressive button clickable and greys out Conservative.
            rb_Aggressive.Enabled = True
            rb_Conservative.Enabled = False
    End Select
End Sub
#End Region
End Class
