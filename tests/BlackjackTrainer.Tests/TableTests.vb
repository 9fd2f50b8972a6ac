''' <summary>
''' The jobs of the table window, clicked through the program's own forms. These need a display.
''' </summary>
Public Class TableTests

    <Fact>
    Public Sub StartOpensTheTableFillingTheScreenAndGameExitEndsIt()
        ' Main blocks in Application.Run, so the check runs from a timer tick inside that loop.
        ' Half a second after start it reads the table's bounds and clicks Game Exit, which ends
        ' the loop and lets Main return for the checks below.
        OnNewThread(Sub()
                        Dim seen As PlayingField = Nothing
                        Dim timer As New Windows.Forms.Timer With {.Interval = 500}
                        AddHandler timer.Tick, Sub()
                                                   timer.Stop()
                                                   seen = Screens.PlayingField
                                                   Assert.Equal(Screen.PrimaryScreen.WorkingArea, seen.Bounds)
                                                   seen.MenuItem4.PerformClick()
                                               End Sub
                        timer.Start()
                        BlackjackTrainer.Program.Main()
                        timer.Dispose()
                        ' The starting state is $1,000 in money, a $5 bet and Deal enabled. Each
                        ' play and bet button must also be drawn inside the client area at the
                        ' 8-point font Main sets.
                        Assert.Equal("Blackjack Trainer", seen.Text)
                        Assert.Equal("$1,000.00", seen.lblMoney2.Text)
                        Assert.Equal("$5.00", seen.lblBet2.Text)
                        Assert.True(seen.btnDeal.Enabled)
                        For Each button As Button In {seen.btnDeal, seen.btnHit, seen.btnStand, seen.btnDblDown, seen.btnSplit, seen.btnSurrender, seen.btnBetUp, seen.btnBetUpFive, seen.btnResetBet}
                            Assert.True(seen.ClientRectangle.Contains(button.Bounds), button.Text)
                        Next
                    End Sub)
    End Sub

    <Fact>
    Public Sub BetButtonsStepTheBetWithinTheMoney()
        AtTable(Sub(table As PlayingField)
                        ' From the $5 start one BetUp makes $25; a second BetUp and a BetUpFive
                        ' take it to $55, and Reset returns it to $5.
                        table.btnBetUp.PerformClick()
                        Assert.Equal("$25.00", table.lblBet2.Text)
                        table.btnBetUp.PerformClick()
                        table.btnBetUpFive.PerformClick()
                        Assert.Equal("$55.00", table.lblBet2.Text)
                        table.btnResetBet.PerformClick()
                        Assert.Equal("$5.00", table.lblBet2.Text)
                        ' The money is set through lblMoney's text. With only 20, a BetUp to $25
                        ' would pass the money, so the bet stays at $5.
                        table.lblMoney.Text = "20"
                        table.btnBetUp.PerformClick()
                        Assert.Equal("$5.00", table.lblBet2.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub DealTakesTheBetAndShowsTheTotals()
        AtTable(Sub(table As PlayingField)
                        ' Player 10 and 9 make 19 against a 10 up. The hole 7 is still face down,
                        ' so the dealer total shows only 10, and $5 has left the $1,000.
                        Stack(table.BJ.Game, 10, 10, 9, 7)
                        table.btnDeal.PerformClick()
                        Assert.Equal("$995.00", table.lblMoney2.Text)
                        Assert.Equal("19", table.lblPT.Text)
                        Assert.Equal("10", table.lblDT.Text)
                        Assert.NotNull(table.p2.Image)
                        Assert.NotNull(table.d2.Image)
                        Assert.False(table.btnDeal.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub HitBustLosesTheHand()
        AtTable(Sub(table As PlayingField)
                        ' 10 and 6 hits the 10 and busts at 26. The hand is lost at once, Deal
                        ' comes back on, and the dealer draws no third card.
                        Stack(table.BJ.Game, 10, 10, 6, 7, 10)
                        table.btnDeal.PerformClick()
                        table.btnHit.PerformClick()
                        Assert.Equal("You Lose", table.lblInfo.Text)
                        Assert.Equal("$995.00", table.lblMoney2.Text)
                        Assert.True(table.btnDeal.Enabled)
                        Assert.Null(table.BJ.DealerCards(2))
                    End Sub)
    End Sub

    <Fact>
    Public Sub StandShowsTheDealersHandAndSettles()
        AtTable(Sub(table As PlayingField)
                        ' 19 against the dealer's 10 and 10: standing turns the hole card, the
                        ' dealer stands on 20 without the 8, and the $5 is lost.
                        Stack(table.BJ.Game, 10, 10, 9, 10, 8)
                        table.btnDeal.PerformClick()
                        table.btnStand.PerformClick()
                        Assert.True(table.BJ.DealerCards(1).Visible)
                        Assert.Null(table.BJ.DealerCards(2))
                        Assert.Equal("20", table.lblDT.Text)
                        Assert.Equal("You Lose", table.lblInfo.Text)
                        Assert.Equal("$995.00", table.lblMoney2.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub DoubleDownTakesASecondStake()
        AtTable(Sub(table As PlayingField)
                        ' 5 and 6 doubles on the 10 for 21 against 17. Only that one card is
                        ' drawn, and the $10 staked returns $20, for $1,010.
                        Stack(table.BJ.Game, 5, 10, 6, 7, 10)
                        table.btnDeal.PerformClick()
                        table.btnDblDown.PerformClick()
                        Assert.Null(table.BJ.PlayerCards(0, 3))
                        Assert.Equal("You Win", table.lblInfo.Text)
                        Assert.Equal("$1,010.00", table.lblMoney2.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SplitStakesTheNewHandLikeTheFirst()
        AtTable(Sub(table As PlayingField)
                        ' Splitting 8s against 17 takes a second $5, leaving $990. Each hand draws
                        ' a 10 and stands on 18, and both wins return $20 each, for $1,010.
                        Stack(table.BJ.Game, 8, 10, 8, 7, 10, 10)
                        table.btnDeal.PerformClick()
                        table.btnSplit.PerformClick()
                        Assert.Equal("$990.00", table.lblMoney2.Text)
                        table.btnStand.PerformClick()
                        table.btnStand.PerformClick()
                        Assert.Equal("$1,010.00", table.lblMoney2.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SurrenderGivesBackHalfTheBet()
        AtTable(Sub(table As PlayingField)
                        ' 16 against 17 is surrendered, and half of the $5 comes back, leaving
                        ' $997.50.
                        Stack(table.BJ.Game, 10, 10, 6, 7)
                        table.btnDeal.PerformClick()
                        table.btnSurrender.PerformClick()
                        Assert.Equal("You Lose", table.lblInfo.Text)
                        Assert.Equal("$997.50", table.lblMoney2.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub InsuranceAsksYesOrNoAndThePeekSettles()
        AtTable(Sub(table As PlayingField)
                        ' An ace is up with a 13 in the hole, and while the question is open the
                        ' play and bet buttons are off. Taking insurance ends the hand on the
                        ' peek: the hole card shows, and the money settles at $997.50 with Deal on
                        ' again.
                        Stack(table.BJ.Game, 10, 1, 9, 13)
                        table.btnDeal.PerformClick()
                        Assert.Contains("Insurance?", table.lblInfo.Text)
                        Assert.True(table.btnInsYes.Visible)
                        For Each button As Button In {table.btnHit, table.btnDeal, table.btnBetUp, table.btnBetUpFive, table.btnResetBet}
                            Assert.False(button.Enabled, button.Text)
                        Next
                        table.btnInsYes.PerformClick()
                        Assert.False(table.btnInsYes.Visible)
                        Assert.True(table.BJ.DealerCards(1).Visible)
                        Assert.Equal("$997.50", table.lblMoney2.Text)
                        Assert.True(table.btnDeal.Enabled)

                        ' Every ace is offered insurance, not only one over a 21.
                        table.MenuItem5.PerformClick()
                        table.FE.Assist = "Show Basic"
                        ' After Game New, a fresh deal puts 19 against an ace over a 7. The
                        ' question still comes, and declining lets play go on with the book's
                        ' Stand shown and Hit on.
                        Stack(table.BJ.Game, 10, 1, 9, 7)
                        table.btnDeal.PerformClick()
                        Assert.Contains("Insurance?", table.lblInfo.Text)
                        table.btnInsNo.PerformClick()
                        Assert.False(table.BJ.HandOver)
                        Assert.Equal("You Should:" & Environment.NewLine & "Stand", table.lblInfo.Text)
                        Assert.True(table.btnHit.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub OptionsSaveKeepsTheRulesAndGameNewAppliesThem()
        AtTable(Sub(table As PlayingField)
                        ' MenuItem2 opens Options in place of the table; the Options MenuItem1
                        ' keeps the chosen items in FE and returns to the table.
                        table.MenuItem2.PerformClick()
                        Dim options As Options = Screens.Options
                        Assert.True(options.Visible)
                        Assert.False(table.Visible)
                        options.cbDecks.SelectedItem = "6 Decks"
                        options.cbCharlie.SelectedItem = "5 Cards"
                        options.cbBlackjack.SelectedItem = "6:5"
                        options.cbSplit.SelectedItem = "No Splitting"
                        options.MenuItem1.PerformClick()
                        Assert.True(table.Visible)
                        Assert.Equal("6 Decks", table.FE.Decks)

                        ' Opened again, the change to 2 Decks is dropped by the Options MenuItem2,
                        ' so FE still holds 6 Decks.
                        table.MenuItem2.PerformClick()
                        options.cbDecks.SelectedItem = "2 Decks"
                        options.MenuItem2.PerformClick()
                        Assert.True(table.Visible)
                        Assert.Equal("6 Decks", table.FE.Decks)

                        ' The money is lowered through lblMoney. Game New brings it back to $1,000
                        ' while parsing FE into BJ: 6 Decks gives 6, 5 Cards a Charlie of 5, 6:5 a
                        ' payout of 6 / 5 = 1.2, and No Splitting hides the split button.
                        table.lblMoney.Text = "20"
                        table.MenuItem5.PerformClick()
                        Assert.Equal("$1,000.00", table.lblMoney2.Text)
                        Assert.Equal(6, table.BJ.Decks)
                        Assert.Equal(5, table.BJ.CharlieCount)
                        Assert.Equal(1.2, table.BJ.BlackjackPayout)
                        Assert.False(table.btnSplit.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub HelpScreensOpenWithTheirTextAndOkGoesBack()
        AtTable(Sub(table As PlayingField)
                        ' Each help item maps to the form it shows. Each form is looked up only
                        ' after its click, so the one checked is the instance that click showed;
                        ' its first menu item must then bring the table back and hide the form.
                        Dim screensByItem As New Dictionary(Of MenuItem, Func(Of Form)) From {
                            {table.MenuItem8, Function() Screens.Intro},
                            {table.MenuItem9, Function() Screens.Basic},
                            {table.MenuItem10, Function() Screens.Counting},
                            {table.MenuItem11, Function() Screens.Links},
                            {table.MenuItem7, Function() Screens.About}}
                        For Each pair As KeyValuePair(Of MenuItem, Func(Of Form)) In screensByItem
                            pair.Key.PerformClick()
                            Dim help As Form = pair.Value.Invoke()
                            Assert.True(help.Visible, pair.Key.Text)
                            Assert.False(table.Visible)
                            ' Each help form carries its text in a control named l1, which must
                            ' not be empty.
                            Assert.NotEqual("", help.Controls("l1").Text)
                            help.Menu.MenuItems(0).PerformClick()
                            Assert.True(table.Visible)
                            Assert.False(help.Visible)
                        Next
                    End Sub)
    End Sub

    <Fact>
    Public Sub HistoryShowsTheCurrentGamesCardsAndActions()
        AtTable(Sub(table As PlayingField)
                        ' 19 against 10 and 7, then Stand. Row 0 records the deal, row 1 the
                        ' player's first card and row 5 the stand.
                        Stack(table.BJ.Game, 10, 10, 9, 7)
                        table.btnDeal.PerformClick()
                        table.btnStand.PerformClick()
                        table.MenuItem13.PerformClick()
                        Dim history As History = Screens.History
                        Assert.True(history.Visible)
                        Dim shown As DataTable = CType(history.dgHistory.DataSource, DataTable)
                        Assert.Equal("You - Deal", shown.Rows(0)("Action"))
                        Assert.Equal("You - 10H", shown.Rows(1)("Action"))
                        Assert.Equal("You - Stand", shown.Rows(5)("Action"))
                        history.MenuItem1.PerformClick()
                        Assert.True(table.Visible)

                        ' After Game New the screen is shown again, and rebinding to the new BJ's
                        ' History leaves no rows.
                        table.MenuItem5.PerformClick()
                        table.MenuItem13.PerformClick()
                        Assert.Equal(0, CType(history.dgHistory.DataSource, DataTable).Rows.Count)
                    End Sub)
    End Sub

    <Fact>
    Public Sub TrackDeckCountsThePassedAndTheLeftCards()
        AtTable(Sub(table As PlayingField)
                        table.FE.Assist = "Track Deck"
                        ' 10, 9, 2 and an ace are dealt, so four cards have passed. The expected
                        ' text is compared with carriage returns removed, so only line feeds
                        ' separate its four lines.
                        Stack(table.BJ.Game, 10, 9, 2, 1)
                        table.btnDeal.PerformClick()
                        Assert.Equal("Passed: 4" & vbLf & "Count: 2 Aces: 1" & vbLf & "Left: 36 / 48" & vbLf & "Count: -6 Aces: 3", table.lblInfo.Text.Replace(vbCr, ""))
                    End Sub)
    End Sub

    <Fact>
    Public Sub GameOverTurnsEveryButtonOffUntilGameNew()
        AtTable(Sub(table As PlayingField)
                        ' With $5 of money and a $5 bet, 16 against 17 is surrendered. The message
                        ' box is answered OK, and every play and bet button stays off.
                        table.lblMoney.Text = "5"
                        Stack(table.BJ.Game, 10, 10, 6, 7)
                        table.btnDeal.PerformClick()
                        Assert.Equal("Game Over!", AnswerMessage(DialogResult.OK, Sub() table.btnSurrender.PerformClick()))
                        For Each button As Button In {table.btnDeal, table.btnBetUp, table.btnBetUpFive, table.btnResetBet, table.btnHit, table.btnStand}
                            Assert.False(button.Enabled, button.Text)
                        Next

                        ' New gives the money back, and the bet that was lowered to the money plays on.
                        table.MenuItem5.PerformClick()
                        Assert.Equal("$1,000.00", table.lblMoney2.Text)
                        ' Jack and 9 meet a queen up and an ace in the hole. The dealer's 21 ends
                        ' the hand on the deal with no message, and the $2.50 bet is lost, leaving
                        ' $997.50.
                        Stack(table.BJ.Game, 11, 12, 9, 1, 13, 13, 8, 1)
                        Assert.Null(AnswerMessage(DialogResult.OK, Sub() table.btnDeal.PerformClick()))
                        Assert.Equal("$997.50", table.lblMoney2.Text)
                        Assert.True(table.btnDeal.Enabled)

                        ' A hand that ends on the deal itself leaves the deal and bet buttons off.
                        table.lblMoney.Text = "5"
                        ' With the money at 5, the next deal, 13 and 8 against 13 and an ace, also
                        ' ends on the deal, and Game Over is shown there.
                        Assert.Equal("Game Over!", AnswerMessage(DialogResult.OK, Sub() table.btnDeal.PerformClick()))
                        Assert.False(table.btnDeal.Enabled)
                        Assert.False(table.btnBetUp.Enabled)
                    End Sub)
    End Sub

End Class
