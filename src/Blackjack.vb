Option Explicit On
Option Strict On
Option Infer Off

''' <summary>
''' Holds one table's state: the shoe, the house-rule options, the dealer and player cards, and a
''' history table. It reports results through events rather than return values.
''' </summary>
Public Class Blackjack
#Region "Variables and Objects"

    Public WithEvents Game As Shoe
    ' Options
    Public EarlySurrender As Boolean = True
    Public LateSurrender As Boolean = False
    Public SplitHands As Integer = 4
    Public ResplitAces As Boolean = False
    Public MaxSplitAceCards As Integer = 1
    Public DoubleDownAny As Boolean = True
    Public DoubleDownTEO As Boolean = False
    Public DoubleAfterSplit As Boolean = True
    Public DealerHitSoft17 As Boolean = True
    Public BlackjackPayout As Double = 1.5
    Public CharlieCount As Integer = 21
    Public MaxPlayers As Integer = 5
    Public MaxDealers As Integer = 1
    Public Insurance As Double
    Public MinBet As Double = 1
    Public MaxBet As Double = 100
    Public Decks As Integer = 1
    Public CutCard As Integer = 40
    Public DealerLateCard2 As Boolean = False

    ' Player Data
    Public DealerCards(20) As Card
    ''' <summary>
    ''' The first index is the hand (0 is the first hand, later ones come from splits). The second
    ''' is the card position in that hand.
    ''' </summary>
    Public PlayerCards(4, 20) As Card
    ''' <summary>
    ''' Payout is the total amount handed back, stake included. With Bet 10 a loss is 0, a push 10,
    ''' a win 20, and a blackjack at 1.5 pays 25.
    ''' </summary>
    Public Bet, Payout As Double
    ''' <summary>
    ''' The extra stake of a hand doubled after a split. Bet stays the stake of every other hand.
    ''' </summary>
    Public DoubledBet(4) As Double
    Public HandOver As Boolean = False
    Public HandNum As Integer = 0
    Public History As DataTable
    Public NumHands As Integer = 1
    Public ShuffleShoe As Boolean = False

    ''' <summary>
    ''' Listeners receive the same stake-inclusive amount that is held in Payout.
    ''' </summary>
    Public Event HandComplete(ByVal Payout As Double)
    Public Event Shuffling()
    Public Event OfferInsurance()

#End Region

