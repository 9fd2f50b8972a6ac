' Represents one playing card. Its suit and value are bytes that follow the Suits and Values
' enums, and Visible marks whether the card is face up. The card reports a blackjack point value,
' which the Blackjack totals add up, and a face or back image for display. Deck creates 52 of
' these cards from its position index and sets Suit and Value directly. Blackjack then turns
' Visible on as each card is dealt face up.
Option Explicit On
Option Strict On
Option Infer Off

Public Class Card

#Region "Variables and Objects"
    ''' <summary>
    ''' Suits start at 1, so Deck's (r \ 13) + 1 maps indices 0 to 51 onto four suits. For example,
    ''' r = 27 gives 27 \ 13 + 1 = 3, which is Clubs.
    ''' </summary>
    Enum Suits As Byte
        Hearts = 1
        Diamonds = 2
        Clubs = 3
        Spades = 4
    End Enum
    ''' <summary>
    ''' Values run from 1 to 13 and match Deck's (r Mod 13) + 1. For example, r = 27 gives 1 + 1 =
    ''' 2, which is Two.
    ''' </summary>
    Enum Values As Byte
        Ace = 1
        Two = 2
        Three = 3
        Four = 4
        Five = 5
        Six = 6
        Seven = 7
        Eight = 8
        Nine = 9
        Ten = 10
        Jack = 11
        Queen = 12
        King = 13
    End Enum
    Public Suit As Byte
    Public Value As Byte
    ''' <summary>
    ''' A new card starts face down. PlayerTotal skips face-down cards, and DealerTotal skips them
    ''' unless it is asked to count the hole card.
    ''' </summary>
    Public Visible As Boolean = False

#End Region

#Region "Methods"

    ''' <summary>
    ''' An ace counts 1 here. The totals add 10 once when an ace is present and the sum is at most
    ''' 11, so ace and 6 gives 7, which becomes 17.
    ''' </summary>
    Public ReadOnly Property PointValue() As Integer
        Get
            ' Jack, Queen and King (11 to 13) are capped at 10. This is why a 10 showing and an
            ' ace showing are told apart by PointValue 10 and 1.
            If Me.Value > 10 Then
                Return 10
            Else
                Return Me.Value
            End If
        End Get
    End Property

    ''' <summary>
    ''' Resource names pair the suit number with the value number. For example, the Seven of Clubs
    ''' (3, 7) uses _3_7.
    ''' </summary>
    Public Function GetBitmap() As Bitmap
        ' This 1x1 bitmap is returned as is when Suit or Value matches no case, for example a card
        ' whose fields are still 0.
        Dim image As New Bitmap(1, 1)

        ' The back image is chosen before the face lookup, so a hidden card never shows its face.
        If Not Visible Then
            image = My.Resources.b1fv
            Return image
        End If

        Select Case Suit
            Case Suits.Hearts
                Select Case Value
                    Case Values.Ace
                        image = My.Resources._1_1
                    Case Values.Two
                        image = My.Resources._1_2
                    Case Values.Three
                        image = My.Resources._1_3
                    Case Values.Four
                        image = My.Resources._1_4
                    Case Values.Five
                        image = My.Resources._1_5
                    Case Values.Six
                        image = My.Resources._1_6
                    Case Values.Seven
                        image = My.Resources._1_7
                    Case Values.Eight
                        image = My.Resources._1_8
                    Case Values.Nine
                        image = My.Resources._1_9
                    Case Values.Ten
                        image = My.Resources._1_10
                    Case Values.Jack
                        image = My.Resources._1_11
                    Case Values.Queen
                        image = My.Resources._1_12
                    Case Values.King
                        image = My.Resources._1_13

                End Select
            Case Suits.Diamonds
                Select Case Value
                    Case Values.Ace
                        image = My.Resources._2_1
                    Case Values.Two
                        image = My.Resources._2_2
                    Case Values.Three
                        image = My.Resources._2_3
                    Case Values.Four
                        image = My.Resources._2_4
                    Case Values.Five
                        image = My.Resources._2_5
                    Case Values.Six
                        image = My.Resources._2_6
                    Case Values.Seven
                        image = My.Resources._2_7
                    Case Values.Eight
                        image = My.Resources._2_8
                    Case Values.Nine
                        image = My.Resources._2_9
                    Case Values.Ten
                        image = My.Resources._2_10
                    Case Values.Jack
                        image = My.Resources._2_11
                    Case Values.Queen
                        image = My.Resources._2_12
                    Case Values.King
                        image = My.Resources._2_13
                End Select
            Case Suits.Clubs
                Select Case Value
                    Case Values.Ace
                        image = My.Resources._3_1
                    Case Values.Two
                        image = My.Resources._3_2
                    Case Values.Three
                        image = My.Resources._3_3
                    Case Values.Four
                        image = My.Resources._3_4
                    Case Values.Five
                        image = My.Resources._3_5
                    Case Values.Six
                        image = My.Resources._3_6
                    Case Values.Seven
                        image = My.Resources._3_7
                    Case Values.Eight
                        image = My.Resources._3_8
                    Case Values.Nine
                        image = My.Resources._3_9
                    Case Values.Ten
                        image = My.Resources._3_10
                    Case Values.Jack
                        image = My.Resources._3_11
                    Case Values.Queen
                        image = My.Resources._3_12
                    Case Values.King
                        image = My.Resources._3_13

                End Select
            Case Suits.Spades
                Select Case Value
                    Case Values.Ace
                        image = My.Resources._4_1
                    Case Values.Two
                        image = My.Resources._4_2
                    Case Values.Three
                        image = My.Resources._4_3
                    Case Values.Four
                        image = My.Resources._4_4
                    Case Values.Five
                        image = My.Resources._4_5
                    Case Values.Six
                        image = My.Resources._4_6
                    Case Values.Seven
                        image = My.Resources._4_7
                    Case Values.Eight
                        image = My.Resources._4_8
                    Case Values.Nine
                        image = My.Resources._4_9
                    Case Values.Ten
                        image = My.Resources._4_10
                    Case Values.Jack
                        image = My.Resources._4_11
                    Case Values.Queen
                        image = My.Resources._4_12
                    Case Values.King
                        image = My.Resources._4_13
                End Select


        End Select

        Return image

    End Function


#End Region

End Class
