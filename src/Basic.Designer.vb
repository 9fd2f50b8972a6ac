<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Basic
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
        Me.l1.Text = "Basic strategy is the best move for each hand, read from the player's two cards and the dealer's up card alone." & vbCrLf & vbCrLf & _
            "Hit: take a card." & vbCrLf & "Stand: take no more cards." & vbCrLf & "Double Down: double the bet, take one card and stand." & vbCrLf & "Split: play a pair as two hands, each with its own bet." & vbCrLf & "Surrender: give up the hand and take back half the bet." & vbCrLf & vbCrLf & _
            "Under Game > Options, Assistance ""Show Basic"", ""Warn Non-Basic"" or ""Force Basic"" plays along with the book."
        '
        'Basic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LimeGreen
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.l1)
        Me.Menu = Me.mainMenu1
        Me.Name = "Basic"
        Me.Text = "Basic Strategy"
        Me.ResumeLayout(False)

    End Sub
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents l1 As System.Windows.Forms.Label
End Class
