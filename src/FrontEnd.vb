''' <summary>
''' The table rules as Options shows them: each holds the text of the chosen Options item, which
''' NewGame parses. They start as the items that match Blackjack's own defaults and are kept only
''' while the program runs.
''' </summary>
Public Class FrontEnd
    Public Assist As String = "None"
    Public Peek As String = "Yes"
    Public Blackjack As String = "3:2"
    Public Charlie As String = "None"
    Public DblSplit As String = "Yes"
    Public Decks As String = "1 Deck"
    Public DblDown As String = "Any Two Cards"
    Public Soft17 As String = "Dealer Hits"
    Public Split As String = "Four"
    Public Surrender As String = "Early"
End Class
