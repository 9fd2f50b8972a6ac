Imports System.IO

''' <summary>
''' The basic-strategy book that Strategy.GetStrategy reads, and the assistance that uses it.
''' </summary>
Public Class StrategyTests

    <Fact>
    Public Sub BookIsFoundBesideTheProgramFromAnotherFolder()
        ' From the temp folder, a path relative to the working directory would miss the book, so a
        ' row read back shows that GetStrategy looks beside the program. The Finally puts the
        ' folder back for the tests that follow.
        Dim started As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            Dim book As DataTable = New Strategy().GetStrategy(1)
            book.DefaultView.RowFilter = "dealer=11 and player='A|7'"
            Assert.Equal("H", book.DefaultView(0)("action"))
        Finally
            Environment.CurrentDirectory = started
        End Try
    End Sub

    <Fact>
    Public Sub MissingBookGivesAnEmptyTable()
        Dim book As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BasicStrategy.sdf")
        File.Move(book, book & ".away")
        Try
            Assert.Equal(0, New Strategy().GetStrategy(1).Rows.Count)
        Finally
            File.Move(book & ".away", book)
        End Try
    End Sub

    <Fact>
    Public Sub ShowBasicGivesTheBooksMoveForTheDealtHand()
        AtTable(Sub(table As PlayingField)
                        table.FE.Assist = "Show Basic"
                        For Each hand As KeyValuePair(Of String, Integer()) In New Dictionary(Of String, Integer()) From {
                                {"Stand", {10, 6, 6, 9}},
                                {"Double Down", {5, 6, 6, 9}},
                                {"Split", {8, 6, 8, 9}},
                                {"Hit", {1, 10, 7, 9}}}
                            ' Game New gives a fresh BJ first, so each hand is stacked on that
                            ' table's shoe: 10 and 6 against a 6, 5 and 6 against a 6, a pair of
                            ' 8s against a 6, and ace and 7 against a 10.
                            table.MenuItem5.PerformClick()
                            Stack(table.BJ.Game, hand.Value)
                            table.btnDeal.PerformClick()
                            Assert.Equal("You Should:" & Environment.NewLine & hand.Key, table.lblInfo.Text)
                        Next
                    End Sub)
    End Sub

    <Fact>
    Public Sub ForceBasicRefusesAnyOtherMove()
        AtTable(Sub(table As PlayingField)
                        table.FE.Assist = "Force Basic"
                        Stack(table.BJ.Game, 10, 6, 6, 9)
                        table.btnDeal.PerformClick()
                        ' 16 against a 6 is a book Stand, so the Hit is refused with a message and
                        ' no third card is drawn.
                        Dim message As String = AnswerMessage(DialogResult.OK, Sub() table.btnHit.PerformClick())
                        Assert.Equal("The Book Suggests: Stand.", message)
                        Assert.Null(table.BJ.PlayerCards(0, 2))
                    End Sub)
    End Sub

    <Fact>
    Public Sub WarnNonBasicAsksBeforeAnotherMove()
        AtTable(Sub(table As PlayingField)
                        table.FE.Assist = "Warn Non-Basic"
                        Stack(table.BJ.Game, 10, 6, 6, 9, 2)
                        table.btnDeal.PerformClick()
                        ' Answering No cancels the hit. The stacked 2 is drawn only after the
                        ' second click is answered Yes.
                        Dim message As String = AnswerMessage(DialogResult.No, Sub() table.btnHit.PerformClick())
                        Assert.Equal("The Book Suggests: Stand.  Continue?", message)
                        Assert.Null(table.BJ.PlayerCards(0, 2))
                        AnswerMessage(DialogResult.Yes, Sub() table.btnHit.PerformClick())
                        Assert.NotNull(table.BJ.PlayerCards(0, 2))
                    End Sub)
    End Sub

End Class
