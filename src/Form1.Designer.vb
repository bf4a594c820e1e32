<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.pbxD1 = New System.Windows.Forms.PictureBox
        Me.pbxD6 = New System.Windows.Forms.PictureBox
        Me.pbxD5 = New System.Windows.Forms.PictureBox
        Me.pbxD4 = New System.Windows.Forms.PictureBox
        Me.pbxD3 = New System.Windows.Forms.PictureBox
        Me.pbxD2 = New System.Windows.Forms.PictureBox
        Me.btnRoll = New System.Windows.Forms.Button
        Me.btnPass = New System.Windows.Forms.Button
        Me.btnMenu = New System.Windows.Forms.Button
        Me.lblF1x = New System.Windows.Forms.Label
        Me.lblScP1 = New System.Windows.Forms.Label
        Me.pbxP1 = New System.Windows.Forms.PictureBox
        Me.lblF2x = New System.Windows.Forms.Label
        Me.lblScP2 = New System.Windows.Forms.Label
        Me.pbxP2 = New System.Windows.Forms.PictureBox
        Me.lblF3x = New System.Windows.Forms.Label
        Me.lblScP3 = New System.Windows.Forms.Label
        Me.pbxP3 = New System.Windows.Forms.PictureBox
        Me.lblF4x = New System.Windows.Forms.Label
        Me.lblScP4 = New System.Windows.Forms.Label
        Me.pbxP4 = New System.Windows.Forms.PictureBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuNew = New System.Windows.Forms.MenuItem
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnuShowRC = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.txtDB1 = New System.Windows.Forms.TextBox
        Me.txtDB2 = New System.Windows.Forms.TextBox
        Me.txtDB3 = New System.Windows.Forms.TextBox
        Me.txtDB4 = New System.Windows.Forms.TextBox
        Me.txtDB5 = New System.Windows.Forms.TextBox
        Me.btnDebug = New System.Windows.Forms.Button
        Me.txtDB6 = New System.Windows.Forms.TextBox
        Me.pnlDebug = New System.Windows.Forms.Panel
        Me.pnlRollVals = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblPassValue = New System.Windows.Forms.Label
        Me.lblTurnTotal = New System.Windows.Forms.Label
        Me.lblRollValue = New System.Windows.Forms.Label
        Me.pnlScoreValues = New System.Windows.Forms.Panel
        Me.lbl2trip = New System.Windows.Forms.Label
        Me.lbl3pr = New System.Windows.Forms.Label
        Me.lblStr = New System.Windows.Forms.Label
        Me.lbl6x = New System.Windows.Forms.Label
        Me.lbl5x = New System.Windows.Forms.Label
        Me.lbl4x = New System.Windows.Forms.Label
        Me.lblV3x = New System.Windows.Forms.Label
        Me.lblV1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlWarning = New System.Windows.Forms.Panel
        Me.lblEntryNote = New System.Windows.Forms.Label
        Me.pbxTitle = New System.Windows.Forms.PictureBox
        Me.pnlAIText = New System.Windows.Forms.Panel
        Me.lblAIText = New System.Windows.Forms.Label
        Me.pnlDebug.SuspendLayout()
        Me.pnlRollVals.SuspendLayout()
        Me.pnlScoreValues.SuspendLayout()
        Me.pnlWarning.SuspendLayout()
        Me.pnlAIText.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbxD1
        '
        Me.pbxD1.Location = New System.Drawing.Point(194, 40)
        Me.pbxD1.Name = "pbxD1"
        Me.pbxD1.Size = New System.Drawing.Size(32, 32)
        Me.pbxD1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'pbxD6
        '
        Me.pbxD6.Location = New System.Drawing.Point(194, 240)
        Me.pbxD6.Name = "pbxD6"
        Me.pbxD6.Size = New System.Drawing.Size(32, 32)
        Me.pbxD6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'pbxD5
        '
        Me.pbxD5.Location = New System.Drawing.Point(194, 200)
        Me.pbxD5.Name = "pbxD5"
        Me.pbxD5.Size = New System.Drawing.Size(32, 32)
        Me.pbxD5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'pbxD4
        '
        Me.pbxD4.Location = New System.Drawing.Point(194, 160)
        Me.pbxD4.Name = "pbxD4"
        Me.pbxD4.Size = New System.Drawing.Size(32, 32)
        Me.pbxD4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'pbxD3
        '
        Me.pbxD3.Location = New System.Drawing.Point(194, 120)
        Me.pbxD3.Name = "pbxD3"
        Me.pbxD3.Size = New System.Drawing.Size(32, 32)
        Me.pbxD3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'pbxD2
        '
        Me.pbxD2.Location = New System.Drawing.Point(194, 80)
        Me.pbxD2.Name = "pbxD2"
        Me.pbxD2.Size = New System.Drawing.Size(32, 32)
        Me.pbxD2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'btnRoll
        '
        Me.btnRoll.BackColor = System.Drawing.SystemColors.Highlight
        Me.btnRoll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnRoll.Location = New System.Drawing.Point(104, 188)
        Me.btnRoll.Name = "btnRoll"
        Me.btnRoll.Size = New System.Drawing.Size(72, 20)
        Me.btnRoll.TabIndex = 2
        Me.btnRoll.Text = "ROLL"
        '
        'btnPass
        '
        Me.btnPass.BackColor = System.Drawing.SystemColors.Highlight
        Me.btnPass.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnPass.Location = New System.Drawing.Point(16, 188)
        Me.btnPass.Name = "btnPass"
        Me.btnPass.Size = New System.Drawing.Size(72, 20)
        Me.btnPass.TabIndex = 1
        Me.btnPass.Text = "PASS"
        '
        'btnMenu
        '
        Me.btnMenu.BackColor = System.Drawing.SystemColors.MenuText
        Me.btnMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnMenu.ForeColor = System.Drawing.SystemColors.Highlight
        Me.btnMenu.Location = New System.Drawing.Point(0, 0)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(48, 20)
        Me.btnMenu.TabIndex = 5
        Me.btnMenu.Text = "MENU"
        '
        'lblF1x
        '
        Me.lblF1x.Location = New System.Drawing.Point(152, 52)
        Me.lblF1x.Name = "lblF1x"
        Me.lblF1x.Size = New System.Drawing.Size(24, 16)
        Me.lblF1x.Text = "0-F"
        Me.lblF1x.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblF1x.Visible = False
        '
        'lblScP1
        '
        Me.lblScP1.Location = New System.Drawing.Point(96, 52)
        Me.lblScP1.Name = "lblScP1"
        Me.lblScP1.Size = New System.Drawing.Size(48, 16)
        Me.lblScP1.Text = "10,000"
        Me.lblScP1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScP1.Visible = False
        '
        'pbxP1
        '
        Me.pbxP1.Image = CType(resources.GetObject("pbxP1.Image"), System.Drawing.Image)
        Me.pbxP1.Location = New System.Drawing.Point(8, 52)
        Me.pbxP1.Name = "pbxP1"
        Me.pbxP1.Size = New System.Drawing.Size(16, 16)
        Me.pbxP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxP1.Visible = False
        '
        'lblF2x
        '
        Me.lblF2x.Location = New System.Drawing.Point(152, 76)
        Me.lblF2x.Name = "lblF2x"
        Me.lblF2x.Size = New System.Drawing.Size(24, 16)
        Me.lblF2x.Text = "0-F"
        Me.lblF2x.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblF2x.Visible = False
        '
        'lblScP2
        '
        Me.lblScP2.Location = New System.Drawing.Point(96, 76)
        Me.lblScP2.Name = "lblScP2"
        Me.lblScP2.Size = New System.Drawing.Size(48, 16)
        Me.lblScP2.Text = "10,000"
        Me.lblScP2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScP2.Visible = False
        '
        'pbxP2
        '
        Me.pbxP2.Image = CType(resources.GetObject("pbxP2.Image"), System.Drawing.Image)
        Me.pbxP2.Location = New System.Drawing.Point(8, 76)
        Me.pbxP2.Name = "pbxP2"
        Me.pbxP2.Size = New System.Drawing.Size(16, 16)
        Me.pbxP2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxP2.Visible = False
        '
        'lblF3x
        '
        Me.lblF3x.Location = New System.Drawing.Point(152, 100)
        Me.lblF3x.Name = "lblF3x"
        Me.lblF3x.Size = New System.Drawing.Size(24, 16)
        Me.lblF3x.Text = "0-F"
        Me.lblF3x.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblF3x.Visible = False
        '
        'lblScP3
        '
        Me.lblScP3.Location = New System.Drawing.Point(96, 100)
        Me.lblScP3.Name = "lblScP3"
        Me.lblScP3.Size = New System.Drawing.Size(48, 16)
        Me.lblScP3.Text = "10,000"
        Me.lblScP3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScP3.Visible = False
        '
        'pbxP3
        '
        Me.pbxP3.Image = CType(resources.GetObject("pbxP3.Image"), System.Drawing.Image)
        Me.pbxP3.Location = New System.Drawing.Point(8, 100)
        Me.pbxP3.Name = "pbxP3"
        Me.pbxP3.Size = New System.Drawing.Size(16, 16)
        Me.pbxP3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxP3.Visible = False
        '
        'lblF4x
        '
        Me.lblF4x.Location = New System.Drawing.Point(152, 124)
        Me.lblF4x.Name = "lblF4x"
        Me.lblF4x.Size = New System.Drawing.Size(24, 16)
        Me.lblF4x.Text = "0-F"
        Me.lblF4x.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblF4x.Visible = False
        '
        'lblScP4
        '
        Me.lblScP4.Location = New System.Drawing.Point(96, 124)
        Me.lblScP4.Name = "lblScP4"
        Me.lblScP4.Size = New System.Drawing.Size(48, 16)
        Me.lblScP4.Text = "10,000"
        Me.lblScP4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScP4.Visible = False
        '
        'pbxP4
        '
        Me.pbxP4.Image = CType(resources.GetObject("pbxP4.Image"), System.Drawing.Image)
        Me.pbxP4.Location = New System.Drawing.Point(8, 124)
        Me.pbxP4.Name = "pbxP4"
        Me.pbxP4.Size = New System.Drawing.Size(16, 16)
        Me.pbxP4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxP4.Visible = False
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.Add(Me.mnuNew)
        Me.ContextMenu1.MenuItems.Add(Me.mnuOptions)
        Me.ContextMenu1.MenuItems.Add(Me.mnuShowRC)
        Me.ContextMenu1.MenuItems.Add(Me.mnuHelp)
        Me.ContextMenu1.MenuItems.Add(Me.mnuAbout)
        Me.ContextMenu1.MenuItems.Add(Me.mnuExit)
        '
        'mnuNew
        '
        Me.mnuNew.Text = "New"
        '
        'mnuOptions
        '
        Me.mnuOptions.Text = "Options"
        '
        'mnuShowRC
        '
        Me.mnuShowRC.Text = "Show Roll Chart"
        '
        'mnuHelp
        '
        Me.mnuHelp.Text = "Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Text = "About"
        '
        'mnuExit
        '
        Me.mnuExit.Text = "Exit"
        '
        'txtDB1
        '
        Me.txtDB1.Location = New System.Drawing.Point(0, 24)
        Me.txtDB1.Name = "txtDB1"
        Me.txtDB1.Size = New System.Drawing.Size(24, 21)
        Me.txtDB1.TabIndex = 3
        '
        'txtDB2
        '
        Me.txtDB2.Location = New System.Drawing.Point(24, 24)
        Me.txtDB2.Name = "txtDB2"
        Me.txtDB2.Size = New System.Drawing.Size(24, 21)
        Me.txtDB2.TabIndex = 2
        '
        'txtDB3
        '
        Me.txtDB3.Location = New System.Drawing.Point(48, 24)
        Me.txtDB3.Name = "txtDB3"
        Me.txtDB3.Size = New System.Drawing.Size(24, 21)
        Me.txtDB3.TabIndex = 6
        '
        'txtDB4
        '
        Me.txtDB4.Location = New System.Drawing.Point(72, 24)
        Me.txtDB4.Name = "txtDB4"
        Me.txtDB4.Size = New System.Drawing.Size(24, 21)
        Me.txtDB4.TabIndex = 1
        '
        'txtDB5
        '
        Me.txtDB5.Location = New System.Drawing.Point(96, 24)
        Me.txtDB5.Name = "txtDB5"
        Me.txtDB5.Size = New System.Drawing.Size(24, 21)
        Me.txtDB5.TabIndex = 5
        '
        'btnDebug
        '
        Me.btnDebug.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnDebug.Location = New System.Drawing.Point(16, 0)
        Me.btnDebug.Name = "btnDebug"
        Me.btnDebug.Size = New System.Drawing.Size(64, 20)
        Me.btnDebug.TabIndex = 0
        Me.btnDebug.Text = "DEBUG"
        '
        'txtDB6
        '
        Me.txtDB6.Location = New System.Drawing.Point(120, 24)
        Me.txtDB6.Name = "txtDB6"
        Me.txtDB6.Size = New System.Drawing.Size(24, 21)
        Me.txtDB6.TabIndex = 4
        '
        'pnlDebug
        '
        Me.pnlDebug.Controls.Add(Me.btnDebug)
        Me.pnlDebug.Controls.Add(Me.txtDB4)
        Me.pnlDebug.Controls.Add(Me.txtDB2)
        Me.pnlDebug.Controls.Add(Me.txtDB1)
        Me.pnlDebug.Controls.Add(Me.txtDB6)
        Me.pnlDebug.Controls.Add(Me.txtDB5)
        Me.pnlDebug.Controls.Add(Me.txtDB3)
        Me.pnlDebug.Location = New System.Drawing.Point(40, 0)
        Me.pnlDebug.Name = "pnlDebug"
        Me.pnlDebug.Size = New System.Drawing.Size(144, 48)
        Me.pnlDebug.Visible = False
        '
        'pnlRollVals
        '
        Me.pnlRollVals.Controls.Add(Me.Label1)
        Me.pnlRollVals.Controls.Add(Me.Label24)
        Me.pnlRollVals.Controls.Add(Me.Label23)
        Me.pnlRollVals.Controls.Add(Me.lblPassValue)
        Me.pnlRollVals.Controls.Add(Me.lblTurnTotal)
        Me.pnlRollVals.Controls.Add(Me.lblRollValue)
        Me.pnlRollVals.Location = New System.Drawing.Point(14, 152)
        Me.pnlRollVals.Name = "pnlRollVals"
        Me.pnlRollVals.Size = New System.Drawing.Size(162, 76)
        Me.pnlRollVals.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.Text = "Pass Value:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 20)
        Me.Label24.Text = "Roll Value:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(0, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 20)
        Me.Label23.Text = "Turn Total:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPassValue
        '
        Me.lblPassValue.Location = New System.Drawing.Point(88, 60)
        Me.lblPassValue.Name = "lblPassValue"
        Me.lblPassValue.Size = New System.Drawing.Size(48, 20)
        Me.lblPassValue.Text = "0"
        Me.lblPassValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTurnTotal
        '
        Me.lblTurnTotal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTurnTotal.Location = New System.Drawing.Point(88, 2)
        Me.lblTurnTotal.Name = "lblTurnTotal"
        Me.lblTurnTotal.Size = New System.Drawing.Size(48, 16)
        Me.lblTurnTotal.Text = "0"
        Me.lblTurnTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRollValue
        '
        Me.lblRollValue.Location = New System.Drawing.Point(88, 18)
        Me.lblRollValue.Name = "lblRollValue"
        Me.lblRollValue.Size = New System.Drawing.Size(48, 20)
        Me.lblRollValue.Text = "0"
        Me.lblRollValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlScoreValues
        '
        Me.pnlScoreValues.Controls.Add(Me.lbl2trip)
        Me.pnlScoreValues.Controls.Add(Me.lbl3pr)
        Me.pnlScoreValues.Controls.Add(Me.lblStr)
        Me.pnlScoreValues.Controls.Add(Me.lbl6x)
        Me.pnlScoreValues.Controls.Add(Me.lbl5x)
        Me.pnlScoreValues.Controls.Add(Me.lbl4x)
        Me.pnlScoreValues.Controls.Add(Me.lblV3x)
        Me.pnlScoreValues.Controls.Add(Me.lblV1)
        Me.pnlScoreValues.Controls.Add(Me.Label13)
        Me.pnlScoreValues.Controls.Add(Me.Label12)
        Me.pnlScoreValues.Controls.Add(Me.Label11)
        Me.pnlScoreValues.Controls.Add(Me.Label10)
        Me.pnlScoreValues.Controls.Add(Me.Label6)
        Me.pnlScoreValues.Controls.Add(Me.Label7)
        Me.pnlScoreValues.Controls.Add(Me.Label8)
        Me.pnlScoreValues.Controls.Add(Me.Label9)
        Me.pnlScoreValues.Controls.Add(Me.Label5)
        Me.pnlScoreValues.Controls.Add(Me.Label4)
        Me.pnlScoreValues.Controls.Add(Me.Label3)
        Me.pnlScoreValues.Controls.Add(Me.Label2)
        Me.pnlScoreValues.Location = New System.Drawing.Point(8, 248)
        Me.pnlScoreValues.Name = "pnlScoreValues"
        Me.pnlScoreValues.Size = New System.Drawing.Size(168, 72)
        Me.pnlScoreValues.Visible = False
        '
        'lbl2trip
        '
        Me.lbl2trip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lbl2trip.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.lbl2trip.Location = New System.Drawing.Point(128, 56)
        Me.lbl2trip.Name = "lbl2trip"
        Me.lbl2trip.Size = New System.Drawing.Size(32, 12)
        Me.lbl2trip.Text = "2000"
        Me.lbl2trip.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl3pr
        '
        Me.lbl3pr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lbl3pr.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.lbl3pr.Location = New System.Drawing.Point(128, 42)
        Me.lbl3pr.Name = "lbl3pr"
        Me.lbl3pr.Size = New System.Drawing.Size(32, 12)
        Me.lbl3pr.Text = "1500"
        Me.lbl3pr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblStr
        '
        Me.lblStr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblStr.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.lblStr.Location = New System.Drawing.Point(128, 28)
        Me.lblStr.Name = "lblStr"
        Me.lblStr.Size = New System.Drawing.Size(32, 12)
        Me.lblStr.Text = "1500"
        Me.lblStr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl6x
        '
        Me.lbl6x.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lbl6x.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.lbl6x.Location = New System.Drawing.Point(120, 14)
        Me.lbl6x.Name = "lbl6x"
        Me.lbl6x.Size = New System.Drawing.Size(40, 12)
        Me.lbl6x.Text = "8*3X's"
        Me.lbl6x.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl5x
        '
        Me.lbl5x.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lbl5x.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.lbl5x.Location = New System.Drawing.Point(120, 0)
        Me.lbl5x.Name = "lbl5x"
        Me.lbl5x.Size = New System.Drawing.Size(40, 12)
        Me.lbl5x.Text = "4*3X's"
        Me.lbl5x.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl4x
        '
        Me.lbl4x.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lbl4x.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.lbl4x.Location = New System.Drawing.Point(32, 56)
        Me.lbl4x.Name = "lbl4x"
        Me.lbl4x.Size = New System.Drawing.Size(40, 12)
        Me.lbl4x.Text = "2*3X's"
        Me.lbl4x.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblV3x
        '
        Me.lblV3x.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblV3x.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.lblV3x.Location = New System.Drawing.Point(32, 42)
        Me.lblV3x.Name = "lblV3x"
        Me.lblV3x.Size = New System.Drawing.Size(40, 12)
        Me.lblV3x.Text = "X*100"
        Me.lblV3x.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblV1
        '
        Me.lblV1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblV1.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.lblV1.Location = New System.Drawing.Point(40, 28)
        Me.lblV1.Name = "lblV1"
        Me.lblV1.Size = New System.Drawing.Size(32, 12)
        Me.lblV1.Text = "1000"
        Me.lblV1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label13.Location = New System.Drawing.Point(48, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 12)
        Me.Label13.Text = "50"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label12.Location = New System.Drawing.Point(48, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 12)
        Me.Label12.Text = "100"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label11.Location = New System.Drawing.Point(88, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 12)
        Me.Label11.Text = "2 Trips"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label10.Location = New System.Drawing.Point(88, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 12)
        Me.Label10.Text = "3 Pairs"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label6.Location = New System.Drawing.Point(88, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 12)
        Me.Label6.Text = "Straight"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label7.Location = New System.Drawing.Point(88, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 12)
        Me.Label7.Text = "6 X's"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label8.Location = New System.Drawing.Point(88, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 12)
        Me.Label8.Text = "5 X's"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label9.Location = New System.Drawing.Point(8, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 12)
        Me.Label9.Text = "4 X's"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label5.Location = New System.Drawing.Point(8, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 12)
        Me.Label5.Text = "3 X's"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label4.Location = New System.Drawing.Point(8, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 12)
        Me.Label4.Text = "3 1's"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label3.Location = New System.Drawing.Point(8, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 12)
        Me.Label3.Text = "Fives"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.Label2.Location = New System.Drawing.Point(8, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 12)
        Me.Label2.Text = "Ones"
        '
        'pnlWarning
        '
        Me.pnlWarning.Controls.Add(Me.lblEntryNote)
        Me.pnlWarning.Location = New System.Drawing.Point(0, 236)
        Me.pnlWarning.Name = "pnlWarning"
        Me.pnlWarning.Size = New System.Drawing.Size(176, 24)
        '
        'lblEntryNote
        '
        Me.lblEntryNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEntryNote.ForeColor = System.Drawing.Color.FromArgb(192, 255, 255)
        Me.lblEntryNote.Location = New System.Drawing.Point(8, 0)
        Me.lblEntryNote.Name = "lblEntryNote"
        Me.lblEntryNote.Size = New System.Drawing.Size(176, 12)
        Me.lblEntryNote.Text = "Warning"
        Me.lblEntryNote.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblEntryNote.Visible = False
        '
        'pbxTitle
        '
        Me.pbxTitle.Location = New System.Drawing.Point(88, 2)
        Me.pbxTitle.Name = "pbxTitle"
        Me.pbxTitle.Size = New System.Drawing.Size(151, 25)
        Me.pbxTitle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'pnlAIText
        '
        Me.pnlAIText.Controls.Add(Me.lblAIText)
        Me.pnlAIText.Location = New System.Drawing.Point(12, 184)
        Me.pnlAIText.Name = "pnlAIText"
        Me.pnlAIText.Size = New System.Drawing.Size(164, 28)
        '
        'lblAIText
        '
        Me.lblAIText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblAIText.Location = New System.Drawing.Point(8, 4)
        Me.lblAIText.Name = "lblAIText"
        Me.lblAIText.Size = New System.Drawing.Size(144, 20)
        Me.lblAIText.Text = "lblAIText"
        Me.lblAIText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbxTitle)
        Me.Controls.Add(Me.btnPass)
        Me.Controls.Add(Me.btnRoll)
        Me.Controls.Add(Me.pnlScoreValues)
        Me.Controls.Add(Me.pnlRollVals)
        Me.Controls.Add(Me.btnMenu)
        Me.Controls.Add(Me.pnlDebug)
        Me.Controls.Add(Me.pbxD6)
        Me.Controls.Add(Me.pbxD5)
        Me.Controls.Add(Me.pbxD3)
        Me.Controls.Add(Me.pbxD2)
        Me.Controls.Add(Me.pbxD1)
        Me.Controls.Add(Me.pbxD4)
        Me.Controls.Add(Me.pbxP1)
        Me.Controls.Add(Me.pbxP2)
        Me.Controls.Add(Me.pbxP3)
        Me.Controls.Add(Me.pbxP4)
        Me.Controls.Add(Me.lblScP1)
        Me.Controls.Add(Me.lblF1x)
        Me.Controls.Add(Me.lblScP2)
        Me.Controls.Add(Me.lblF2x)
        Me.Controls.Add(Me.lblScP3)
        Me.Controls.Add(Me.lblF3x)
        Me.Controls.Add(Me.lblScP4)
        Me.Controls.Add(Me.lblF4x)
        Me.Controls.Add(Me.pnlWarning)
        Me.Controls.Add(Me.pnlAIText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "Farkle"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlDebug.ResumeLayout(False)
        Me.pnlRollVals.ResumeLayout(False)
        Me.pnlScoreValues.ResumeLayout(False)
        Me.pnlWarning.ResumeLayout(False)
        Me.pnlAIText.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnRoll As System.Windows.Forms.Button
    Friend WithEvents btnPass As System.Windows.Forms.Button
    Friend WithEvents btnMenu As System.Windows.Forms.Button
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents pbxD1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxD2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxD3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxD6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxD5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxD4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxP1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxP2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxP3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxP4 As System.Windows.Forms.PictureBox
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents txtDB1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDB2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDB3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDB4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDB5 As System.Windows.Forms.TextBox
    Friend WithEvents btnDebug As System.Windows.Forms.Button
    Friend WithEvents txtDB6 As System.Windows.Forms.TextBox
    Friend WithEvents pnlDebug As System.Windows.Forms.Panel
    Friend WithEvents lblF1x As System.Windows.Forms.Label
    Friend WithEvents lblScP1 As System.Windows.Forms.Label
    Friend WithEvents lblF2x As System.Windows.Forms.Label
    Friend WithEvents lblScP2 As System.Windows.Forms.Label
    Friend WithEvents lblF3x As System.Windows.Forms.Label
    Friend WithEvents lblScP3 As System.Windows.Forms.Label
    Friend WithEvents lblF4x As System.Windows.Forms.Label
    Friend WithEvents lblScP4 As System.Windows.Forms.Label
    Friend WithEvents pnlRollVals As System.Windows.Forms.Panel
    Friend WithEvents lblPassValue As System.Windows.Forms.Label
    Friend WithEvents lblTurnTotal As System.Windows.Forms.Label
    Friend WithEvents lblRollValue As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents pnlScoreValues As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl2trip As System.Windows.Forms.Label
    Friend WithEvents lbl3pr As System.Windows.Forms.Label
    Friend WithEvents lblStr As System.Windows.Forms.Label
    Friend WithEvents lbl6x As System.Windows.Forms.Label
    Friend WithEvents lbl5x As System.Windows.Forms.Label
    Friend WithEvents lbl4x As System.Windows.Forms.Label
    Friend WithEvents lblV3x As System.Windows.Forms.Label
    Friend WithEvents lblV1 As System.Windows.Forms.Label
    Friend WithEvents mnuShowRC As System.Windows.Forms.MenuItem
    Friend WithEvents pnlWarning As System.Windows.Forms.Panel
    Friend WithEvents lblEntryNote As System.Windows.Forms.Label
    Friend WithEvents pbxTitle As System.Windows.Forms.PictureBox
    Friend WithEvents pnlAIText As System.Windows.Forms.Panel
    Friend WithEvents lblAIText As System.Windows.Forms.Label

End Class
