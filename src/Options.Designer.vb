<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbDecks = New System.Windows.Forms.ComboBox()
        Me.cbSoft17 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbDouble = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbDblSplit = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbSurrender = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbSplit = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbBlackjack = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbCharlie = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbPeek = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbAssist = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Save"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.Text = "Decks:"
        '
        'cbDecks
        '
        Me.cbDecks.Items.Add("1 Deck")
        Me.cbDecks.Items.Add("2 Decks")
        Me.cbDecks.Items.Add("3 Decks")
        Me.cbDecks.Items.Add("4 Decks")
        Me.cbDecks.Items.Add("5 Decks")
        Me.cbDecks.Items.Add("6 Decks")
        Me.cbDecks.Items.Add("7 Decks")
        Me.cbDecks.Items.Add("8 Decks")
        Me.cbDecks.Location = New System.Drawing.Point(110, 3)
        Me.cbDecks.Name = "cbDecks"
        Me.cbDecks.Size = New System.Drawing.Size(120, 22)
        Me.cbDecks.TabIndex = 1
        '
        'cbSoft17
        '
        Me.cbSoft17.Items.Add("Dealer Hits")
        Me.cbSoft17.Items.Add("Dealer Stands")
        Me.cbSoft17.Location = New System.Drawing.Point(110, 29)
        Me.cbSoft17.Name = "cbSoft17"
        Me.cbSoft17.Size = New System.Drawing.Size(120, 22)
        Me.cbSoft17.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 16)
        Me.Label2.Text = "Soft 17:"
        '
        'cbDouble
        '
        Me.cbDouble.Items.Add("No Double Down")
        Me.cbDouble.Items.Add("Any Two Cards")
        Me.cbDouble.Items.Add("9, 10, 11 Only")
        Me.cbDouble.Items.Add("10 and 11 Only")
        Me.cbDouble.Location = New System.Drawing.Point(110, 56)
        Me.cbDouble.Name = "cbDouble"
        Me.cbDouble.Size = New System.Drawing.Size(120, 22)
        Me.cbDouble.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 16)
        Me.Label3.Text = "Double Down:"
        '
        'cbDblSplit
        '
        Me.cbDblSplit.Items.Add("Yes")
        Me.cbDblSplit.Items.Add("No")
        Me.cbDblSplit.Location = New System.Drawing.Point(110, 135)
        Me.cbDblSplit.Name = "cbDblSplit"
        Me.cbDblSplit.Size = New System.Drawing.Size(120, 22)
        Me.cbDblSplit.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 16)
        Me.Label4.Text = "Double On Split:"
        '
        'cbSurrender
        '
        Me.cbSurrender.Items.Add("None")
        Me.cbSurrender.Items.Add("Early")
        Me.cbSurrender.Items.Add("Late")
        Me.cbSurrender.Location = New System.Drawing.Point(110, 109)
        Me.cbSurrender.Name = "cbSurrender"
        Me.cbSurrender.Size = New System.Drawing.Size(120, 22)
        Me.cbSurrender.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 16)
        Me.Label5.Text = "Surrender"
        '
        'cbSplit
        '
        Me.cbSplit.Items.Add("No Splitting")
        Me.cbSplit.Items.Add("One")
        Me.cbSplit.Items.Add("Two")
        Me.cbSplit.Items.Add("Three")
        Me.cbSplit.Items.Add("Four")
        Me.cbSplit.Items.Add("Two Ex. Aces")
        Me.cbSplit.Items.Add("Three Ex. Aces")
        Me.cbSplit.Location = New System.Drawing.Point(110, 82)
        Me.cbSplit.Name = "cbSplit"
        Me.cbSplit.Size = New System.Drawing.Size(120, 22)
        Me.cbSplit.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 16)
        Me.Label6.Text = "Split Hands:"
        '
        'cbBlackjack
        '
        Me.cbBlackjack.Items.Add("3:2")
        Me.cbBlackjack.Items.Add("6:5")
        Me.cbBlackjack.Items.Add("7:5")
        Me.cbBlackjack.Items.Add("7:6")
        Me.cbBlackjack.Location = New System.Drawing.Point(110, 187)
        Me.cbBlackjack.Name = "cbBlackjack"
        Me.cbBlackjack.Size = New System.Drawing.Size(120, 22)
        Me.cbBlackjack.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 16)
        Me.Label8.Text = "Blackjack Pays:"
        '
        'cbCharlie
        '
        Me.cbCharlie.Items.Add("None")
        Me.cbCharlie.Items.Add("5 Cards")
        Me.cbCharlie.Items.Add("6 Cards")
        Me.cbCharlie.Items.Add("7 Cards")
        Me.cbCharlie.Location = New System.Drawing.Point(110, 161)
        Me.cbCharlie.Name = "cbCharlie"
        Me.cbCharlie.Size = New System.Drawing.Size(120, 22)
        Me.cbCharlie.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 16)
        Me.Label9.Text = "Charlie:"
        '
        'cbPeek
        '
        Me.cbPeek.Items.Add("Late Draw")
        Me.cbPeek.Items.Add("No")
        Me.cbPeek.Items.Add("Yes")
        Me.cbPeek.Location = New System.Drawing.Point(110, 213)
        Me.cbPeek.Name = "cbPeek"
        Me.cbPeek.Size = New System.Drawing.Size(120, 22)
        Me.cbPeek.TabIndex = 31
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 16)
        Me.Label7.Text = "Peek/Late Draw:"
        '
        'cbAssist
        '
        Me.cbAssist.Items.Add("None")
        Me.cbAssist.Items.Add("Track Deck")
        Me.cbAssist.Items.Add("Warn Non-Basic")
        Me.cbAssist.Items.Add("Show Basic")
        Me.cbAssist.Items.Add("Force Basic")
        Me.cbAssist.Items.Add("Demonstrate")
        Me.cbAssist.Location = New System.Drawing.Point(110, 242)
        Me.cbAssist.Name = "cbAssist"
        Me.cbAssist.Size = New System.Drawing.Size(120, 22)
        Me.cbAssist.TabIndex = 42
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 245)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 16)
        Me.Label10.Text = "Assistance:"
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LimeGreen
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.cbAssist)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cbPeek)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cbBlackjack)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbCharlie)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cbDblSplit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbSurrender)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbSplit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbDouble)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbSoft17)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbDecks)
        Me.Controls.Add(Me.Label1)
        Me.Menu = Me.mainMenu1
        Me.Name = "Options"
        Me.Text = "Options"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbDecks As System.Windows.Forms.ComboBox
    Friend WithEvents cbSoft17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbDouble As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbDblSplit As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbSurrender As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbSplit As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbBlackjack As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbCharlie As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbPeek As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbAssist As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
