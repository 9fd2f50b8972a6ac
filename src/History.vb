Public Class History

    ''' <summary>
    ''' Game > New replaces PlayingField.BJ, so the grid is bound to its History each time this
    ''' screen is shown.
    ''' </summary>
    Private Sub History_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then dgHistory.DataSource = PlayingField.BJ.History
    End Sub

    ''' <summary>
    ''' Returns to the PlayingField form by showing it and hiding this screen.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        PlayingField.Visible = True
        Me.Visible = False
    End Sub
End Class
