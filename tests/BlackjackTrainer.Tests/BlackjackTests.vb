''' <summary>
''' The rules of the table, through Blackjack as PlayingField drives it, on a rigged shoe. A Deal
''' draws player, dealer up card, player, dealer hole card; later cards go to hits and the dealer.
''' </summary>
Public Class BlackjackTests

    ''' <summary>
    ''' Each test builds its own Blackjack, so rules set after Table and before Deal apply to a
    ''' fresh table; Stack puts the given values on top of its Game shoe, with 1 for an ace and 13
    ''' counting ten, as the traces below show.
    ''' </summary>
    Private Function Table(ByVal ParamArray cards() As Integer) As Blackjack
        Dim bj As New Blackjack
        Stack(bj.Game, cards)
        Return bj
    End Function

    <Fact>
    Public Sub DealerHitsSoft17OnlyWhenTheRuleSaysSo()
        ' Player 10 and 9 make 19 against a 6 up and an ace in the hole, a soft 17. Hitting draws
        ' the 10 for a hard 17, and the 19 returns 20 on a bet of 10, stake included.
        Dim hits As Blackjack = Table(10, 6, 9, 1, 10)
        hits.Deal(10)
        hits.Stand()
        Assert.NotNull(hits.DealerCards(2))
        Assert.Equal(17, hits.DealerTotal(1))
        Assert.Equal(20.0, hits.Payout)

        ' Same shoe with the rule off: the dealer keeps the soft 17 and draws no third card, and
        ' the 19 still returns 20.
        Dim stands As Blackjack = Table(10, 6, 9, 1, 10)
        stands.DealerHitSoft17 = False
        stands.Deal(10)
        stands.Stand()
        Assert.Null(stands.DealerCards(2))
        Assert.Equal(20.0, stands.Payout)
    End Sub

    <Fact>
    Public Sub StandSettlesAPushAndAWin()
        ' 18 against 18 gives back only the stake of 10.
        Dim push As Blackjack = Table(10, 10, 8, 8)
        push.Deal(10)
        push.Stand()
        Assert.Equal(10.0, push.Payout)

        ' The dealer's 16 draws the 10 and busts at 26, so the 18 is paid 20.
        Dim bust As Blackjack = Table(10, 10, 8, 6, 10)
        bust.Deal(10)
        bust.Stand()
        Assert.Equal(20.0, bust.Payout)
    End Sub

    <Fact>
    Public Sub DealClearsEveryHandEvenWithNoSplitting()
        ' Player 2 and 3 hit a 4 against 10 and 7. The second deal gives 5 and 6, so a third card
        ' left over from the first hand would show in PlayerCards(0, 2) and lift the total past
        ' 11.
        Dim bj As Blackjack = Table(2, 10, 3, 7, 4, 5, 10, 6, 7)
        bj.SplitHands = 0
        bj.Deal(10)
        bj.Hit()
        bj.Stand()
        bj.Deal(10)
        Assert.Null(bj.PlayerCards(0, 2))
        Assert.Equal(11, bj.PlayerTotal(0))
    End Sub

    <Fact>
    Public Sub CharlieWinsWhenTheHandReachesTheChosenNumberOfCards()
        ' Player 2 and 3 against the dealer's 17. Two hits make four cards totalling 9 and play
        ' goes on; the third hit makes five cards totalling 11, which still wins 20 though the
        ' dealer holds 17.
        Dim bj As Blackjack = Table(2, 10, 3, 7, 2, 2, 2)
        bj.CharlieCount = 5
        bj.Deal(10)
        bj.Hit()
        bj.Hit()
        Assert.False(bj.HandOver)
        bj.Hit()
        Assert.True(bj.HandOver)
        Assert.Equal(20.0, bj.Payout)
    End Sub

    <Fact>
    Public Sub NaturalPaysTheChosenPayoutAndLateDrawComparesTheDealersTwoCards()
        ' Ace and 13 is a natural; at 1.2 the bet of 10 returns 10 plus 12, so 22.
        Dim natural As Blackjack = Table(1, 10, 13, 7)
        natural.BlackjackPayout = 1.2
        natural.Deal(10)
        Assert.True(natural.HandOver)
        Assert.Equal(22.0, natural.Payout)

        ' The dealer's 10 and ace also make 21, so the natural only pushes for 10.
        Dim push As Blackjack = Table(1, 10, 13, 1)
        push.Deal(10)
        Assert.True(push.HandOver)
        Assert.Equal(10.0, push.Payout)

        ' With the late card rule the stacked ace still becomes the dealer's second card and is
        ' compared with the natural, again a push of 10.
        Dim late As Blackjack = Table(1, 10, 13, 1)
        late.DealerLateCard2 = True
        late.Deal(10)
        Assert.True(late.HandOver)
        Assert.Equal(10.0, late.Payout)
    End Sub

    <Fact>
    Public Sub DealerTwentyOneUnderATenEndsTheHand()
        ' A 10 up and an ace in the hole make 21 with no insurance to decide. The hand ends at the
        ' deal, the hole card turns up and the 19 loses the whole 10.
        Dim bj As Blackjack = Table(10, 10, 9, 1)
        bj.Deal(10)
        Assert.True(bj.HandOver)
        Assert.True(bj.DealerCards(1).Visible)
        Assert.Equal(0.0, bj.Payout)
    End Sub

    <Fact>
    Public Sub BustedSplitHandPaysNothingAndTheOtherMeetsTheDealer()
        ' 8 and 8 against 10 and 9. Hand 0 takes the 5, then hits the 10 and busts at 23. Play
        ' moves to hand 1, which only then draws the 3 and hits the 10 to 21, beating 19 for 20
        ' while the busted hand pays nothing.
        Dim bj As Blackjack = Table(8, 10, 8, 9, 5, 10, 3, 10)
        bj.Deal(10)
        bj.Split()
        bj.Hit(bj.HandNum)
        Assert.Equal(1, bj.HandNum)
        bj.Hit(bj.HandNum)
        Assert.True(bj.HandOver)
        Assert.Equal(20.0, bj.Payout)
    End Sub

    <Fact>
    Public Sub LastSplitHandBustingStillSettlesTheFirst()
        ' 8 and 8 against 17: hand 0 draws the 10 and stands on 18, and hand 1 draws the 6 and
        ' busts on the 10 at 24. The dealer still finishes at 17, and the 18 returns 20.
        Dim bj As Blackjack = Table(8, 10, 8, 7, 10, 6, 10)
        bj.Deal(10)
        bj.Split()
        bj.Stand(bj.HandNum)
        bj.Hit(bj.HandNum)
        Assert.True(bj.HandOver)
        Assert.Equal(17, bj.DealerTotal())
        Assert.Equal(20.0, bj.Payout)
    End Sub

    <Fact>
    Public Sub SplitHandMakingTwentyOneMovesPlayOnToTheNextHand()
        ' Aces split against 10 and 7: hand 0 draws the 13 for 21, and play passes at once to hand
        ' 1, which draws the 5 for 16.
        Dim bj As Blackjack = Table(1, 10, 1, 7, 13, 5)
        bj.Deal(10)
        bj.Split()
        Assert.False(bj.HandOver)
        Assert.Equal(1, bj.HandNum)
        Assert.Equal(16, bj.PlayerTotal(1))
    End Sub

    <Fact>
    Public Sub ResplitPairGoesToTheNextFreeHand()
        ' At a bet of 5, hand 0 draws the third 8 and splits again, so that 8 opens hand 2. Hand 0
        ' then draws 2 for 10, hand 1 draws 3 for 11 and hand 2 draws 10 for 18. Against 17 only
        ' the 18 wins, returning 10 of the 15 staked.
        Dim bj As Blackjack = Table(8, 10, 8, 7, 8, 2, 3, 10)
        bj.Deal(5)
        bj.Split()
        bj.Split()
        bj.Stand(bj.HandNum)
        bj.Stand(bj.HandNum)
        bj.Stand(bj.HandNum)
        Assert.Equal({10, 11, 18}, {bj.PlayerTotal(0), bj.PlayerTotal(1), bj.PlayerTotal(2)})
        Assert.Equal(10.0, bj.Payout)
    End Sub

    <Fact>
    Public Sub DoubledSplitHandIsSettledAtTwiceTheStakeAndPlayMovesOn()
        ' Against 6 and 10: hand 0 draws 3 for 11 and doubles on the 10 for 21, then hand 1 draws
        ' 10 for 18. The dealer's 16 busts on the 9, paying 20 on the doubled 10 and 10 on the 5.
        Dim first As Blackjack = Table(8, 6, 8, 10, 3, 10, 10, 9)
        first.Deal(5)
        first.Split()
        first.DoubleDown(5, first.HandNum)
        Assert.Equal(1, first.HandNum)
        Assert.False(first.HandOver)
        first.Stand(first.HandNum)
        Assert.Equal(30.0, first.Payout)

        ' Here hand 0 stands on 18, and hand 1 draws 3 for 11 and doubles on the 9 for 20. The
        ' dealer busts on the 9 again, for the same 30.
        Dim second As Blackjack = Table(8, 6, 8, 10, 10, 3, 9, 9)
        second.Deal(5)
        second.Split()
        second.Stand(second.HandNum)
        second.DoubleDown(5, second.HandNum)
        Assert.Equal(30.0, second.Payout)
    End Sub

    <Fact>
    Public Sub LateDrawSettlesTheInsuranceWhenTheLateCardMakesTwentyOne()
        ' Player 10 and 7 against an ace, with the late card rule. The 13 gives that ace 21, and
        ' with insurance taken Payout is 5.
        Dim bj As Blackjack = Table(10, 1, 7, 13, 10, 1, 6, 13, 9, 12, 8, 1)
        bj.DealerLateCard2 = True
        bj.Deal(5)
        bj.Insure(True)
        bj.Stand()
        Assert.Equal(5.0, bj.Payout)

        ' Insurance on a hand that busts before the late card is not carried into the next hand.
        bj.Deal(5)
        ' Player 10 and 6 takes insurance and then busts on the 13, so no late card is drawn for
        ' this hand.
        bj.Insure(True)
        bj.Hit()
        bj.Deal(5)
        bj.Stand()
        ' This hand deals 9 and 8 against a 12, and the late ace makes 21. No insurance is taken
        ' in this hand, so Payout stays at 0.
        Assert.Equal(21, bj.DealerTotal())
        Assert.Equal(0.0, bj.Payout)
    End Sub

    <Fact>
    Public Sub ShuffleCanLeaveACardInItsPlace()
        ' About one shuffle in three keeps some card where it was; a shuffle that never can is not
        ' fair.
        Dim kept As Boolean = False
        ' Forty new decks are each shuffled once; the test passes if any position r in any of them
        ' still holds card r.
        For i As Integer = 1 To 40
            Dim deck As New Deck
            deck.Shuffle()
            For r As Integer = 0 To 51
                If deck.Order(r) = r Then kept = True
            Next
        Next
        Assert.True(kept)
    End Sub

    <Fact>
    Public Sub PassingTheCutCardReshufflesBeforeTheNextDeal()
        Dim shuffled As Boolean = False
        Dim bj As New Blackjack
        AddHandler bj.Shuffling, Sub() shuffled = True
        ' ShoeLocation at CutCard puts the shoe at the cut card, yet this Deal raises no
        ' Shuffling.
        bj.Game.ShoeLocation = bj.CutCard
        bj.Deal(10)
        Assert.False(shuffled)
        bj.Deal(10)
        Assert.True(shuffled)
        ' The second Deal reshuffles first and then draws its four cards from the start, leaving
        ' ShoeLocation at 4.
        Assert.Equal(4, bj.Game.ShoeLocation)
    End Sub

End Class
