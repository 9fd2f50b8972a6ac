<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Intro
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.l1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "OK"
        '
        'l1
        '
        Me.l1.Location = New System.Drawing.Point(11, 12)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(218, 245)
        Me.l1.Text = "Blackjack Trainer deals blackjack against the dealer and teaches basic strategy and card counting." & vbCrLf & vbCrLf & _
            "Set the bet with 25, 5 and X, then Deal. Play the hand with Hit, Stand, Double, Split or Surr; the dealer then plays and the money is settled." & vbCrLf & vbCrLf & _
            "Game > Options chooses the table rules and the assistance, and Game > New starts again with $1,000 and those rules. Game > History lists the cards and moves of the game."
        '
        'Intro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LimeGreen
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.l1)
        Me.Menu = Me.mainMenu1
        Me.Name = "Intro"
        Me.Text = "Introduction"
        Me.ResumeLayout(False)

    End Sub
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents l1 As System.Windows.Forms.Label
End Class
