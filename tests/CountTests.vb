''' <summary>Jobs 2 to 6 of the main window, and the counting rules they rest on.</summary>
Public Class CountTests

    ''' <summary>
    ''' Deck and style choices are read into NumDecks and Aggressive when clicked, then locked once
    ''' the count starts.
    ''' </summary>
    <Fact> Sub Deck_and_style_buttons_are_taken_until_the_count_starts()
        Using f = NewMain()
            f.rb_6_Decks.Checked = True
            Assert.Equal(6, NumDecks)
            f.rb_Aggressive.Checked = True
            f.button_Start.PerformClick()
            Assert.True(Aggressive)
            ' Once started, every radio button except the two chosen ones is disabled.
            Assert.Equal({False, False, True, False, False, True}, {f.rb_1_Deck, f.rb_2_Decks, f.rb_6_Decks, f.rb_8_Decks, f.rb_Conservative, f.rb_Aggressive}.Select(Function(r) r.Enabled))
            f.button_Plus.PerformClick()
            f.rb_2_Decks.Checked = True ' a running count of 1 keeps the shoe
            Assert.Equal(6, NumDecks)
        End Using
    End Sub

    ''' <summary>
    ''' Start fills the shoe with NumDecks times 52 cards, 2 decks giving 104, and the timer then
    ''' replaces the hold picture with the first card dealt.
    ''' </summary>
    <Fact> Sub Start_Count_shuffles_shows_the_shoe_and_deals_the_first_card()
        Using f = NewMain()
            f.rb_2_Decks.Checked = True
            f.button_Start.PerformClick()
            Assert.Equal("104", f.lbl_Cards_Left.Text)
            Assert.Equal({False, True, True, False}, {f.button_Start, f.button_New_Count, f.button_True_Count, f.button_Pause_Count}.Select(Function(b) b.Enabled))
            WaitFor(Function() f.pic_BJ.Image IsNot f.pic_Hold_BJ.Image)
            ' CardPicture maps TempCard to its picture on frm_Cards, so the shown card must be the
            ' one just dealt.
            Assert.Same(CardPicture(TempCard), f.pic_BJ.Image)

            f.button_Plus.PerformClick()
            ' A second count is started from the File menu to check that the menu items behave
            ' like the buttons: 8 decks give 8 x 52 = 416 cards.
            f.mnu_File_NewCount.PerformClick()
            f.rb_8_Decks.Checked = True
            f.mnu_File_StartCount.PerformClick()
            Assert.Equal("416", f.lbl_Cards_Left.Text)
            Assert.Equal({False, True, True, False}, {f.button_Start, f.button_New_Count, f.button_True_Count, f.button_Pause_Count}.Select(Function(b) b.Enabled))
            Assert.False(f.rb_1_Deck.Enabled)
        End Using
    End Sub

    <Fact> Sub Card_buttons_count_by_hand_up_to_the_cut_point()
        Using f = NewMain()
            ' Card buttons are refused until Start has been pressed.
            Assert.StartsWith("Action Required|Please click on the ""Start Count""", Answer(AddressOf f.button_Plus.PerformClick).Single())
            f.button_Start.PerformClick()
            f.button_Plus.PerformClick()
            f.button_Plus.PerformClick()
            f.button_Zero.PerformClick()
            f.button_Minus.PerformClick()
            ' Plus, plus, zero, minus gives a running count of 1 + 1 + 0 - 1 = 1 after 4 cards, 52
            ' - 4 = 48 left, and no quarter deck yet, since one needs 13 cards.
            Assert.Equal({"1", "4", "48", "0"}, {f.lbl_Card_Count, f.lbl_Total_Cards, f.lbl_Cards_Left, f.lbl_Deck_Count}.Select(Function(l) l.Text))
            Assert.Equal("Bet 1 Unit", f.lbl_Action.Text)
            Press(f.button_Plus, 9)
            ' Nine more cards make 13, the first quarter deck, marked in maroon; the running count
            ' of 10 advises 4 units.
            Assert.Equal("0.25", f.lbl_Deck_Count.Text)
            Assert.Equal(Color.Maroon, f.lbl_Deck_Count.BackColor)
            Assert.Equal("Bet 4 Units", f.lbl_Action.Text)
            f.button_Minus.PerformClick()
            ' The maroon mark lasts only for the card that completes a quarter deck; the 14th card
            ' turns it back to linen.
            Assert.Equal(Color.Linen, f.lbl_Deck_Count.BackColor)
            Assert.Equal("9", f.lbl_Card_Count.Text)

            ' The 28 zero cards bring the total to 14 + 28 = 42, the cut point, without a message;
            ' the next card is the one refused with the notice, and the totals stay at 42 and 10.
            Press(f.button_Zero, 28)
            Dim seen = Answer(AddressOf f.button_Zero.PerformClick)
            Assert.StartsWith("New Count Required|Blackjack: Single Deck Pitch", seen.Single())
            Assert.Equal({"42", "10"}, {f.lbl_Total_Cards.Text, f.lbl_Cards_Left.Text})
            Assert.Equal({False, True, False, False}, {f.button_Start, f.button_New_Count, f.button_True_Count, f.button_Pause_Count}.Select(Function(b) b.Enabled))
        End Using
    End Sub

    <Theory>
    <InlineData(2, 83, "Double Deck Pitch")>
    <InlineData(6, 250, "6 Deck Shoe Game")>
    <InlineData(8, 333, "8 Deck Shoe Game")>
    Sub Each_shoe_stops_at_its_cut_point(decks As Integer, cut As Integer, words As String)
        Using f = NewMain()
            CType(f.GroupBox1.Controls("rb_" & decks & "_Decks"), RadioButton).Checked = True
            f.button_Start.PerformClick()
            ' Setting the totals by hand puts the shoe one card short of its cut point without
            ' dealing every card.
            TotalCards = cut - 1 ' the count so far
            CardsLeft = decks * 52 - TotalCards
            ' This card reaches the cut point, leaving decks x 52 - cut cards, for example 104 -
            ' 83 = 21 for two decks.
            f.button_Minus.PerformClick()
            Assert.Equal(CStr(decks * 52 - cut), f.lbl_Cards_Left.Text)
            ' The card after the cut point brings the notice naming the game, and TotalCards stays
            ' at the cut.
            Assert.Contains(words, Answer(AddressOf f.button_Plus.PerformClick).Single())
            Assert.Equal(cut, TotalCards)
            Assert.True(CountOver)
        End Using
    End Sub

    <Fact> Sub True_Count_divides_the_running_count_by_the_decks_left()
        Using f = NewMain()
            ' A True Count is refused before Start.
            Assert.StartsWith("Action Required|", Answer(AddressOf f.mnu_File_TrueCount.PerformClick).Single())
            f.button_Start.PerformClick()
            Press(f.button_Plus, 5)
            Dim seen = Answer(AddressOf f.button_True_Count.PerformClick)
            Assert.StartsWith("Counting Alert|You should not process a True Count", seen.Single())
            Assert.Equal("5", f.lbl_Card_Count.Text) ' no quarter deck used yet: nothing to divide by
            ' Eight more cards make 13, so DeckUsed becomes 0.25 and there is now something to
            ' divide by.
            Press(f.button_Zero, 8)
            Assert.Empty(Answer(AddressOf f.mnu_File_TrueCount.PerformClick))
            Assert.Equal("7", f.lbl_Card_Count.Text) ' 5 / (1 - 0.25)
            Assert.Equal("Bet 4 Units", f.lbl_Action.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Rows run decks, decks used, running count, expected count: 3 / 0.5 = 6, 7 / 1.75 = 4, 10 / 4
    ''' = 2.5 shown as 2, and 8 / 7.75 = 1.03 shown as 1; with no deck used, or with every deck
    ''' used, the running count is left as it is.
    ''' </summary>
    <Theory>
    <InlineData(1, 0, 3, 3)>
    <InlineData(1, 0.5, 3, 6)>
    <InlineData(2, 0.25, 7, 4)>
    <InlineData(6, 2, 10, 2)>
    <InlineData(8, 0.25, 8, 1)>
    <InlineData(1, 1, 2, 2)>
    <InlineData(2, 2, 2, 2)>
    <InlineData(6, 6, 2, 2)>
    <InlineData(8, 8, 2, 2)>
    Sub GetTrueCount_divides_by_the_decks_left_and_rounds(decks As Integer, used As Double, running As Integer, expected As Integer)
        Using f = NewMain()
            NumDecks = decks
            DeckUsed = used
            NumCards = running
            f.lbl_Card_Count.Text = CStr(running)
            f.GetTrueCount()
            Assert.Equal(expected, NumCards)
            Assert.Equal(CStr(expected), f.lbl_Card_Count.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Rows run aggressive, decks, running count and advice; the same count of 3 gives 3 units in
    ''' both styles here, while negative counts give the minimum bet or sitting out.
    ''' </summary>
    <Theory>
    <InlineData(False, 1, 6, "Bet 4 Units")>
    <InlineData(False, 8, 3, "Bet 3 Units")>
    <InlineData(False, 2, -3, "Min Bet or 40% of 1 Unit")>
    <InlineData(True, 1, 3, "Bet 3 Units")>
    <InlineData(True, 2, 1, "Bet 2 Units")>
    <InlineData(True, 6, 9, "Bet 7 Units")>
    <InlineData(True, 8, 7, "Bet 8 Units")>
    <InlineData(True, 6, -5, "Sit Out or Leave Table")>
    Sub UpdateAction_advises_the_bet_for_style_shoe_and_count(bold As Boolean, decks As Integer, running As Integer, advice As String)
        Using f = NewMain()
            Aggressive = bold
            NumDecks = decks
            NumCards = running
            f.UpdateAction()
            Assert.Equal(advice, f.lbl_Action.Text)
        End Using
    End Sub

    <Fact> Sub Deck_Routine_marks_quarter_decks_and_plays_nothing_with_Sound_off()
        Using f = NewMain()
            f.mnu_Opt_Sound_Off.PerformClick()
            WAV_FileName = "deck.wav"
            ' Each tuple is TotalCards, the label text and DeckUsed: 52 and 91 are multiples of
            ' 13, giving 1.00 and 1.75, and 430, past an 8-deck shoe's 416, still reads 8.00.
            For Each c In {(52, "1.00", 1.0), (91, "1.75", 1.75), (430, "8.00", 8.0)}
                TotalCards = c.Item1
                f.Deck_Routine()
                Assert.Equal({c.Item2, CStr(c.Item3)}, {f.lbl_Deck_Count.Text, CStr(DeckUsed)})
                Assert.Equal(Color.Maroon, f.lbl_Deck_Count.BackColor)
            Next
            ' With sound off the routine leaves WAV_FileName as it was.
            Assert.Equal("deck.wav", WAV_FileName)
            TotalCards = 92
            f.Deck_Routine()
            ' At 92 cards, not a multiple of 13, the label keeps its last text and goes back to
            ' linen.
            Assert.Equal({"8.00", "Linen"}, {f.lbl_Deck_Count.Text, f.lbl_Deck_Count.BackColor.Name})
        End Using
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(6)>
    <InlineData(8)>
    Sub Shuffled_shoe_deals_each_card_once_with_its_picture(decks As Integer)
        ' This test needs no main window: the shoe is shuffled and dealt straight through the
        ' module's routines.
        NumDecks = decks
        Shuffle_Cards()
        Dim seen As New HashSet(Of Integer)
        For card = 1 To decks * 52
            GetCardValue()
            Load_Card()
            Assert.InRange(TempCard, 1, decks * 52)
            ' Every card number from 1 to decks x 52 must come out exactly once, and the card
            ' window shows each one's picture.
            Assert.True(seen.Add(TempCard), "card " & TempCard & " dealt twice")
            Assert.Same(CardPicture(TempCard), CardForm.pic_Card.Image)
        Next
        ' Once the whole shoe is dealt, strAllCards is empty.
        Assert.Equal("", strAllCards)
    End Sub

    <Fact> Sub New_Count_is_refused_before_the_first_card_then_resets_everything()
        Using f = NewMain()
            f.button_Start.PerformClick()
            ' Right after Start, before the first card is counted, New Count is refused.
            Assert.StartsWith("Counting Alert|You cannot start a New Count", Answer(AddressOf f.button_New_Count.PerformClick).Single())
            f.button_Plus.PerformClick()
            f.button_Minus.PerformClick() ' a running count of 0 after two cards
            ' After two counted cards a New Count goes through without a message and resets
            ' TotalCards.
            Assert.Empty(Answer(AddressOf f.mnu_File_NewCount.PerformClick))
            Assert.Equal(0, TotalCards)
            f.button_Start.PerformClick()
            f.button_Plus.PerformClick()
            f.button_Minus.PerformClick()
            WaitFor(Function() f.pic_BJ.Image IsNot f.pic_Hold_BJ.Image)
            ' The timer's first card is awaited so the reset can be checked to put the hold
            ' picture back.
            Assert.Empty(Answer(AddressOf f.button_New_Count.PerformClick))
            Assert.Equal("Ready for Count", f.lbl_Action.Text)
            Assert.Equal({"0", "0", "0", "0"}, {f.lbl_Card_Count, f.lbl_Deck_Count, f.lbl_Total_Cards, f.lbl_Cards_Left}.Select(Function(l) l.Text))
            Assert.Same(f.pic_Hold_BJ.Image, f.pic_BJ.Image)
            ' After a reset only Start is enabled, the deck choices are open again, and
            ' CountStarted is cleared.
            Assert.Equal({True, False, False, False}, {f.button_Start, f.button_New_Count, f.button_True_Count, f.button_Pause_Count}.Select(Function(b) b.Enabled))
            Assert.True(f.rb_2_Decks.Enabled)
            Assert.Equal({0, 0, 0}, {NumCards, TotalCards, CardsLeft})
            Assert.False(CountStarted)
        End Using
    End Sub
End Class
