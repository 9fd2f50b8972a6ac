Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

' The table's screens are single instances, and the rigged shoe and the database are shared, so
' the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers

    ''' <summary>
    ''' The program's own default form instances. They belong to the thread that first asks for
    ''' them, so each test that runs OnNewThread gets a new table.
    ''' </summary>
    Public ReadOnly Property Screens As Global.BlackjackTrainer.My.MyProject.MyForms
        Get
            Return Global.BlackjackTrainer.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Runs body on a thread of its own, the way the program runs its forms on its main thread,
    ''' and rethrows what it throws.
    ''' </summary>
    Public Sub OnNewThread(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ExceptionDispatchInfo.Capture(ex)
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Shows a new table on a thread of its own, with its Load as Sub Main shows it, and runs body
    ''' on it.
    ''' </summary>
    Public Sub AtTable(ByVal body As Action(Of PlayingField))
        OnNewThread(Sub()
                        Dim table As PlayingField = Screens.PlayingField
                        table.Show()
                        body(table)
                    End Sub)
    End Sub

    ''' <summary>
    ''' Puts cards of the given values on top of the shoe, in the order Draw hands them out (1 is
    ''' an ace). A Deal draws player, dealer up card, player, dealer hole card.
    ''' </summary>
    Public Sub Stack(ByVal shoe As Shoe, ByVal ParamArray values() As Integer)
        ' With the first deck in its own order, shoe index r is card r: value r Mod 13 + 1.
        For r As Integer = 0 To 51
            shoe.Decks(0).Order(r) = r
        Next
        Dim placed As New List(Of Integer)
        For i As Integer = 0 To values.Length - 1
            Dim card As Integer = values(i) - 1
            Do While placed.Contains(card)
                card += 13
            Loop
            placed.Add(card)
            Dim here As Integer = shoe.ShoeLocation + i
            Dim there As Integer = Array.IndexOf(shoe.Order, card, here)
            shoe.Order(there) = shoe.Order(here)
            shoe.Order(here) = card
        Next
    End Sub

    ''' <summary>
    ''' Runs action and answers the first message box it shows with answer. Returns the message,
    ''' or Nothing when no message box was shown.
    ''' </summary>
    Public Function AnswerMessage(ByVal answer As DialogResult, ByVal action As Action) As String
        Dim message As String = Nothing
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.GetType().Name = "MessageBoxForm" Then
                                           timer.Stop()
                                           ' Mono's message box keeps its text in this field.
                                           message = CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open))
                                           open.DialogResult = answer
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return message
    End Function

End Module
