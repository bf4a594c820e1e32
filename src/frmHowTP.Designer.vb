Partial Class frmHowTP
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub


    Friend WithEvents btnClose As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHowTP))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Items.Add("To win at Farkle you must be the ")
        Me.ListBox1.Items.Add("player with the highest score on the ")
        Me.ListBox1.Items.Add("final round of play. ")
        Me.ListBox1.Items.Add("Each player takes turns rolling the ")
        Me.ListBox1.Items.Add("dice. On your first turn, you roll all ")
        Me.ListBox1.Items.Add("six dice. You must select at least one")
        Me.ListBox1.Items.Add("scoring die. You can then pass and ")
        Me.ListBox1.Items.Add("bank your points, or risk the points ")
        Me.ListBox1.Items.Add("earned this turn and roll the ")
        Me.ListBox1.Items.Add("remaining dice. ")
        Me.ListBox1.Items.Add("")
        Me.ListBox1.Items.Add("Scoring is based on selected dice in ")
        Me.ListBox1.Items.Add("each roll. ")
        Me.ListBox1.Items.Add("You cannot earn points by combining ")
        Me.ListBox1.Items.Add("dice from different rolls. ")
        Me.ListBox1.Items.Add("If none of the rolled dice earn points, ")
        Me.ListBox1.Items.Add("you get a Farkle. ")
        Me.ListBox1.Items.Add("Three Farkles in a row and you can ")
        Me.ListBox1.Items.Add("lose 1,000 points. ")
        Me.ListBox1.Items.Add("")
        Me.ListBox1.Items.Add("You continue rolling until you either ")
        Me.ListBox1.Items.Add("Pass or Farkle. ")
        Me.ListBox1.Items.Add("Then the next player rolls the six dice. ")
        Me.ListBox1.Items.Add("")
        Me.ListBox1.Items.Add("To customize game play, choose ")
        Me.ListBox1.Items.Add("Options from the Menu. ")
        Me.ListBox1.Items.Add("")
        Me.ListBox1.Items.Add("Scoring")
        Me.ListBox1.Items.Add("")
        Me.ListBox1.Items.Add("Dice Points ")
        Me.ListBox1.Items.Add("Single Die -  ")
        Me.ListBox1.Items.Add("1 Spot  100 ")
        Me.ListBox1.Items.Add("5 Spot  50 ")
        Me.ListBox1.Items.Add("Combinations - (Default Values)  ")
        Me.ListBox1.Items.Add("Three 2 Spot = 200 ")
        Me.ListBox1.Items.Add("Three 3 Spot  = 300 ")
        Me.ListBox1.Items.Add("Three 4 Spot  = 400 ")
        Me.ListBox1.Items.Add("Three 5 Spot  = 500 ")
        Me.ListBox1.Items.Add("Three 6 Spot  = 600 ")
        Me.ListBox1.Items.Add("Three 1 Spot = 1,000 ")
        Me.ListBox1.Items.Add("Three Pairs    = 1,000 ")
        Me.ListBox1.Items.Add("Two Triples    = 2,000")
        Me.ListBox1.Items.Add("Four of a kind = 2x 3 of a kind")
        Me.ListBox1.Items.Add("Five of a kind = 4x 3 of a kind")
        Me.ListBox1.Items.Add("Six of a kind = 8x 3 of a kind")
        Me.ListBox1.Items.Add("Six-Dice Straight     = 1,500 ")
        Me.ListBox1.Items.Add("Three Farkles Lose = 1,000")
        Me.ListBox1.Items.Add("Six of a Kind            = 4,000")
        Me.ListBox1.Items.Add("Game Over = 10,000")
        Me.ListBox1.Items.Add("")
        Me.ListBox1.Items.Add("Scoring is based on selected dice each ")
        Me.ListBox1.Items.Add("roll. Points cannot be earned by ")
        Me.ListBox1.Items.Add("combining dice from different rolls. ")
        Me.ListBox1.Location = New System.Drawing.Point(8, 24)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(224, 254)
        Me.ListBox1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 16)
        Me.Label1.Text = "How To Play Farkle"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(80, 288)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(72, 20)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'frmHowTP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.DarkViolet
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHowTP"
        Me.Text = "How To Play"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
