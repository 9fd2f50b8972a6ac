<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlayingField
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
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.lblt1 = New System.Windows.Forms.Label
        Me.lblMoney2 = New System.Windows.Forms.Label
        Me.lblMoney = New System.Windows.Forms.Label
        Me.lblBet = New System.Windows.Forms.Label
        Me.lblBet2 = New System.Windows.Forms.Label
        Me.lblt2 = New System.Windows.Forms.Label
        Me.btnBetUp = New System.Windows.Forms.Button
        Me.btnBetUpFive = New System.Windows.Forms.Button
        Me.btnDeal = New System.Windows.Forms.Button
        Me.btnHit = New System.Windows.Forms.Button
        Me.btnStand = New System.Windows.Forms.Button
        Me.btnDblDown = New System.Windows.Forms.Button
        Me.btnSplit = New System.Windows.Forms.Button
        Me.btnSurrender = New System.Windows.Forms.Button
        Me.lblt3 = New System.Windows.Forms.Label
        Me.lblt4 = New System.Windows.Forms.Label
        Me.lblDT = New System.Windows.Forms.Label
        Me.lblPT = New System.Windows.Forms.Label
        Me.btnResetBet = New System.Windows.Forms.Button
        Me.lblInfo = New System.Windows.Forms.Label
        Me.btnInsNo = New System.Windows.Forms.Button
        Me.btnInsYes = New System.Windows.Forms.Button
        Me.p46 = New System.Windows.Forms.PictureBox
        Me.p45 = New System.Windows.Forms.PictureBox
        Me.p44 = New System.Windows.Forms.PictureBox
        Me.p43 = New System.Windows.Forms.PictureBox
        Me.p42 = New System.Windows.Forms.PictureBox
        Me.p36 = New System.Windows.Forms.PictureBox
        Me.p35 = New System.Windows.Forms.PictureBox
        Me.p34 = New System.Windows.Forms.PictureBox
        Me.p33 = New System.Windows.Forms.PictureBox
        Me.p32 = New System.Windows.Forms.PictureBox
        Me.p41 = New System.Windows.Forms.PictureBox
        Me.p31 = New System.Windows.Forms.PictureBox
        Me.p26 = New System.Windows.Forms.PictureBox
        Me.p25 = New System.Windows.Forms.PictureBox
        Me.p24 = New System.Windows.Forms.PictureBox
        Me.p23 = New System.Windows.Forms.PictureBox
        Me.p22 = New System.Windows.Forms.PictureBox
        Me.p6 = New System.Windows.Forms.PictureBox
        Me.p5 = New System.Windows.Forms.PictureBox
        Me.p4 = New System.Windows.Forms.PictureBox
        Me.p3 = New System.Windows.Forms.PictureBox
        Me.p2 = New System.Windows.Forms.PictureBox
        Me.d6 = New System.Windows.Forms.PictureBox
        Me.d5 = New System.Windows.Forms.PictureBox
        Me.d4 = New System.Windows.Forms.PictureBox
        Me.d3 = New System.Windows.Forms.PictureBox
        Me.d2 = New System.Windows.Forms.PictureBox
        Me.p21 = New System.Windows.Forms.PictureBox
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.d1 = New System.Windows.Forms.PictureBox
        Me.topcard = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.mcard = New System.Windows.Forms.PictureBox
        Me.lblAssist = New System.Windows.Forms.Label
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem6)
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem13)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem2)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.Text = "Game"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "New"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Options..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "Exit"
        '
        'MenuItem6
        '
        Me.MenuItem6.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem6.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem6.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem6.MenuItems.Add(Me.MenuItem11)
        Me.MenuItem6.MenuItems.Add(Me.MenuItem12)
        Me.MenuItem6.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem6.Text = "Help"
        '
        'MenuItem8
        '
        Me.MenuItem8.Text = "Introduction"
        '
        'MenuItem9
        '
        Me.MenuItem9.Text = "Basic Strategy"
        '
        'MenuItem10
        '
        Me.MenuItem10.Text = "Card Counting"
        '
        'MenuItem11
        '
        Me.MenuItem11.Text = "Useful Links"
        '
        'MenuItem12
        '
        Me.MenuItem12.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Text = "About..."
        '
        'lblt1
        '
        Me.lblt1.Location = New System.Drawing.Point(5, 247)
        Me.lblt1.Name = "lblt1"
        Me.lblt1.Size = New System.Drawing.Size(46, 18)
        Me.lblt1.Text = "Money:"
        '
        'lblMoney2
        '
        Me.lblMoney2.Location = New System.Drawing.Point(50, 247)
        Me.lblMoney2.Name = "lblMoney2"
        Me.lblMoney2.Size = New System.Drawing.Size(68, 18)
        Me.lblMoney2.Text = "$1000.00"
        Me.lblMoney2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMoney
        '
        Me.lblMoney.Location = New System.Drawing.Point(24, 247)
        Me.lblMoney.Name = "lblMoney"
        Me.lblMoney.Size = New System.Drawing.Size(27, 18)
        Me.lblMoney.Text = "1000"
        Me.lblMoney.Visible = False
        '
        'lblBet
        '
        Me.lblBet.Location = New System.Drawing.Point(132, 247)
        Me.lblBet.Name = "lblBet"
        Me.lblBet.Size = New System.Drawing.Size(21, 18)
        Me.lblBet.Text = "5"
        Me.lblBet.Visible = False
        '
        'lblBet2
        '
        Me.lblBet2.Location = New System.Drawing.Point(150, 247)
        Me.lblBet2.Name = "lblBet2"
        Me.lblBet2.Size = New System.Drawing.Size(58, 18)
        Me.lblBet2.Text = "$5.00"
        '
        'lblt2
        '
        Me.lblt2.Location = New System.Drawing.Point(123, 247)
        Me.lblt2.Name = "lblt2"
        Me.lblt2.Size = New System.Drawing.Size(30, 18)
        Me.lblt2.Text = "Bet:"
        '
        'btnBetUp
        '
        Me.btnBetUp.Location = New System.Drawing.Point(211, 201)
        Me.btnBetUp.Name = "btnBetUp"
        Me.btnBetUp.Size = New System.Drawing.Size(25, 16)
        Me.btnBetUp.TabIndex = 11
        Me.btnBetUp.Text = "25"
        '
        'btnBetUpFive
        '
        Me.btnBetUpFive.Location = New System.Drawing.Point(211, 225)
        Me.btnBetUpFive.Name = "btnBetUpFive"
        Me.btnBetUpFive.Size = New System.Drawing.Size(25, 16)
        Me.btnBetUpFive.TabIndex = 12
        Me.btnBetUpFive.Text = "5"
        '
        'btnDeal
        '
        Me.btnDeal.Location = New System.Drawing.Point(5, 225)
        Me.btnDeal.Name = "btnDeal"
        Me.btnDeal.Size = New System.Drawing.Size(60, 16)
        Me.btnDeal.TabIndex = 20
        Me.btnDeal.Text = " Deal"
        '
        'btnHit
        '
        Me.btnHit.Location = New System.Drawing.Point(70, 225)
        Me.btnHit.Name = "btnHit"
        Me.btnHit.Size = New System.Drawing.Size(60, 16)
        Me.btnHit.TabIndex = 21
        Me.btnHit.Tag = " "
        Me.btnHit.Text = "Hit"
        '
        'btnStand
        '
        Me.btnStand.Location = New System.Drawing.Point(135, 225)
        Me.btnStand.Name = "btnStand"
        Me.btnStand.Size = New System.Drawing.Size(60, 16)
        Me.btnStand.TabIndex = 22
        Me.btnStand.Text = "Stand"
        '
        'btnDblDown
        '
        Me.btnDblDown.Location = New System.Drawing.Point(70, 201)
        Me.btnDblDown.Name = "btnDblDown"
        Me.btnDblDown.Size = New System.Drawing.Size(60, 16)
        Me.btnDblDown.TabIndex = 23
        Me.btnDblDown.Text = "Double"
        '
        'btnSplit
        '
        Me.btnSplit.Location = New System.Drawing.Point(5, 201)
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Size = New System.Drawing.Size(60, 16)
        Me.btnSplit.TabIndex = 24
        Me.btnSplit.Text = "Split"
        '
        'btnSurrender
        '
        Me.btnSurrender.Location = New System.Drawing.Point(135, 201)
        Me.btnSurrender.Name = "btnSurrender"
        Me.btnSurrender.Size = New System.Drawing.Size(60, 16)
        Me.btnSurrender.TabIndex = 25
        Me.btnSurrender.Text = "Surr"
        '
        'lblt3
        '
        Me.lblt3.Location = New System.Drawing.Point(5, 35)
        Me.lblt3.Name = "lblt3"
        Me.lblt3.Size = New System.Drawing.Size(46, 18)
        Me.lblt3.Text = "Dealer:"
        '
        'lblt4
        '
        Me.lblt4.Location = New System.Drawing.Point(5, 90)
        Me.lblt4.Name = "lblt4"
        Me.lblt4.Size = New System.Drawing.Size(46, 18)
        Me.lblt4.Text = "Player:"
        '
        'lblDT
        '
        Me.lblDT.Location = New System.Drawing.Point(53, 35)
        Me.lblDT.Name = "lblDT"
        Me.lblDT.Size = New System.Drawing.Size(29, 18)
        '
        'lblPT
        '
        Me.lblPT.Location = New System.Drawing.Point(51, 90)
        Me.lblPT.Name = "lblPT"
        Me.lblPT.Size = New System.Drawing.Size(31, 18)
        '
        'btnResetBet
        '
        Me.btnResetBet.Location = New System.Drawing.Point(211, 247)
        Me.btnResetBet.Name = "btnResetBet"
        Me.btnResetBet.Size = New System.Drawing.Size(25, 16)
        Me.btnResetBet.TabIndex = 45
        Me.btnResetBet.Text = "X"
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(123, 8)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(104, 82)
        '
        'btnInsNo
        '
        Me.btnInsNo.Location = New System.Drawing.Point(177, 79)
        Me.btnInsNo.Name = "btnInsNo"
        Me.btnInsNo.Size = New System.Drawing.Size(45, 18)
        Me.btnInsNo.TabIndex = 75
        Me.btnInsNo.Text = "NO"
        Me.btnInsNo.Visible = False
        '
        'btnInsYes
        '
        Me.btnInsYes.Location = New System.Drawing.Point(127, 79)
        Me.btnInsYes.Name = "btnInsYes"
        Me.btnInsYes.Size = New System.Drawing.Size(45, 18)
        Me.btnInsYes.TabIndex = 74
        Me.btnInsYes.Text = "YES"
        Me.btnInsYes.Visible = False
        '
        'p46
        '
        Me.p46.Location = New System.Drawing.Point(198, 153)
        Me.p46.Name = "p46"
        Me.p46.Size = New System.Drawing.Size(30, 40)
        '
        'p45
        '
        Me.p45.Location = New System.Drawing.Point(183, 153)
        Me.p45.Name = "p45"
        Me.p45.Size = New System.Drawing.Size(30, 40)
        '
        'p44
        '
        Me.p44.Location = New System.Drawing.Point(168, 153)
        Me.p44.Name = "p44"
        Me.p44.Size = New System.Drawing.Size(30, 40)
        '
        'p43
        '
        Me.p43.Location = New System.Drawing.Point(153, 153)
        Me.p43.Name = "p43"
        Me.p43.Size = New System.Drawing.Size(30, 40)
        '
        'p42
        '
        Me.p42.Location = New System.Drawing.Point(138, 153)
        Me.p42.Name = "p42"
        Me.p42.Size = New System.Drawing.Size(30, 40)
        '
        'p36
        '
        Me.p36.Location = New System.Drawing.Point(82, 153)
        Me.p36.Name = "p36"
        Me.p36.Size = New System.Drawing.Size(30, 40)
        '
        'p35
        '
        Me.p35.Location = New System.Drawing.Point(67, 153)
        Me.p35.Name = "p35"
        Me.p35.Size = New System.Drawing.Size(30, 40)
        '
        'p34
        '
        Me.p34.Location = New System.Drawing.Point(52, 153)
        Me.p34.Name = "p34"
        Me.p34.Size = New System.Drawing.Size(30, 40)
        '
        'p33
        '
        Me.p33.Location = New System.Drawing.Point(37, 153)
        Me.p33.Name = "p33"
        Me.p33.Size = New System.Drawing.Size(30, 40)
        '
        'p32
        '
        Me.p32.Location = New System.Drawing.Point(22, 153)
        Me.p32.Name = "p32"
        Me.p32.Size = New System.Drawing.Size(30, 40)
        '
        'p41
        '
        Me.p41.Location = New System.Drawing.Point(123, 153)
        Me.p41.Name = "p41"
        Me.p41.Size = New System.Drawing.Size(30, 40)
        '
        'p31
        '
        Me.p31.Location = New System.Drawing.Point(7, 153)
        Me.p31.Name = "p31"
        Me.p31.Size = New System.Drawing.Size(30, 40)
        '
        'p26
        '
        Me.p26.Location = New System.Drawing.Point(198, 107)
        Me.p26.Name = "p26"
        Me.p26.Size = New System.Drawing.Size(30, 40)
        '
        'p25
        '
        Me.p25.Location = New System.Drawing.Point(183, 107)
        Me.p25.Name = "p25"
        Me.p25.Size = New System.Drawing.Size(30, 40)
        '
        'p24
        '
        Me.p24.Location = New System.Drawing.Point(168, 107)
        Me.p24.Name = "p24"
        Me.p24.Size = New System.Drawing.Size(30, 40)
        '
        'p23
        '
        Me.p23.Location = New System.Drawing.Point(153, 107)
        Me.p23.Name = "p23"
        Me.p23.Size = New System.Drawing.Size(30, 40)
        '
        'p22
        '
        Me.p22.Location = New System.Drawing.Point(138, 107)
        Me.p22.Name = "p22"
        Me.p22.Size = New System.Drawing.Size(30, 40)
        '
        'p6
        '
        Me.p6.Location = New System.Drawing.Point(82, 107)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(30, 40)
        '
        'p5
        '
        Me.p5.Location = New System.Drawing.Point(67, 107)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(30, 40)
        '
        'p4
        '
        Me.p4.Location = New System.Drawing.Point(52, 107)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(30, 40)
        '
        'p3
        '
        Me.p3.Location = New System.Drawing.Point(37, 107)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(30, 40)
        '
        'p2
        '
        Me.p2.Location = New System.Drawing.Point(22, 107)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(30, 40)
        '
        'd6
        '
        Me.d6.Location = New System.Drawing.Point(82, 50)
        Me.d6.Name = "d6"
        Me.d6.Size = New System.Drawing.Size(30, 40)
        Me.d6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'd5
        '
        Me.d5.Location = New System.Drawing.Point(67, 50)
        Me.d5.Name = "d5"
        Me.d5.Size = New System.Drawing.Size(30, 40)
        Me.d5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'd4
        '
        Me.d4.Location = New System.Drawing.Point(52, 50)
        Me.d4.Name = "d4"
        Me.d4.Size = New System.Drawing.Size(30, 40)
        Me.d4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'd3
        '
        Me.d3.Location = New System.Drawing.Point(37, 50)
        Me.d3.Name = "d3"
        Me.d3.Size = New System.Drawing.Size(30, 40)
        Me.d3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'd2
        '
        Me.d2.Location = New System.Drawing.Point(22, 50)
        Me.d2.Name = "d2"
        Me.d2.Size = New System.Drawing.Size(30, 40)
        Me.d2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'p21
        '
        Me.p21.Location = New System.Drawing.Point(123, 107)
        Me.p21.Name = "p21"
        Me.p21.Size = New System.Drawing.Size(30, 40)
        '
        'p1
        '
        Me.p1.Location = New System.Drawing.Point(7, 107)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(30, 40)
        '
        'd1
        '
        Me.d1.Location = New System.Drawing.Point(7, 50)
        Me.d1.Name = "d1"
        Me.d1.Size = New System.Drawing.Size(30, 40)
        Me.d1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'topcard
        '
        Me.topcard.Location = New System.Drawing.Point(82, 3)
        Me.topcard.Name = "topcard"
        Me.topcard.Size = New System.Drawing.Size(30, 40)
        Me.topcard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(6, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 31)
        Me.Label1.Text = "BJT"
        '
        'mcard
        '
        Me.mcard.Location = New System.Drawing.Point(82, 3)
        Me.mcard.Name = "mcard"
        Me.mcard.Size = New System.Drawing.Size(30, 40)
        Me.mcard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lblAssist
        '
        Me.lblAssist.Location = New System.Drawing.Point(138, 93)
        Me.lblAssist.Name = "lblAssist"
        Me.lblAssist.Size = New System.Drawing.Size(85, 11)
        Me.lblAssist.Visible = False
        '
        'MenuItem13
        '
        Me.MenuItem13.Text = "History"
        '
        'PlayingField
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LimeGreen
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnInsNo)
        Me.Controls.Add(Me.btnInsYes)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.p46)
        Me.Controls.Add(Me.p45)
        Me.Controls.Add(Me.p44)
        Me.Controls.Add(Me.p43)
        Me.Controls.Add(Me.p42)
        Me.Controls.Add(Me.p36)
        Me.Controls.Add(Me.p35)
        Me.Controls.Add(Me.p34)
        Me.Controls.Add(Me.p33)
        Me.Controls.Add(Me.p32)
        Me.Controls.Add(Me.p41)
        Me.Controls.Add(Me.p31)
        Me.Controls.Add(Me.btnResetBet)
        Me.Controls.Add(Me.p26)
        Me.Controls.Add(Me.p25)
        Me.Controls.Add(Me.p24)
        Me.Controls.Add(Me.p23)
        Me.Controls.Add(Me.p22)
        Me.Controls.Add(Me.p6)
        Me.Controls.Add(Me.p5)
        Me.Controls.Add(Me.p4)
        Me.Controls.Add(Me.p3)
        Me.Controls.Add(Me.p2)
        Me.Controls.Add(Me.d6)
        Me.Controls.Add(Me.d5)
        Me.Controls.Add(Me.d4)
        Me.Controls.Add(Me.d3)
        Me.Controls.Add(Me.d2)
        Me.Controls.Add(Me.p21)
        Me.Controls.Add(Me.lblPT)
        Me.Controls.Add(Me.lblDT)
        Me.Controls.Add(Me.p1)
        Me.Controls.Add(Me.d1)
        Me.Controls.Add(Me.lblt4)
        Me.Controls.Add(Me.lblt3)
        Me.Controls.Add(Me.btnSurrender)
        Me.Controls.Add(Me.btnSplit)
        Me.Controls.Add(Me.btnDblDown)
        Me.Controls.Add(Me.btnStand)
        Me.Controls.Add(Me.btnHit)
        Me.Controls.Add(Me.btnDeal)
        Me.Controls.Add(Me.btnBetUpFive)
        Me.Controls.Add(Me.btnBetUp)
        Me.Controls.Add(Me.lblBet)
        Me.Controls.Add(Me.lblBet2)
        Me.Controls.Add(Me.lblt2)
        Me.Controls.Add(Me.lblMoney)
        Me.Controls.Add(Me.lblMoney2)
        Me.Controls.Add(Me.lblt1)
        Me.Controls.Add(Me.mcard)
        Me.Controls.Add(Me.topcard)
        Me.Controls.Add(Me.lblAssist)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "PlayingField"
        Me.Text = "Blackjack Trainer"
        Me.ResumeLayout(False)

    End Sub
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents lblt1 As System.Windows.Forms.Label
    Friend WithEvents lblMoney2 As System.Windows.Forms.Label
    Friend WithEvents lblMoney As System.Windows.Forms.Label
    Friend WithEvents lblBet As System.Windows.Forms.Label
    Friend WithEvents lblBet2 As System.Windows.Forms.Label
    Friend WithEvents lblt2 As System.Windows.Forms.Label
    Friend WithEvents btnBetUp As System.Windows.Forms.Button
    Friend WithEvents btnBetUpFive As System.Windows.Forms.Button
    Friend WithEvents btnDeal As System.Windows.Forms.Button
    Friend WithEvents btnHit As System.Windows.Forms.Button
    Friend WithEvents btnStand As System.Windows.Forms.Button
    Friend WithEvents btnDblDown As System.Windows.Forms.Button
    Friend WithEvents btnSplit As System.Windows.Forms.Button
    Friend WithEvents btnSurrender As System.Windows.Forms.Button
    Friend WithEvents lblt3 As System.Windows.Forms.Label
    Friend WithEvents lblt4 As System.Windows.Forms.Label
    Friend WithEvents d1 As System.Windows.Forms.PictureBox
    Friend WithEvents d2 As System.Windows.Forms.PictureBox
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDT As System.Windows.Forms.Label
    Friend WithEvents lblPT As System.Windows.Forms.Label
    Friend WithEvents d4 As System.Windows.Forms.PictureBox
    Friend WithEvents d3 As System.Windows.Forms.PictureBox
    Friend WithEvents p4 As System.Windows.Forms.PictureBox
    Friend WithEvents p3 As System.Windows.Forms.PictureBox
    Friend WithEvents p5 As System.Windows.Forms.PictureBox
    Friend WithEvents d5 As System.Windows.Forms.PictureBox
    Friend WithEvents d6 As System.Windows.Forms.PictureBox
    Friend WithEvents p6 As System.Windows.Forms.PictureBox
    Friend WithEvents p26 As System.Windows.Forms.PictureBox
    Friend WithEvents p25 As System.Windows.Forms.PictureBox
    Friend WithEvents p24 As System.Windows.Forms.PictureBox
    Friend WithEvents p23 As System.Windows.Forms.PictureBox
    Friend WithEvents p22 As System.Windows.Forms.PictureBox
    Friend WithEvents p21 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents btnResetBet As System.Windows.Forms.Button
    Friend WithEvents p46 As System.Windows.Forms.PictureBox
    Friend WithEvents p45 As System.Windows.Forms.PictureBox
    Friend WithEvents p44 As System.Windows.Forms.PictureBox
    Friend WithEvents p43 As System.Windows.Forms.PictureBox
    Friend WithEvents p42 As System.Windows.Forms.PictureBox
    Friend WithEvents p36 As System.Windows.Forms.PictureBox
    Friend WithEvents p35 As System.Windows.Forms.PictureBox
    Friend WithEvents p34 As System.Windows.Forms.PictureBox
    Friend WithEvents p33 As System.Windows.Forms.PictureBox
    Friend WithEvents p32 As System.Windows.Forms.PictureBox
    Friend WithEvents p41 As System.Windows.Forms.PictureBox
    Friend WithEvents p31 As System.Windows.Forms.PictureBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnInsNo As System.Windows.Forms.Button
    Friend WithEvents btnInsYes As System.Windows.Forms.Button
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents topcard As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mcard As System.Windows.Forms.PictureBox
    Friend WithEvents lblAssist As System.Windows.Forms.Label
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem

End Class
