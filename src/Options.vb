Public Class Options

  Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
    ' Cancel puts the boxes back to the current settings for the next visit.
    Options_Load(sender, e)
    PlayingField.Visible = True
    Me.Visible = False
  End Sub

  Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
    ' Each rule is stored as the chosen item's display text, which LoadItem later matches exactly.
    PlayingField.FE.Assist = cbAssist.SelectedItem.ToString
    PlayingField.FE.Peek = cbPeek.SelectedItem.ToString
    PlayingField.FE.Blackjack = cbBlackjack.SelectedItem.ToString
    PlayingField.FE.Charlie = cbCharlie.SelectedItem.ToString
    PlayingField.FE.DblSplit = cbDblSplit.SelectedItem.ToString
    PlayingField.FE.Decks = cbDecks.SelectedItem.ToString
    PlayingField.FE.DblDown = cbDouble.SelectedItem.ToString
    PlayingField.FE.Soft17 = cbSoft17.SelectedItem.ToString
    PlayingField.FE.Split = cbSplit.SelectedItem.ToString
    PlayingField.FE.Surrender = cbSurrender.SelectedItem.ToString

    PlayingField.Visible = True
    Me.Visible = False
  End Sub

  ''' <summary>
  ''' Load runs only on first show; since the form is only hidden, later visits keep the last
  ''' saved choices, because Cancel runs it again.
  ''' </summary>
  Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' load the comboboxes with what is currently set
    LoadItem(cbAssist, PlayingField.FE.Assist)
    LoadItem(cbPeek, PlayingField.FE.Peek)
    LoadItem(cbBlackjack, PlayingField.FE.Blackjack)
    LoadItem(cbCharlie, PlayingField.FE.Charlie)
    LoadItem(cbDblSplit, PlayingField.FE.DblSplit)
    LoadItem(cbDecks, PlayingField.FE.Decks)
    LoadItem(cbDouble, PlayingField.FE.DblDown)
    LoadItem(cbSoft17, PlayingField.FE.Soft17)
    LoadItem(cbSplit, PlayingField.FE.Split)
    LoadItem(cbSurrender, PlayingField.FE.Surrender)
  End Sub

  ''' <summary>
  ''' Selects the item whose text equals what exactly; if none matches, the selection is left
  ''' unchanged.
  ''' </summary>
  Public Sub LoadItem(ByVal cb As ComboBox, ByVal what As String)
    For i As Integer = 0 To cb.Items.Count - 1
      If cb.Items(i).ToString = what Then cb.SelectedItem = cb.Items(i)
    Next
  End Sub

End Class
