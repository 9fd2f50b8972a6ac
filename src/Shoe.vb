Imports Microsoft.VisualBasic

Public Class Shoe
    Public Decks() As Deck
    Public Order() As Integer
    Public CutCardLocation As Integer
    Public ShoeLocation As Integer
    Public Event CutCardReached()

    Public Sub New(Optional ByVal numdecks As Integer = 1, Optional ByVal cutcard As Integer = 40)
        ' Order gets one slot per card in the shoe, so numdecks must be at least 1.
        ReDim Order(52 * numdecks - 1)
        ReDim Decks(numdecks - 1)

        'Initialize the order array, and create new decks, shuffling each deck
        For CurDeck As Integer = 0 To numdecks - 1
            Decks(CurDeck) = New Deck
            Decks(CurDeck).Shuffle()
        Next

        'Put the decks in numerical order
        For CurCard As Integer = 0 To (52 * numdecks - 1)
            Order(CurCard) = CurCard
        Next

        Shuffle()
        CutCardLocation = cutcard
    End Sub

    Public Sub Shuffle()
        Dim MaxShoeSize As Integer = Order.GetUpperBound(0)
        'First make a temp array the same size as the order array
        Dim TempOrder(MaxShoeSize) As Integer
        Dim Random As New Random
        Dim CurrentLocation As Integer = Random.Next(0, MaxShoeSize)

        'Now remove cards from the order one by one and put them in the new order in random order
        For TempInd As Integer = MaxShoeSize To 0 Step -1
            ' The upper bound of Next is exclusive, so TempInd itself can be picked; the swap
            ' below keeps unpicked entries in positions 0 to TempInd.
            CurrentLocation = Random.Next(0, TempInd + 1)
            TempOrder(TempInd) = Order(CurrentLocation)

            'For each card, set the visible property of it's deck to false (to restart the underlying decks)
            Decks(TempInd \ 52).Cards(Decks(TempInd \ 52).Order(TempInd Mod 52)).Visible = False

            'swap the final card we're going to remove with the one we're grabbing so they don't go in the same place
            Dim tempswap As Integer = Order(TempInd)
            Order(TempInd) = Order(CurrentLocation)
            Order(CurrentLocation) = tempswap
        Next
        'And then make the order array equal to the temp order array
        Order = TempOrder
        'Because we got all the cards, our shoe location is 0
        ShoeLocation = 0
    End Sub

    Public Function Draw() As Card
        Dim card As Card = Nothing
        ' Past the last card this returns Nothing. Index example: 60 is deck 1, position 8 in that
        ' deck's own order.
        If ShoeLocation <= Order.GetUpperBound(0) Then
            'Get the location of the card that corresponds to the current shoe location in position
            Dim CardLocation As Integer = Order(ShoeLocation)
            ShoeLocation += 1

            'CardLocation \ 52 by 52 in the divisor corresponds to the deck the card location is in.  CardLocation Mod 52 corresponds to exact card location in the deck.
            card = Decks(CardLocation \ 52).Cards(Decks(CardLocation \ 52).Order(CardLocation Mod 52))
        End If

        ' ShoeLocation counts cards dealt; with the default cut card of 40 the event fires on the
        ' 41st draw and on every draw after it, until Shuffle resets ShoeLocation.
        If ShoeLocation > CutCardLocation Then
            RaiseEvent CutCardReached()
        End If
        Return card
    End Function
End Class
