''' <summary>
''' Its MenuItem1 shows PlayingField again, then hides itself to return there.
''' </summary>
Public Class Intro

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        PlayingField.Visible = True
        Me.Visible = False
    End Sub
End Class
