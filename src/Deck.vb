''' <summary>
''' Order holds a permutation of indexes into Cards. Shuffling reorders Order and never moves Cards.
''' </summary>
Public Class Deck

#Region "Variables and Objects"

    Public Cards() As Card
    Public Order(51) As Integer

#End Region

#Region "Methods"

    Public Sub New()
        Dim r As Integer

        ReDim Cards(51)
        Do Until r = 52
            Cards(r) = New Card
            ' Index r maps to suit r \ 13 + 1 and value r Mod 13 + 1, so r = 14 gives the Two of
            ' Diamonds.
            Cards(r).Suit = CByte((r \ 13) + 1)
            Cards(r).Value = CByte((r Mod 13) + 1)
            Order(r) = r
            r += 1
        Loop

    End Sub

    Public Sub Shuffle()
        Dim OrderSave(51) As Integer    ' Cards are placed into this order
        Dim cc As Integer               ' Current card
        Dim rnd1 As New Random          ' Random number generator object
        Dim RemoveCard As Integer       ' Random number (0 - #cards) shows which card to remove
        Dim cv As Integer               ' Current value - holds the # of cards still in the deck
        cc = rnd1.Next(0, 52)           ' First number is random 0-51

        For cv = 0 To cc
            cc = rnd1.Next(0, 52)           ' Get some more random numbers
        Next

        ' Each pass fixes position cc, working down from 51. The upper bound of Next is exclusive,
        ' so cc + 1 lets the card already at cc stay there.
        cc = 51
        Do While cc >= 0
            ' Get a random card
            RemoveCard = rnd1.Next(0, cc + 1)


            OrderSave(cc) = Order(RemoveCard)  'Set to remove card
            cv = Order(cc)                              'Swap
            Order(cc) = Order(RemoveCard)
            Order(RemoveCard) = cv
            cc = cc - 1
        Loop

        ' The shuffled permutation replaces the old one.
        Order = OrderSave
   End Sub

#End Region

End Class
