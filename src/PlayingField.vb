' Runs the blackjack table form. Button clicks become calls on the Blackjack object BJ, while the
' player's money and bet are kept as numbers in lblMoney and lblBet, with lblMoney2 and lblBet2
' showing them formatted. Each move handler first asks CheckAction whether the move agrees with
' the book move in action, which ShowCards looks up in the strategy table dt from the first two
' cards whenever needaction is set. ShowCards then calls Assist to fill the help labels, settles
' the money once BJ reports the hand over, and calls SetButtons. NewGame must run before any deal,
' since it builds BJ and copies the FrontEnd options onto it.
Imports System.Threading

Public Class PlayingField
    ''' <summary>
    ''' Raised by BJ. The loop of 800 one-millisecond sleeps, each followed by DoEvents, keeps
    ''' "Reshuffling..." on screen for at least about 0.8 seconds while the form still repaints and
    ''' takes input.
    ''' </summary>
    Public Sub BJ_Shuffling() Handles BJ.Shuffling
        lblInfo.Text = "Reshuffling..."
        Dim i As Integer
        For i = 1 To 800
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
        Next
        lblInfo.Text = ""
    End Sub

    ''' <summary>
    ''' Raised by BJ. Every move, deal and bet button is turned off so only Yes and No can be used,
    ''' and SetButtons leaves them so while lblInfo contains "Insur".
    ''' </summary>
    Public Sub BJ_OfferInsurance() Handles BJ.OfferInsurance
        lblInfo.Text = "Insurance?"
        btnInsYes.Visible = True
        btnInsNo.Visible = True
        btnHit.Enabled = False
        btnStand.Enabled = False
        btnDblDown.Enabled = False
        btnDeal.Enabled = False
        btnBetUp.Enabled = False
        btnBetUpFive.Enabled = False
        btnResetBet.Enabled = False
    End Sub
    Private Sub btnInsYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsYes.Click
        btnInsYes.Visible = False
        btnInsNo.Visible = False
        ' Insurance costs half the bet: with a bet of 20 and 1000 in lblMoney the balance becomes
        ' 990.
        lblMoney.Text = CDbl(lblMoney.Text) - CDbl(lblBet.Text) / 2
        lblMoney2.Text = CDbl(lblMoney.Text).ToString("$#,###,##0.00")
        lblInfo.Text = ""
        BJ.Insure(True)
        ' No move has been made yet, so the book's move for the first two cards is looked up again.
        needaction = True
        ShowCards()
    End Sub

    ''' <summary>
    ''' Declining costs nothing, and as with Yes the book move for the first two cards is looked up
    ''' again.
    ''' </summary>
    Private Sub btnInsNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsNo.Click
        btnInsYes.Visible = False
        btnInsNo.Visible = False
        lblInfo.Text = ""
        BJ.Insure(False)
        needaction = True
        ShowCards()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Clears all six dealer boxes and the six boxes of each of the four player hands, so no card
    ''' from the previous deal stays on screen when the new hands hold fewer cards.
    ''' </summary>
    Public Sub ResetImages()
        d1.Image = Nothing
        d2.Image = Nothing
        d3.Image = Nothing
        d4.Image = Nothing
        d5.Image = Nothing
        d6.Image = Nothing
        p1.Image = Nothing
        p2.Image = Nothing
        p3.Image = Nothing
        p4.Image = Nothing
        p5.Image = Nothing
        p6.Image = Nothing
        p41.Image = Nothing
        p42.Image = Nothing
        p43.Image = Nothing
        p44.Image = Nothing
        p45.Image = Nothing
        p46.Image = Nothing
        p31.Image = Nothing
        p32.Image = Nothing
        p33.Image = Nothing
        p34.Image = Nothing
        p35.Image = Nothing
        p36.Image = Nothing
        p21.Image = Nothing
        p22.Image = Nothing
        p23.Image = Nothing
        p24.Image = Nothing
        p25.Image = Nothing
        p26.Image = Nothing
    End Sub

    Private Sub btnDeal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeal.Click
        ' The bet is taken before dealing and ShowCards adds BJ.Payout back when the hand ends. A
        ' bet of 10 from 1000 leaves 990, and a payout of 20 brings it to 1010.
        ResetImages()
        lblMoney.Text = CDbl(lblMoney.Text) - CDbl(lblBet.Text)
        lblMoney2.Text = CDbl(lblMoney.Text).ToString("$#,###,##0.00")
        BJ.Deal(CDbl(lblBet.Text))
        ' Makes the next ShowCards look up the book move for the two new cards.
        needaction = True
        ShowCards()
    End Sub

    ''' <summary>
    ''' Returns False to block the move named by which. After the first move of a hand action is
    ''' empty, because ShowCards clears it on every call and refills it only while needaction is
    ''' set, and an empty action lets every move through.
    ''' </summary>
    Public Function CheckAction(ByVal which As String) As Boolean
        CheckAction = True
        Dim result As DialogResult
        If action = "" Then
            Exit Function
        End If

        ' In Force Basic mode lblInfo holds "You Will:" and the book move, so any move whose name
        ' is not a substring of that text is refused outright.
        If lblInfo.Text.Contains("You Will") And Not lblInfo.Text.Contains(which) Then
            MessageBox.Show("The Book Suggests: " & action & ".")
            CheckAction = False
        ElseIf lblAssist.Text.Contains("Warnings") And Not action.Contains(which) Then
            result = MessageBox.Show("The Book Suggests: " & action & ".  Continue?", "Blackjack Trainer", _
            MessageBoxButtons.YesNo, MessageBoxIcon.None, _
            MessageBoxDefaultButton.Button1)

            If result = Windows.Forms.DialogResult.No Then
                CheckAction = False
            End If
        End If
    End Function

    Private Sub btnHit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHit.Click
        If CheckAction("Hit") Then
            ' Hit works on the hand BJ.HandNum points to, so after a split the buttons act on the
            ' current hand.
            BJ.Hit(BJ.HandNum)
            ShowCards()
            ' These lines must follow ShowCards, whose SetButtons call has just turned these
            ' buttons back on by its own rules. Disabling them here keeps split, double down and
            ' surrender off after a hit until a redraw from another button.
            btnSplit.Enabled = False
            btnDblDown.Enabled = False
            btnSurrender.Enabled = False
        End If
    End Sub

    Private Sub btnStand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStand.Click
        If CheckAction("Stand") Then
            BJ.Stand(BJ.HandNum)
            ShowCards()
        End If
    End Sub

    Private Sub btnSurrender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSurrender.Click
        If CheckAction("Surrender") Then
            BJ.Surrender()
            ShowCards()
        End If
    End Sub

    Private Sub btnSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplit.Click
        If CheckAction("Split") Then
            ' The new hand is staked like the first: another lblBet amount is deducted.
            lblMoney.Text = CDbl(lblMoney.Text) - CDbl(lblBet.Text)
            lblMoney2.Text = CDbl(lblMoney.Text).ToString("$#,###,##0.00")
            BJ.Split()
            ShowCards()
            ' As with Hit, surrender is turned off only after ShowCards has reset the buttons.
            btnSurrender.Enabled = False
        End If
    End Sub

    Private Sub btnDblDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDblDown.Click
        If CheckAction("Double Down") Then
            ' Doubling down stakes another lblBet amount, which is taken here. The same amount
            ' goes to BJ.DoubleDown with the current hand number.
            lblMoney.Text = CDbl(lblMoney.Text) - CDbl(lblBet.Text)
            lblMoney2.Text = CDbl(lblMoney.Text).ToString("$#,###,##0.00")
            BJ.DoubleDown(CDbl(lblBet.Text), BJ.HandNum)
            ShowCards()
            btnSurrender.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rewrites lblInfo and lblAssist for the help mode in FE.Assist. Both labels are cleared
    ''' first, so None and Demonstrate leave them empty. ShowCards calls this before writing the
    ''' hand's result, so a result message replaces the help text.
    ''' </summary>
    Public Sub Assist()
        ' The insurance prompt is saved because clearing lblInfo would lose it. It is put back at
        ' the end so SetButtons still sees "Insur" and keeps the buttons locked.
        Dim temp As String = lblInfo.Text
        lblInfo.Text = ""
        lblAssist.Text = ""
        Select Case FE.Assist
            Case "None"
            Case "Track Deck"
                Dim passed As Double, count As Double, Aces As Double, Acespassed As Double
                Dim Decklocation As Double, DeckLeft As Double, CardsLeft As Double
                Dim i As Integer, CardLocation As Integer
                passed = 0
                count = 0
                Aces = 0
                Acespassed = 0
                Decklocation = 0
                DeckLeft = 0
                CardsLeft = 0
                ' ShoeLocation is the number of cards already dealt from a shoe of Decks times 52.
                ' DeckLeft counts the cards still to come before the cut card, and CardsLeft
                ' counts all cards left in the shoe.
                Decklocation = BJ.Game.ShoeLocation
                DeckLeft = BJ.Game.CutCardLocation - BJ.Game.ShoeLocation
                CardsLeft = BJ.Decks * 52 - BJ.Game.ShoeLocation

                ' Each entry of Game.Order is a shoe position. Dividing by 52 picks the deck, and
                ' the remainder is looked up in that deck's own Order, so position 105 means deck
                ' 2, place 1. Cards worth more than 8 and aces add one, and cards worth 2 to 8
                ' take one away: a 10, a 5 and an ace passed give a count of 1 with one ace.
                For i = 0 To BJ.Game.ShoeLocation - 1
                    CardLocation = BJ.Game.Order(i)
                    If BJ.Game.Decks(CardLocation \ 52).Cards(BJ.Game.Decks(CardLocation \ 52).Order(CardLocation Mod 52)).PointValue > 8 Then
                        passed = passed + 1
                    ElseIf BJ.Game.Decks(CardLocation \ 52).Cards(BJ.Game.Decks(CardLocation \ 52).Order(CardLocation Mod 52)).PointValue > 1 Then
                        passed = passed - 1
                    Else
                        passed = passed + 1
                        Acespassed = Acespassed + 1
                    End If
                Next
                ' The same count over the cards not yet dealt, from ShoeLocation to the end of the
                ' shoe.
                For i = BJ.Game.ShoeLocation To BJ.Decks * 52 - 1
                    CardLocation = BJ.Game.Order(i)
                    If BJ.Game.Decks(CardLocation \ 52).Cards(BJ.Game.Decks(CardLocation \ 52).Order(CardLocation Mod 52)).PointValue > 8 Then
                        count = count + 1
                    ElseIf BJ.Game.Decks(CardLocation \ 52).Cards(BJ.Game.Decks(CardLocation \ 52).Order(CardLocation Mod 52)).PointValue > 1 Then
                        count = count - 1
                    Else
                        count = count + 1
                        Aces = Aces + 1
                    End If
                Next

                lblInfo.Text = "Passed: " & Decklocation & Environment.NewLine & _
                          "Count: " & passed & " Aces: " & Acespassed & Environment.NewLine
                With lblInfo
                    .Text = .Text & "Left: " & DeckLeft & " / " & CardsLeft & Environment.NewLine & _
                          "Count: " & count & " Aces: " & Aces
                End With
            Case "Warn Non-Basic"
                lblAssist.Text = "Warnings Active For Improper Strategy"
            Case "Show Basic"
                ' With no book move, as after the first decision of a hand, a plain hit-to-17 rule
                ' is shown instead.
                If action <> "" Then
                    lblInfo.Text = "You Should:" & Environment.NewLine & action
                Else
                    lblInfo.Text = "Hit To 17" & Environment.NewLine & _
                    "Stand Over 17"
                End If
            Case "Force Basic"
                If action <> "" Then
                    lblInfo.Text = "You Will:" & Environment.NewLine & action
                Else
                    lblInfo.Text = "Hit To 17" & Environment.NewLine & _
                    "Stand Over 17"
                End If
            Case "Demonstrate"
        End Select
        If temp.Contains("Insur") Then
            lblInfo.Text = lblInfo.Text & Environment.NewLine & "Insurance?"
        End If
    End Sub

    ''' <summary>
    ''' Redraws the player's hands and the dealer's cards from BJ, shows the totals and finds the
    ''' book move if needaction is set. It then updates the help text and either settles the
    ''' finished hand or sets the buttons for the next move. Every deal and move handler ends here,
    ''' so this is where the payout is added to the money.
    ''' </summary>
    Sub ShowCards()
        ' action is cleared on every call and refilled below only while needaction is True, so the
        ' book move covers just the first decision of a hand.
        action = ""
        Dim i, j As Integer
        ' Row i of PlayerCards is a hand and column j a card in it: hand 0 uses p1 to p6, and
        ' hands 1 to 3 use p21 to p26, p31 to p36 and p41 to p46. Hands with no first card are
        ' skipped, drawing stops at the first empty card, and indices with no matching box are not
        ' drawn.
        For i = 0 To BJ.PlayerCards.GetUpperBound(0)
            If Not BJ.PlayerCards(i, 0) Is Nothing Then
                For j = 0 To BJ.PlayerCards.GetUpperBound(1)
                    If BJ.PlayerCards(i, j) Is Nothing Then Exit For
                    Select Case j
                        Case 0
                            Select Case i
                                Case 0
                                    p1.Image = BJ.PlayerCards(i, j).GetBitmap
                                    ' BringToFront on each newly drawn box puts the later card on
                                    ' top of the earlier ones.
                                    p1.BringToFront()
                                Case 1
                                    p21.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p21.BringToFront()
                                Case 2
                                    p31.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p31.BringToFront()
                                Case 3
                                    p41.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p41.BringToFront()
                            End Select
                        Case 1
                            Select Case i
                                Case 0
                                    p2.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p2.BringToFront()
                                Case 1
                                    p22.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p22.BringToFront()
                                Case 2
                                    p32.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p32.BringToFront()
                                Case 3
                                    p42.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p42.BringToFront()
                            End Select
                        Case 2
                            Select Case i
                                Case 0
                                    p3.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p3.BringToFront()
                                Case 1
                                    p23.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p23.BringToFront()
                                Case 2
                                    p33.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p33.BringToFront()
                                Case 3
                                    p43.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p43.BringToFront()
                            End Select
                        Case 3
                            Select Case i
                                Case 0
                                    p4.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p4.BringToFront()
                                Case 1
                                    p24.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p24.BringToFront()
                                Case 2
                                    p34.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p34.BringToFront()
                                Case 3
                                    p44.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p44.BringToFront()
                            End Select
                        Case 4
                            Select Case i
                                Case 0
                                    p5.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p5.BringToFront()
                                Case 1
                                    p25.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p25.BringToFront()
                                Case 2
                                    p35.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p35.BringToFront()
                                Case 3
                                    p45.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p45.BringToFront()
                            End Select
                        Case 5
                            Select Case i
                                Case 0
                                    p6.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p6.BringToFront()
                                Case 1
                                    p26.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p26.BringToFront()
                                Case 2
                                    p36.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p36.BringToFront()
                                Case 3
                                    p46.Image = BJ.PlayerCards(i, j).GetBitmap
                                    p46.BringToFront()
                            End Select
                    End Select
                Next
            End If
        Next
        ' The dealer's cards fill d1 to d6 in order, and drawing stops at the first empty slot.
        For i = 0 To BJ.DealerCards.GetUpperBound(0)
            If BJ.DealerCards(i) Is Nothing Then Exit For
            Select Case i
                Case 0
                    d1.Image = BJ.DealerCards(i).GetBitmap()
                    d1.BringToFront()
                Case 1
                    d2.Image = BJ.DealerCards(i).GetBitmap
                    d2.BringToFront()
                Case 2
                    d3.Image = BJ.DealerCards(i).GetBitmap
                    d3.BringToFront()
                Case 3
                    d4.Image = BJ.DealerCards(i).GetBitmap
                    d4.BringToFront()
                Case 4
                    d5.Image = BJ.DealerCards(i).GetBitmap
                    d5.BringToFront()
                Case 5
                    d6.Image = BJ.DealerCards(i).GetBitmap
                    d6.BringToFront()
            End Select
        Next

        ' Only the first hand's total is shown. The dealer total in lblDT is also the dealer value
        ' used in the strategy filter below.
        lblPT.Text = BJ.PlayerTotal(0)
        lblDT.Text = BJ.DealerTotal(0)

        If needaction = True Then
            Dim card1, card2 As Integer
            Dim Player As String
            ' The strategy key comes from hand 0's first two cards. A pair becomes "8|8" (tens
            ' "T|T", aces "A|A"), a hand with one ace becomes "A|" and the other value, and
            ' anything else becomes the sum, so 10 and 6 give "16".
            card1 = BJ.PlayerCards(0, 0).PointValue
            card2 = BJ.PlayerCards(0, 1).PointValue
            Player = ""
            If card1 = card2 Then
                Player = card1 & "|" & card2
                If card1 = 10 Then Player = "T|T"
                If card1 = 1 Then Player = "A|A"
            ElseIf card1 = 1 Then
                Player = "A|" & card2
            ElseIf card2 = 1 Then
                Player = "A|" & card1
            Else
                Player = CStr(card1 + card2)
            End If
            Dim adt As DataTable
            ' The table is copied so the row filter leaves dt unchanged. For 10 and 6 against a
            ' dealer total of 10 the filter is "dealer=10 and player='16'", and the first matching
            ' row gives the move.
            adt = dt.Copy
            adt.DefaultView.RowFilter = "dealer=" & lblDT.Text & " and player='" & Player & "'"
            adt = adt.DefaultView.ToTable()
            If adt.Rows.Count > 0 Then
                action = CType(adt.Rows(0)("action"), String)
            Else
                ' With no matching row only clear cases are decided: a sum under 9 hits and one
                ' over 18 stands. From 9 to 18 action stays empty and no move is checked.
                If card1 + card2 < 9 Then action = "Hit"
                If card1 + card2 > 18 Then action = "Stand"
            End If
            ' Single-letter moves from the table are widened to the button names that CheckAction
            ' compares against.
            If action = "H" Then action = "Hit"
            If action = "S" Then action = "Stand"
            If action = "P" Then action = "Split"
            If action = "D" Then action = "Double Down"
            If action = "R" Then action = "Surrender"
            ' Cleared so that later redraws in the same hand do not look the move up again.
            needaction = False
        End If
        Assist()
        If BJ.HandOver Then
            If BJ.Payout >= BJ.Bet Then
                ' The payout includes the stake. More than the bet is a win and the bet itself a
                ' push. Less, as after a surrender, is a loss.
                If BJ.Payout > BJ.Bet Then
                    lblInfo.Text = "You Win"
                Else
                    lblInfo.Text = "You Push"
                End If
            Else
                lblInfo.Text = "You Lose"
            End If
            ' The payout is added back to money that was already reduced at the deal.
            lblMoney.Text = CDbl(lblMoney.Text) + BJ.Payout
            lblMoney2.Text = CDbl(lblMoney.Text).ToString("$#,###,##0.00")
            ' A bet larger than the remaining money is cut down to it, so the next deal cannot
            ' stake more than the balance.
            If CDbl(lblBet.Text) > CDbl(lblMoney.Text) Then
                lblBet.Text = lblMoney.Text
                lblBet2.Text = CDbl(lblBet.Text).ToString("$#,###,##0.00")
            End If
            SetButtons(True)
            ' Below 5 money left the game is over: the deal and bet buttons go off with the play
            ' buttons until Game > New.
            If CDbl(lblMoney.Text) < 5 Then
                btnDeal.Enabled = False
                btnBetUp.Enabled = False
                btnBetUpFive.Enabled = False
                btnResetBet.Enabled = False
                MessageBox.Show("Game Over!")
            End If
        Else
            SetButtons(False)
        End If
    End Sub
    ''' <summary>
    ''' True readies the table for a new deal: the deal and bet buttons go on and all move buttons
    ''' go off. False does the reverse for play. Nothing changes while lblInfo shows the insurance
    ''' prompt, so the lock set by BJ_OfferInsurance holds until the player answers.
    ''' </summary>
    Sub SetButtons(ByVal TrueToDeal As Boolean)
        If lblInfo.Text.Contains("Insur") Then Exit Sub
        btnDeal.Enabled = TrueToDeal
        btnBetUp.Enabled = TrueToDeal
        btnBetUpFive.Enabled = TrueToDeal
        btnResetBet.Enabled = TrueToDeal
        btnHit.Enabled = Not TrueToDeal
        btnStand.Enabled = Not TrueToDeal
        If TrueToDeal Then
            btnDblDown.Enabled = Not TrueToDeal
            btnSplit.Enabled = Not TrueToDeal
            btnSurrender.Enabled = Not TrueToDeal
        Else
            ' Double down is allowed on any hand when DoubleDownAny is set, or under DoubleDownTEO
            ' only when hand 0 totals 10 or 11. Split needs the first two cards of hand 0 to have
            ' the same point value.
            btnDblDown.Enabled = (Not BJ.HandOver And BJ.DoubleDownAny) Or (BJ.DoubleDownTEO And BJ.PlayerTotal(0) > 9 And BJ.PlayerTotal(0) < 12)
            btnSurrender.Enabled = Not BJ.HandOver And (BJ.EarlySurrender Or BJ.LateSurrender)
            btnSplit.Enabled = Not BJ.HandOver And (BJ.PlayerCards(0, 0).PointValue = BJ.PlayerCards(0, 1).PointValue)
        End If
    End Sub
    ''' <summary>
    ''' Every player card box and the top card stretch their image to the box size. The dealer boxes
    ''' are left unchanged here.
    ''' </summary>
    Public Sub FixSizeMode()
        topcard.SizeMode = PictureBoxSizeMode.StretchImage
        p1.SizeMode = PictureBoxSizeMode.StretchImage
        p2.SizeMode = PictureBoxSizeMode.StretchImage
        p3.SizeMode = PictureBoxSizeMode.StretchImage
        p4.SizeMode = PictureBoxSizeMode.StretchImage
        p5.SizeMode = PictureBoxSizeMode.StretchImage
        p6.SizeMode = PictureBoxSizeMode.StretchImage
        p21.SizeMode = PictureBoxSizeMode.StretchImage
        p22.SizeMode = PictureBoxSizeMode.StretchImage
        p23.SizeMode = PictureBoxSizeMode.StretchImage
        p24.SizeMode = PictureBoxSizeMode.StretchImage
        p25.SizeMode = PictureBoxSizeMode.StretchImage
        p26.SizeMode = PictureBoxSizeMode.StretchImage
        p31.SizeMode = PictureBoxSizeMode.StretchImage
        p32.SizeMode = PictureBoxSizeMode.StretchImage
        p33.SizeMode = PictureBoxSizeMode.StretchImage
        p34.SizeMode = PictureBoxSizeMode.StretchImage
        p35.SizeMode = PictureBoxSizeMode.StretchImage
        p36.SizeMode = PictureBoxSizeMode.StretchImage
        p41.SizeMode = PictureBoxSizeMode.StretchImage
        p42.SizeMode = PictureBoxSizeMode.StretchImage
        p43.SizeMode = PictureBoxSizeMode.StretchImage
        p44.SizeMode = PictureBoxSizeMode.StretchImage
        p45.SizeMode = PictureBoxSizeMode.StretchImage
        p46.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub
    ''' <summary>
    ''' FE holds the option choices read by NewGame and Assist. dt is the strategy table searched in
    ''' ShowCards, filled once when the form loads.
    ''' </summary>
    Public FE As New FrontEnd
    Public S As New Strategy
    Public dt As DataTable

    ''' <summary>
    ''' The strategy table is filled before any deal can reach ShowCards, which copies dt.
    ''' </summary>
    Private Sub PlayingField_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dt = S.GetStrategy(1)
        FixSizeMode()
        NewGame()
    End Sub
    ''' <summary>
    ''' Starts a fresh game: clears the table, restores 1000 in money, builds a new BJ and copies
    ''' the FrontEnd options onto it before calling BJ.NewGame. Assigning a new BJ to the WithEvents
    ''' field moves the Shuffling and OfferInsurance handlers to the new object.
    ''' </summary>
    Public Sub NewGame()
        lblInfo.Text = "Reshuffling..."
        ClearField()
        lblInfo.Text = ""
        btnInsYes.Visible = False
        btnInsNo.Visible = False
        topcard.Image = My.Resources.b1fv
        mcard.Image = My.Resources.b1fv
        ' lblBet is not reset here, so a bet chosen in an earlier game carries over.
        lblMoney.Text = 1000
        lblMoney2.Text = CDbl(lblMoney.Text).ToString("$#,###,##0.00")

        BJ = New Blackjack

        lblPT.Text = ""
        lblDT.Text = ""

        If FE.Peek = "Late Draw" Then
            BJ.DealerLateCard2 = True
        Else
            BJ.DealerLateCard2 = False
        End If

        ' The payout ratio is the option's first character divided by its third, so a value such
        ' as 3/2 gives 1.5 and 6/5 gives 1.2.
        BJ.BlackjackPayout = CDbl(FE.Blackjack.Substring(0, 1)) / CDbl(FE.Blackjack.Substring(2, 1))
        If FE.Charlie = "None" Then
            BJ.CharlieCount = 21
        Else
            ' Only the first character is read, as for Decks: "5 Cards" gives 5.
            BJ.CharlieCount = Integer.Parse(FE.Charlie.Substring(0, 1))
        End If
        ' The deck count is the option's first digit, so a value starting with 6 gives 6 decks.
        ' The cut card is set at 40 cards per deck, 240 of 312 cards for six decks.
        BJ.Decks = Integer.Parse(FE.Decks.Substring(0, 1))
        BJ.CutCard = BJ.Decks * 40

        Dim opt As String = FE.DblDown
        ' The "9" and "10" options both turn on DoubleDownTEO, which SetButtons reads as totals of
        ' 10 or 11. "No" turns doubling off, and any other value allows it on any hand.
        If opt.Contains("9") Then
            BJ.DoubleDownAny = False
            BJ.DoubleDownTEO = True
        ElseIf opt.Contains("10") Then
            BJ.DoubleDownAny = False
            BJ.DoubleDownTEO = True
        ElseIf opt.Contains("No") Then
            BJ.DoubleDownAny = False
            BJ.DoubleDownTEO = False
        Else
            BJ.DoubleDownAny = True
            BJ.DoubleDownTEO = False
        End If
        opt = FE.Soft17
        BJ.DealerHitSoft17 = opt.Contains("Hits")

        opt = FE.Split
        ' Only these exact values change SplitHands. Any other value leaves it as the new
        ' Blackjack object started.
        If opt.Contains("No Splitting") Then
            BJ.SplitHands = 0
        ElseIf opt = "One" Then
            BJ.SplitHands = 1
        ElseIf opt = "Two" Then
            BJ.SplitHands = 2
        ElseIf opt = "Three" Then
            BJ.SplitHands = 3
        ElseIf opt = "Four" Then
            BJ.SplitHands = 4
        End If
        opt = FE.Surrender
        If opt.Contains("Early") Then
            BJ.EarlySurrender = True
            BJ.LateSurrender = False
        ElseIf opt.Contains("Late") Then
            BJ.EarlySurrender = False
            BJ.LateSurrender = True
        Else
            BJ.EarlySurrender = False
            BJ.LateSurrender = False
        End If
        BJ.NewGame()
        SetButtons(True)
        ' The surrender, split and double buttons are hidden outright when the chosen rules do not
        ' allow them.
        btnSurrender.Visible = BJ.EarlySurrender Or BJ.LateSurrender
        btnSplit.Visible = BJ.SplitHands > 0
        btnDblDown.Visible = BJ.DoubleDownAny Or BJ.DoubleDownTEO

        Dim i As Integer
        ' A shorter pause of at least about 0.3 seconds, with DoEvents letting the form repaint
        ' between sleeps.
        For i = 1 To 300
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
        Next
        lblInfo.Text = ""
    End Sub
    Sub ClearField()
        p1.Image = Nothing
        p2.Image = Nothing
        p3.Image = Nothing
        p4.Image = Nothing
        p5.Image = Nothing
        p6.Image = Nothing
        p21.Image = Nothing
        p22.Image = Nothing
        p23.Image = Nothing
        p24.Image = Nothing
        p25.Image = Nothing
        p26.Image = Nothing
        p31.Image = Nothing
        p32.Image = Nothing
        p33.Image = Nothing
        p34.Image = Nothing
        p35.Image = Nothing
        p36.Image = Nothing
        p41.Image = Nothing
        p42.Image = Nothing
        p43.Image = Nothing
        p44.Image = Nothing
        p45.Image = Nothing
        p46.Image = Nothing

        d1.Image = Nothing
        d2.Image = Nothing
        d3.Image = Nothing
        d4.Image = Nothing
        d5.Image = Nothing
        d6.Image = Nothing
    End Sub
    ''' <summary>
    ''' action holds the book move for the current hand in button wording, or is empty. needaction
    ''' tells ShowCards to look the move up on its next call.
    ''' </summary>
    Public action As String = ""
    Public needaction As Boolean = False
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        NewGame()
    End Sub

    Private Sub btnResetBet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetBet.Click
        ' The bet goes back to 5, the base from which btnBetUp jumps to 25.
        lblBet.Text = 5
        lblBet2.Text = CDbl(lblBet.Text).ToString("$#,###,##0.00")
    End Sub

    ''' <summary>
    ''' From a bet of 5 the first press jumps to 25, not 30, and above 5 each press adds 25. A press
    ''' that would push the bet past the money does nothing, so with 990 in money a bet of 975 stays
    ''' at 975.
    ''' </summary>
    Private Sub btnBetUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBetUp.Click
        If CDbl(lblBet.Text) > 5 Then
            If CDbl(lblBet.Text) + 25 > CDbl(lblMoney.Text) Then Exit Sub
            lblBet.Text = CDbl(lblBet.Text) + 25
            lblBet2.Text = CDbl(lblBet.Text).ToString("$#,###,##0.00")
        Else
            If 25 > CDbl(lblMoney.Text) Then Exit Sub
            lblBet.Text = 25
            lblBet2.Text = CDbl(lblBet.Text).ToString("$#,###,##0.00")
        End If
    End Sub

    Private Sub btnBetUpFive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBetUpFive.Click
        ' Adds 5 unless that would pass the money, so with 1000 left a bet of 995 can still rise
        ' to 1000.
        If CDbl(lblBet.Text) + 5 > CDbl(lblMoney.Text) Then Exit Sub
        lblBet.Text = CDbl(lblBet.Text) + 5
        lblBet2.Text = CDbl(lblBet.Text).ToString("$#,###,##0.00")
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        ' Each of these menu items shows another form and hides this one rather than closing it,
        ' so the game and its money stay as they were.
        Intro.Visible = True
        Me.Visible = False
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        Basic.Visible = True
        Me.Visible = False
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Counting.Visible = True
        Me.Visible = False
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Links.Visible = True
        Me.Visible = False
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        About.Visible = True
        Me.Visible = False
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Options.Visible = True
        Me.Visible = False
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        History.Visible = True
        Me.Visible = False
    End Sub

    Public WithEvents BJ As Blackjack
    ''' <summary>
    ''' The layout follows the orientation of the primary screen, not the form's own size. On a
    ''' square screen neither branch runs and the controls stay where they were. SuspendLayout and
    ''' ResumeLayout group the moves into one layout pass.
    ''' </summary>
    Private Sub PlayingField_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.SuspendLayout()
        lblBet2.TextAlign = ContentAlignment.TopRight
        lblMoney2.TextAlign = ContentAlignment.TopRight
        If Screen.PrimaryScreen.Bounds.Width > Screen.PrimaryScreen.Bounds.Height Then 'landscape
            btnDeal.Location = New Point(460, 20)
            btnSurrender.Location = New Point(460, 60)
            btnHit.Location = New Point(460, 100)
            btnDblDown.Location = New Point(460, 140)
            btnSplit.Location = New Point(460, 180)
            btnStand.Location = New Point(460, 220)
            btnBetUp.Location = New Point(460, 260)
            btnBetUpFive.Location = New Point(515, 260)
            btnResetBet.Location = New Point(570, 260)
            lblt1.Location = New Point(460, 300)
            lblMoney2.Location = New Point(500, 300)
            lblt2.Location = New Point(460, 340)
            lblBet2.Location = New Point(500, 340)

        ElseIf Screen.PrimaryScreen.Bounds.Width < Screen.PrimaryScreen.Bounds.Height Then  'portrait
            btnSplit.Location = New Point(10, 400)
            btnDblDown.Location = New Point(140, 400)
            btnSurrender.Location = New Point(270, 400)
            btnDeal.Location = New Point(10, 450)
            btnHit.Location = New Point(140, 450)
            btnStand.Location = New Point(270, 450)
            btnBetUp.Location = New Point(420, 400)
            btnBetUpFive.Location = New Point(420, 450)
            btnResetBet.Location = New Point(420, 500)
            lblt1.Location = New Point(10, 500)
            lblMoney2.Location = New Point(100, 500)
            lblt2.Location = New Point(250, 500)
            lblBet2.Location = New Point(300, 500)
        End If
        Me.ResumeLayout()
    End Sub
End Class