#Region "Methods"

    Public Sub New()
        NewGame()
    End Sub

    ''' <summary>
    ''' Rows are written with "type" and "action". DataColumnCollection falls back to a
    ''' case-insensitive name match, so these reach the "Type" and "Action" columns. Type "C" marks
    ''' a card and "A" marks an action.
    ''' </summary>
    Public Sub ClearHistory()
        History = New DataTable
        History.Columns.Add("Type")
        History.Columns.Add("Action")
        History.TableName = "History"
    End Sub

    ''' <summary>
    ''' Decks and CutCard are read only here, so changing them affects play only after NewGame.
    ''' Because Game is WithEvents, assigning it rebinds the CutCardReached handler to the new shoe.
    ''' </summary>
    Public Sub NewGame()
        ClearHistory()
        Game = New Shoe(Decks, CutCard)

    End Sub

    ''' <summary>
    ''' Insurance costs half the bet. With Bet 10 and a dealer 21, an insured hand returns 10, or 20
    ''' if the player also has 21. An uninsured hand returns 0, or 10 on a player 21.
    ''' </summary>
    Public Sub Insure(ByVal OK As Boolean)
        Dim o As DataRow
        o = History.NewRow()
        o("type") = "A"
        If OK = True Then
            o("action") = "Insurance"
        Else
            o("action") = "No Insurance"
        End If
        History.Rows.Add(o)

        If OK = True Then
            Insurance = Bet / 2

            ' With a late second card there is no hole card yet, so Stand settles it after the late
            ' card.
            If Not DealerLateCard2 Then
                ' Passing 1 counts the face-down hole card as well.
                If DealerTotal(1) = 21 Then SettleInsurance()

                ' Insurance is cleared once the peek is settled, so it holds nothing after this
                ' call.
                Insurance = 0
            End If
        Else
            Insurance = 0
            If Not DealerLateCard2 Then
                If DealerTotal(1) = 21 Then
                    DealerCards(1).Visible = True
                    If PlayerTotal() = 21 Then
                        Payout = Bet
                        HandOver = True
                        RaiseEvent HandComplete(Payout)
                    Else
                        Payout = 0
                        HandOver = True
                        RaiseEvent HandComplete(Payout)
                    End If
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Settles an insured hand against a dealer 21, at the peek or after the late card.
    ''' </summary>
    Private Sub SettleInsurance()
        DealerCards(1).Visible = True
        Payout = Bet
        If PlayerTotal() = 21 Then Payout = 2 * Bet
        HandOver = True
        RaiseEvent HandComplete(Payout)
    End Sub
    ''' <summary>
    ''' The shoe is only flagged here. The shuffle waits for the next Deal so the hand in play keeps
    ''' its cards.
    ''' </summary>
    Public Sub Game_CutCardReached() Handles Game.CutCardReached
        ShuffleShoe = True
    End Sub

    ''' <summary>
    ''' Writes entries such as "You - 10H" or "Dlr - AS". Number cards use the byte value as text.
    ''' </summary>
    Public Sub AddHistory(ByVal c As Card, ByVal p As String)
        Dim ts, tv As String
        ts = "" : tv = ""
        If c.Suit = Card.Suits.Hearts Then
            ts = "H"
        End If
        If c.Suit = Card.Suits.Diamonds Then
            ts = "D"
        End If
        If c.Suit = Card.Suits.Clubs Then
            ts = "C"
        End If
        If c.Suit = Card.Suits.Spades Then
            ts = "S"
        End If
        If c.Value = Card.Values.Ace Then
            tv = "A"
        ElseIf c.Value = Card.Values.King Then
            tv = "K"
        ElseIf c.Value = Card.Values.Queen Then
            tv = "Q"
        ElseIf c.Value = Card.Values.Jack Then
            tv = "J"
        Else
            tv = c.Value.ToString
        End If

        Dim o As DataRow
        o = History.NewRow()
        o("type") = "C"
        o("action") = p & " - " & tv & ts
        History.Rows.Add(o)

    End Sub

    Public Sub AddAction(ByVal a As String, ByVal p As String)
        Dim o As DataRow
        o = History.NewRow()
        o("type") = "A"
        o("action") = p & " - " & a
        History.Rows.Add(o)
    End Sub

    ''' <summary>
    ''' Cards go out in this order: player, dealer up card, player, dealer hole card. The hole card
    ''' stays face down.
    ''' </summary>
    Public Sub Deal(ByVal betAmt As Double)

        AddAction("Deal", "You")

        Dim c As Card
        ' The shuffle must come before the first Draw of the new hand.
        If ShuffleShoe = True Then
            RaiseEvent Shuffling()
            Game.Shuffle()
            ShuffleShoe = False
        End If

        Dim a, b As Integer

        ' Every slot is cleared, because totals and Hit treat the first Nothing as the end of a
        ' hand.
        For a = 0 To 20
            DealerCards(a) = Nothing
            For b = 0 To PlayerCards.GetUpperBound(0)
                PlayerCards(b, a) = Nothing
            Next
        Next

        HandOver = False
        NumHands = 1
        Bet = betAmt
        ReDim DoubledBet(4)
        ' start dealing
        ' call shoe get card

        c = Game.Draw()
        c.Visible = True
        PlayerCards(0, 0) = c
        AddHistory(c, "You")
        c = Game.Draw()
        c.Visible = True
        DealerCards(0) = c
        AddHistory(c, "Dlr")
        c = Game.Draw()
        c.Visible = True
        PlayerCards(0, 1) = c
        AddHistory(c, "You")

        ' Under the late-card rule the dealer holds a single card until Stand, or until the player
        ' shows 21.
        If Not DealerLateCard2 Then
            c = Game.Draw()
            DealerCards(1) = c
            AddHistory(c, "Dlr")
        End If

        HandNum = 0
        Payout = 0
        Insurance = 0
        Dim dtot, ptot As Integer
        ptot = PlayerTotal(0)
        ' This total includes the hole card, so it is the dealer's true two-card total.
        dtot = DealerTotal(1)
        ' A player natural draws the dealer's second card at once. Less than 21 pays 1 +
        ' BlackjackPayout times the bet; a dealer 21 returns the stake.
        If ptot = 21 Then
            If DealerLateCard2 Then
                c = Game.Draw
                DealerCards(1) = c
                DealerCards(1).Visible = True
                AddHistory(c, "Dlr")
                dtot = DealerTotal(1)
                If dtot < 21 Then
                    Payout = Bet * (1 + BlackjackPayout)
                Else
                    Payout = Bet
                End If
                HandOver = True
                RaiseEvent HandComplete(Payout)
            Else
                If dtot < 21 Then
                    Payout = Bet * (1 + BlackjackPayout)
                    HandOver = True
                    RaiseEvent HandComplete(Payout)
                    DealerCards(1).Visible = True
                Else
                    ' When both sides have 21 and an ace is showing, the hand stays open until
                    ' Insure settles it. With a ten showing it is a push.
                    If DealerCards(0).PointValue = 1 Then
                        RaiseEvent OfferInsurance()
                    Else
                        Payout = Bet
                        DealerCards(1).Visible = True
                        HandOver = True
                        RaiseEvent HandComplete(Payout)
                    End If
                End If
            End If
        Else
            ' With a ten showing, a dealer 21 ends the hand at once. With an ace showing,
            ' insurance is offered first and Insure settles the hand.
            If dtot = 21 Then
                If DealerCards(0).PointValue = 10 Then
                    If Payout > 0 Then
                        Payout = Bet
                    End If
                    DealerCards(1).Visible = True
                    HandOver = True
                    RaiseEvent HandComplete(Payout)
                Else
                    RaiseEvent OfferInsurance()
                End If
            Else
                ' Insurance is offered on every ace, so the offer does not give the hole card away.
                ' Under the late-card rule Stand settles it after the late card.
                If DealerCards(0).PointValue = 1 Then
                    RaiseEvent OfferInsurance()

                End If
            End If

        End If

    End Sub

    Public Sub Hit(Optional ByVal Hand As Integer = 0)
        Dim c As Card
        Dim i, slot, tot As Integer
        c = Game.Draw
        AddAction("Hit", "You")

        c.Visible = True
        ' Slots 0 and 1 already hold cards, so the search starts at 1. Slot ends up equal to the
        ' number of cards held before this draw.
        For i = 1 To 20
            If PlayerCards(Hand, i) Is Nothing Then
                slot = i
                Exit For
            End If
        Next i
        PlayerCards(Hand, slot) = c
        AddHistory(c, "You")

        tot = PlayerTotal(Hand)
        ' A single hand ends here, and Stand then stops the dealer, because HandOver is set. After
        ' a split, Stand either moves on to the next hand or plays the dealer and settles each
        ' hand.
        If tot > 21 Then
            Payout = 0
            If NumHands = 1 Then
                HandOver = True
                RaiseEvent HandComplete(Payout)
            End If
            Stand(Hand)
        ElseIf slot + 1 >= CharlieCount Then
            ' A hand that reaches CharlieCount cards without busting wins. With the default of 21
            ' this never happens, since 21 cards always bust.
            Payout = 2 * Bet
            If NumHands = 1 Then
                HandOver = True
                RaiseEvent HandComplete(Payout)
            End If
            Stand(Hand)
        ElseIf tot = 21 Then
            Stand(Hand)
        End If
    End Sub

    ''' <summary>
    ''' betAmt is added to Bet for a single hand, and to the hand's DoubledBet after a split. Exactly
    ''' one card is then drawn and the hand stands, unless Hit already stood it on 21 or a bust.
    ''' </summary>
    Public Overloads Sub DoubleDown(ByVal betAmt As Double, Optional ByVal Hand As Integer = 0)
        If NumHands = 1 Then Bet += betAmt Else DoubledBet(Hand) = betAmt
        AddAction("DD", "You")

        Hit(Hand)
        If HandNum = Hand Then Stand(Hand)
    End Sub

    Public Sub Stand(Optional ByVal Hand As Integer = 0)
        AddAction("Stand", "You")
        ' An earlier split hand hands play to the next hand, which is hit once because after a
        ' split it holds a single card.
        If Hand < NumHands - 1 Then
            HandNum += 1
            Hit(HandNum)
            Exit Sub
        End If

        Dim c As Card
        Dim i, slot As Integer

        slot = 0

        ' Under the late-card rule the dealer's second card is drawn only now, and only if the
        ' hand is still open.
        If DealerLateCard2 And Not HandOver Then
            'Deal second card to the dealer
            c = Game.Draw()
            DealerCards(1) = c
            DealerCards(1).Visible = True
            AddHistory(c, "Dlr")
            ' Insurance is settled as the peek settles it when the late card makes 21.
            If Insurance > 0 And DealerTotal(1) = 21 Then SettleInsurance()
        End If
        ' The dealer turns the hole card up when it plays.
        If Not HandOver Then DealerCards(1).Visible = True

        ' Without an argument, DealerTotal counts only face-up cards.
        Do While DealerTotal() < 17 And Not HandOver
            c = Game.Draw()
            c.Visible = True

            ' Dealer draws start at slot 2. slot holds the last slot filled, and it stays 0 if no
            ' card was drawn.
            For i = 2 To 20
                If DealerCards(i) Is Nothing Then
                    slot = i
                    Exit For
                End If
            Next i

            DealerCards(slot) = c

            AddHistory(c, "Dlr")

        Loop

        ' A two-card 17 that contains a 6 can only be ace and 6, so it is soft. slot = 0 limits
        ' this rule to the dealer's first two cards.
        If DealerHitSoft17 And Not HandOver And slot = 0 And DealerTotal() = 17 AndAlso (DealerCards(0).PointValue = 6 Or DealerCards(1).PointValue = 6) Then

            'Hit the soft 17
            c = Game.Draw()
            c.Visible = True

            For i = 2 To 20
                If DealerCards(i) Is Nothing Then
                    slot = i
                    Exit For
                End If
            Next i

            DealerCards(slot) = c

            AddHistory(c, "Dlr")


            Do While DealerTotal() < 17
                c = Game.Draw()
                c.Visible = True

                For i = 2 To 20
                    If DealerCards(i) Is Nothing Then
                        slot = i
                        Exit For
                    End If
                Next i

                DealerCards(slot) = c

                AddHistory(c, "Dlr")

            Loop


        End If

        If Not HandOver Then

            ' d includes the hole card. Each hand is settled on its own at its stake, Bet plus its
            ' DoubledBet, and added into the single Payout: a bust pays 0 and a Charlie twice the
            ' stake; otherwise a dealer bust or a lower dealer total pays twice the stake, a tie
            ' returns the stake, and a higher dealer total pays 0.
            Dim d, p, h As Integer
            Dim stake As Double
            d = DealerTotal(1)
            Payout = 0
            For h = 0 To Hand
                p = PlayerTotal(h)
                stake = Bet + DoubledBet(h)
                If p > 21 Then
                    Payout += 0
                ElseIf PlayerCards(h, CharlieCount - 1) IsNot Nothing Then
                    Payout += 2 * stake
                ElseIf d > 21 Then
                    Payout += 2 * stake
                ElseIf d > p Then
                    Payout += 0
                ElseIf d = p Then
                    Payout += stake
                Else
                    Payout += 2 * stake
                End If
            Next

            HandOver = True
            RaiseEvent HandComplete(Payout)

        End If
    End Sub


    Public Sub Surrender()

        AddAction("Surrender", "You")

        If DealerLateCard2 = False Then
            DealerCards(1).Visible = True
        End If

        ' Surrender returns half the stake: Bet 10 gives back 5.
        Payout = Bet / 2
        HandOver = True
        RaiseEvent HandComplete(Payout)


    End Sub

    Public Sub Split()

        AddAction("Split", "You")

        ' The second card of the current hand becomes the first card of the next free hand. The
        ' current hand is then refilled by Hit.
        PlayerCards(NumHands, 0) = PlayerCards(HandNum, 1)
        PlayerCards(HandNum, 1) = Nothing
        ' NumHands rises before the Hit, so a 21 on the current hand moves play on to the new hand.
        NumHands += 1
        Hit(HandNum)


    End Sub

    ''' <summary>
    ''' Sums visible cards up to the first empty slot. One ace counts 11 when the total is 11 or
    ''' less: A+6 gives 17, while A+6+9 stays 16.
    ''' </summary>
    Public Function PlayerTotal(Optional ByVal Hand As Integer = 0) As Integer
        Dim a, t As Integer
        Dim aces As Boolean = False
        t = 0

        For a = 0 To PlayerCards.GetUpperBound(1)
            If PlayerCards(Hand, a) Is Nothing Then
                ' First is nothing, end of hand
                Exit For
            Else
                If PlayerCards(Hand, a).Visible Then
                    t += PlayerCards(Hand, a).PointValue
                    If PlayerCards(Hand, a).PointValue = 1 Then
                        aces = True
                    End If
                End If
            End If
        Next
        If t <= 11 And aces Then
            t += 10
        End If
        Return t

    End Function

    ''' <summary>
    ''' CountHole = 1 also counts face-down cards. With an ace up and a king in the hole, the
    ''' default gives 21 while CountHole 0 gives 11.
    ''' </summary>
    Public Function DealerTotal(Optional ByVal CountHole As Integer = 0) As Integer
        Dim a, t As Integer
        Dim aces As Boolean = False

        t = 0

        For a = 0 To DealerCards.GetUpperBound(0)
            If DealerCards(a) Is Nothing Then
                Exit For
            End If


            If DealerCards(a).Visible = True Or CountHole = 1 Then
                t += DealerCards(a).PointValue
                If DealerCards(a).PointValue = 1 Then
                    aces = True
                End If
            End If
        Next
        If t <= 11 And aces Then
            t += 10
        End If
        Return t

    End Function

#End Region

End Class
