''' <summary>
''' Runs a dice game for up to four seats, some of which the computer can play: six dice are rolled,
''' dice that score are held and banked into a turn total, and passing adds that total to the seat's
''' score. A roll goes through RollDice, CalcHOLDDice, AnimateDice and CalcDice, which asks
''' DiceScore about each combination; a scoreless roll goes to Farkle, and Farkle or PASS ends in
''' ResetDice, which moves the turn on and checks for game over. Computer turns loop in AIRoll. Dice
''' state is shared through intRollVals and bolRollD, and options and saves go to text files beside
''' the executable.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Local file path of the running assembly, taken from its CodeBase URI; its folder, in the
    ''' next field, anchors the save file, the options file, dice0.gif and the skin folders.
    ''' </summary>
    Dim fullappname As String = New Uri(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase).LocalPath
    Dim fullappPath As String = System.IO.Path.GetDirectoryName(fullappname)

    ''' <summary>
    ''' Game state written by ExitProgram and read back at startup by LoadSaveGame; both use the
    ''' same seven comma-separated lines.
    ''' </summary>
    Dim SaveFile As String = fullappPath + "\sav0.txt"
    ''' <summary>
    ''' Options written and read by SetSettings as five comma-separated lines: names, computer
    ''' flags, player count with penalty flag, the ten scoring values, and the farkle-reset flag
    ''' with the AI delay.
    ''' </summary>
    Dim OptFile As String = fullappPath + "\opt.txt"
    ''' <summary>
    ''' Set once at load from dice0.gif in the application folder; when it exists GetPicture hands
    ''' this same bitmap to every blank die, otherwise it is Nothing and the embedded blank image is
    ''' used.
    ''' </summary>
    Dim ExtDice0 As Bitmap

    ''' <summary>
    ''' Any value other than DEFAULT makes GetPicture look for die images under the skins folder; a
    ''' failed load there sets it back to DEFAULT.
    ''' </summary>
    Dim skinPath As String = "DEFAULT"

    ''' <summary>
    ''' True until the first roll of a turn, so RollDice skips banking held dice and
    ''' EnablePassButton keeps Pass off.
    ''' </summary>
    Dim bolFirstRoll As Boolean
    ''' <summary>
    ''' Indexed 1 to 6 by die: True means the die is thrown on the next roll, False means it is held
    ''' now or was banked on an earlier roll of this turn.
    ''' </summary>
    Dim bolRollD(6) As Boolean
    ''' <summary>
    ''' Set by DiceScore when a combination uses all six dice, which makes CalcDice stop trying
    ''' further combinations; CalcDice clears it again before returning.
    ''' </summary>
    Dim bolAllDiceUsed As Boolean = False
    ''' <summary>
    ''' Turns the three-farkle penalty on; SetPlayerPanels derives sc3Farkles from it, and the score
    ''' panel shows a Farkles column only while it is True.
    ''' </summary>
    Dim bol3FarklePenalty As Boolean
    ''' <summary>
    ''' When True a successful pass clears the seat's farkle count, so the penalty needs three
    ''' farkles with no pass between them.
    ''' </summary>
    Dim bolResetFarkleCount As Boolean
    ''' <summary>
    ''' Set when a seat passes at or above scGameOver; from then CheckGameOver warns each following
    ''' seat and ends the game when the turn reaches a seat at or above that score.
    ''' </summary>
    Dim bolLastTurn As Boolean
    ''' <summary>
    ''' While True ResetDice keeps the current seat instead of advancing; RollDice clears it on the
    ''' first roll.
    ''' </summary>
    Dim bolNewGame As Boolean = True
    Dim bolGameOver As Boolean = False

    ''' <summary>
    ''' Seat arrays are indexed 1 to 4; True here makes AIRoll play that seat and makes the die
    ''' click handlers ignore clicks on its turns.
    ''' </summary>
    Dim bolCompPlayer(4) As Boolean
    ''' <summary>
    ''' Face values 1 to 6 by die; 0 means the die is blank or was held out of the latest roll, so
    ''' scoring never counts it again.
    ''' </summary>
    Dim intRollVals(6) As Integer

    Dim PlayerName(4) As String
    Dim intPlayerScores(4) As Integer
    Dim intPlayerFarkles(4) As Integer

    ''' <summary>
    ''' False until the seat first passes with at least scStartGame in one turn; until then a pass
    ''' below that total is refused.
    ''' </summary>
    Dim bolPlayerEntry(4) As Boolean
    ''' <summary>
    ''' Seat whose turn it is, from 1 to intPlayers; ResetDice advances and wraps it.
    ''' </summary>
    Dim intPlayerTurn As Integer = 1
    Dim intPlayers As Integer

    ''' <summary>
    ''' Scoring settings: flat points for the named combinations, the entry minimum, the amount
    ''' added on a third farkle and the winning score.
    ''' </summary>
    Dim scThreePair As Integer
    Dim scTwoTriples As Integer
    Dim scStraight As Integer
    Dim scThreeOnes As Integer
    Dim scStartGame As Integer
    Dim sc3Farkles As Integer
    Dim scGameOver As Integer
    ''' <summary>
    ''' For four, five and six of a kind a value below 10 multiplies the three-of-a-kind score
    ''' (scThreeOnes for 1s, face times 100 otherwise), 10 or more is the score itself, and 0 turns
    ''' the combination off.
    ''' </summary>
    Dim scSixOfAKind As Integer
    Dim sc4ofaKind As Integer
    Dim sc5ofaKind As Integer
   
    ''' <summary>
    ''' Points banked from held dice during the current turn, not counting the latest roll; they
    ''' reach the seat's score only on a successful pass.
    ''' </summary>
    Dim intTurnTotal As Integer
    ''' <summary>
    ''' Row color of each seat, also used as the dice column border on that seat's turn.
    ''' </summary>
    Dim colorP(4) As Color
    Dim bolDEBUG As Boolean = False

    Dim passbtn As New PictureButton
    Dim rollbtn As New PictureButton
    Dim GameBackColor As Color = Color.FromArgb(15, 67, 157)
    Dim DiceBackColor As Color = Color.Green
    Dim TurnBoxBackColor As Color = Color.FromArgb(204, 204, 255)
    Dim CurrPlayerColor As Color

    'For scaling on landscape WVGA-Vga
    Dim xPanelLocation As Integer = 177 '(240-6-57)
    Dim xmpr As Integer
    ''' <summary>
    ''' Pause multiplier between computer rolls: AIRoll sleeps 1000 times this value in milliseconds
    ''' after each roll.
    ''' </summary>
    Dim decAIDelay As Decimal
    Dim intVGA As Integer = 1
    ''' <summary>
    ''' Whole-number drawing scale set on every paint from the screen DPI over 96 and capped at 2,
    ''' e.g. 96 DPI gives 1 and 192 DPI gives 2; drawing coordinates are multiplied by it.
    ''' </summary>
    Dim sf As Integer = 1

    ''' <summary>
    ''' Style handed to the custom message box through gMsgBox.
    ''' </summary>
    Enum gMsgStyle
        Exclamation = 1
        Information = 2
        OkCancel = 3
        Farkle = 4
        Winner = 5
    End Enum

    ''' <summary>
    ''' Recomputes sf before FormDesign redraws the whole screen, so each paint uses the current
    ''' DPI.
    ''' </summary>
    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        'Scaling holds the value of the size of the paint brush
        sf = e.Graphics.DpiX / 96
        If sf > 2 Then sf = 2
        FormDesign()

    End Sub

    ''' <summary>
    ''' Redraws the game screen on a graphics object of its own in a fixed order: background, title,
    ''' score headers, one colored row per seat, the dice column with its border in the current
    ''' seat's color, the scores and the turn box; each step paints over what came before it.
    ''' </summary>
    Private Sub FormDesign()

        Dim frmGraphics As Graphics = Me.CreateGraphics

        Dim GameBackBrush As New SolidBrush(GameBackColor)
        Dim BlackBrush As New SolidBrush(Color.Black)
        Dim LiteBlueBrush As New SolidBrush(Color.FromArgb(192, 255, 255))
        Dim Font As New Font("Arial", 9.0, FontStyle.Regular)
        'Sm_font for readability of score labels
        Dim Sm_font As New Font("Arial", 6.75, FontStyle.Regular)
        Dim i, y, x, looplen As Integer

        Dim ih As Integer


        'y is used for setting the beginning top scoring location in the game
        'x is used for the X offset font in the score panel
        y = 24 : x = 30

        'Draw background
        Dim penBlack As New Pen(Color.Black)
        frmGraphics.FillRectangle(GameBackBrush, 0, 0, Me.Width * sf, Me.Height * sf)

        'Draw Title
        pbxTitle.Image = LoadResourceImage("Title.bmp")

        'Draw Score title
        frmGraphics.DrawString("Scores", Sm_font, LiteBlueBrush, 100 * sf, (y + 12) * sf)
        ' The Farkles header lines up with the counts DrawScores writes only while the penalty is
        ' on.
        If bol3FarklePenalty = True Then frmGraphics.DrawString("Farkles", Sm_font, LiteBlueBrush, 155 * sf, (y + 12) * sf)

        'DrawText the score values
        'Draw Colored Rectangles on game screen
        For i = 1 To intPlayers
            ' Row i sits at y + 24i, so with y = 24 row 1 starts at 48 and row 2 at 72; each row
            ' gets a black line along its top edge.
            Dim brush As New SolidBrush(colorP(i))
            frmGraphics.FillRectangle(brush, 5 * sf, (y + 24 * i) * sf, xPanelLocation * sf, 24 * sf)
            frmGraphics.DrawLine(penBlack, 5 * sf, (y + 24 * i) * sf, (xPanelLocation + 4) * sf, (y + 24 * i) * sf)
            frmGraphics.DrawString(PlayerName(i), Font, BlackBrush, x * sf, (y + 5 + 24 * i) * sf)
        Next
        ' After the loop i is intPlayers + 1, so this line closes the bottom of the last row, at
        ' 24 + 24 × 3 = 96 with two players.
        frmGraphics.DrawLine(penBlack, 5 * sf, (y + 24 * i) * sf, (xPanelLocation + 4) * sf, (y + 24 * i) * sf)

        looplen = 242

        'Draw ROLL Panel
        ih = 48
        ' Dice column at x 186, y 34, 48 wide and 242 tall with corner radius 12: the outline is
        ' drawn 4 pixels larger all round in CurrPlayerColor, then the panel in DiceBackColor is
        ' painted inside it, leaving a colored border.
        DrawDicePanelOutline(186 * sf, 34 * sf, 12 * sf, ih * sf, looplen * sf, 4 * sf, CurrPlayerColor, GameBackColor)
        DrawDicePanel(186 * sf, 34 * sf, 12 * sf, ih * sf, looplen * sf, DiceBackColor, GameBackColor)

        'Draw Scores
        DrawScores()

        ' Turn box at (10, 152), 168 by 80 with radius 3, ringed by a 3-pixel black border;
        ' pnlRollVals is shown over it.
        DrawTurnBox(10 * sf, 152 * sf, 3 * sf, 168 * sf, 80 * sf, 3 * sf, TurnBoxBackColor, Color.Black)

        frmGraphics.Dispose()


    End Sub
    ''' <summary>
    ''' Writes each seat's score, and its farkle count while the penalty is on, at the row positions
    ''' FormDesign used (y + 5 + 24i), so it has to run after the rows are filled or they would
    ''' cover it.
    ''' </summary>
    Private Sub DrawScores()
        Dim i, y As Integer
        Dim frmGraphics As Graphics = Me.CreateGraphics
        Dim Sm_font As New Font("Arial", 9.0, FontStyle.Regular)
        Dim BlackBrush As New SolidBrush(Color.Black)

        y = 24

        For i = 1 To intPlayers
            frmGraphics.DrawString(CStr(intPlayerScores(i)), Sm_font, BlackBrush, 100 * sf, (y + 5 + 24 * i) * sf)
            If bol3FarklePenalty = True Then frmGraphics.DrawString(CStr(intPlayerFarkles(i)), Sm_font, BlackBrush, 165 * sf, (y + 5 + 24 * i) * sf)
        Next

        frmGraphics.Dispose()
    End Sub
    ''' <summary>
    ''' Rounded box drawn like the dice column, outline in LineColor and panel in BackColor;
    ''' pnlRollVals takes the panel color so it blends in.
    ''' </summary>
    Private Sub DrawTurnBox(ByVal x As Integer, ByVal y As Integer, ByVal r As Integer, ByVal w As Integer, ByVal h As Integer, ByVal LineSize As Integer, ByVal BackColor As Color, ByVal LineColor As Color)
        DrawDicePanelOutline(x, y, r, w, h, LineSize, LineColor, GameBackColor)
        DrawDicePanel(x, y, r, w, h, BackColor, GameBackColor)
        pnlRollVals.BackColor = BackColor
        pnlRollVals.Visible = True
    End Sub

    ''' <summary>
    ''' Draws three white circles 12 pixels apart starting at (190, 248), each with a black ring 2
    ''' pixels inside it.
    ''' </summary>
    Private Sub DrawRolls(ByVal RollCount As Integer)
        Dim frmGraphics As Graphics = Me.CreateGraphics
        Dim BKBrush As New SolidBrush(GameBackColor)
        Dim DnBrush As New SolidBrush(Color.White)
        Dim BlackBrush As New SolidBrush(Color.Black)
        Dim UpBrush As New SolidBrush(Color.Red)

        Dim i As Integer
        Dim pen As Pen = New Pen(Color.Red)
        Dim penBlack As New Pen(Color.Black)

        Dim iNext As Integer = 12

        For i = 0 To 2
            frmGraphics.FillEllipse(DnBrush, 190 + (i * iNext), 248, 14, 14)
        Next
        For i = 0 To 2
            frmGraphics.DrawEllipse(penBlack, 192 + (i * iNext), 250, 10, 10)
        Next
    End Sub
    ''' <summary>
    ''' Fills a rounded rectangle of size w by h at (x, y) with corner radius r without touching the
    ''' pixels outside the rounded corners: a center block, top and bottom strips between the
    ''' corners, left and right strips, then a circle of diameter 2r in each corner, the right and
    ''' bottom ones moved one pixel inward.
    ''' </summary>
    Private Sub DrawDicePanel(ByVal x As Integer, ByVal y As Integer, ByVal r As Integer, ByVal w As Integer, ByVal h As Integer, ByVal BKColor As Color, ByVal Filletcolor As Color)
        Dim frmGraphics As Graphics = Me.CreateGraphics
        Dim x1 As Integer = x + w
        Dim y1 As Integer = y + h
        Dim BKBrush As New SolidBrush(BKColor)

        'RECTANGLE
        frmGraphics.FillRectangle(BKBrush, x + r, y + r, w - 2 * r, h - 2 * r)
        frmGraphics.FillRectangle(BKBrush, x + r, y, w - (2 * r), r)
        frmGraphics.FillRectangle(BKBrush, x + r, y1 - r, w - 2 * r, r)

        'VERTICAL SIDES
        frmGraphics.FillRectangle(BKBrush, x, y + r, r, h - 2 * r)
        frmGraphics.FillRectangle(BKBrush, x1 - r, y + r, r, h - 2 * r)

        '******************************************************
        'NEXT DRAW THE FILLETS
        '******************************************************
        'FILL TOP LEFT CORNER
        frmGraphics.FillEllipse(BKBrush, x, y, 2 * r, 2 * r)

        'FILL TOP RIGHT CORNER
        frmGraphics.FillEllipse(BKBrush, x1 - (2 * r) - 1, y, 2 * r, 2 * r)

        'FILL BOTTOM LEFT CORNER
        frmGraphics.FillEllipse(BKBrush, x, y1 - 2 * r - 1, 2 * r, 2 * r)

        'FILL BOTTOM RIGHT CORNER
        frmGraphics.FillEllipse(BKBrush, (x1 - 2 * r) - 1, y1 - (2 * r) - 1, 2 * r, 2 * r)

        BKBrush.Dispose()
        frmGraphics.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one rounded corner: an r by r square in Filletcolor at the corner, then a circle of
    ''' diameter 2r in BKcolor whose arc cuts the square, so only the part outside the arc keeps
    ''' Filletcolor; for right corners both shapes move left of cx, and for bottom corners above cy.
    ''' </summary>
    Private Sub DrawFillet(ByVal Corner As String, ByVal cx As Integer, ByVal cy As Integer, ByVal r As Integer, ByVal BKcolor As Color, ByVal Filletcolor As Color)
        'Used to create a rounded corner of a certain color on a background color(bkcolor).
        'CX and CY refer to the X and Y location of the corner being based on the top-left corner ONLY.

        Dim xrect As Integer
        Dim yrect As Integer
        Dim xcircle As Integer
        Dim ycircle As Integer

        ' Corner names are compared in upper case, so callers may pass tl, tr, bl or br; any other
        ' name draws nothing.
        If UCase(Corner) = "TL" Then
            'Top left corner
            xrect = cx
            xcircle = cx
            yrect = cy
            ycircle = cy
        ElseIf UCase(Corner) = "TR" Then
            'Top right corner
            xrect = cx - r
            ' For a right corner the circle starts 2r + 1 left of cx, so with r = 16 and cx = 238
            ' the square covers x 222 to 237 and the circle x 205 to 236.
            xcircle = cx - (2 * r) - 1
            yrect = cy
            ycircle = cy
        ElseIf UCase(Corner) = "BL" Then
            'Bottom left corner
            xrect = cx
            xcircle = cx
            yrect = cy - r
            ycircle = cy - (2 * r) - 1

        ElseIf UCase(Corner) = "BR" Then
            'Bottom Right corner
            xrect = cx - r
            xcircle = cx - (2 * r) - 1
            yrect = cy - r
            ycircle = cy - (2 * r) - 1
        Else
            GoTo exit_sub
        End If

        Dim frmGraphics As Graphics = Me.CreateGraphics

        Dim brush As New SolidBrush(Filletcolor)
        Dim BKBrush As New SolidBrush(BKcolor)
        'I draw the rectangle to force no background color corner pixels
        frmGraphics.FillRectangle(brush, xrect, yrect, r, r)
        frmGraphics.FillEllipse(BKBrush, xcircle, ycircle, 2 * r, 2 * r)

        frmGraphics.Dispose()
exit_sub:
    End Sub

    Private Sub DrawDicePanelOutline(ByVal xIn As Integer, ByVal yIn As Integer, ByVal rIn As Integer, ByVal wIn As Integer, ByVal hIn As Integer, ByVal LineSize As Integer, ByVal BKcolor As Color, ByVal Filletcolor As Color)


        Dim frmGraphics As Graphics = Me.CreateGraphics

        'Resize/set input data to draw the outline
        Dim wOut As Integer
        Dim hOut As Integer
        Dim xOut As Integer = xIn - LineSize
        Dim yOut As Integer = yIn - LineSize
        Dim rOut As Integer = rIn + LineSize
        ' Right and bottom edges of the grown block, which the BL, BR and TR fillets are placed
        ' against.
        Dim x1Out As Integer = xOut + wIn + (LineSize * 2)
        Dim y1Out As Integer = yOut + hIn + (LineSize * 2)
        wOut = wIn + (LineSize * 2)
        hOut = hIn + (LineSize * 2)

        'All Calls to draw the outline
        Dim BKBrush As New SolidBrush(BKcolor)
        frmGraphics.FillRectangle(BKBrush, xOut, yOut, wOut, hOut)
        DrawFillet("bl", xOut, y1Out, rOut, BKcolor, Filletcolor)
        DrawFillet("br", x1Out, y1Out, rOut, BKcolor, Filletcolor)
        DrawFillet("tr", x1Out, yOut, rOut, BKcolor, Filletcolor)
        DrawFillet("tl", xOut, yOut, rOut, BKcolor, Filletcolor)

        BKBrush.Dispose()
        frmGraphics.Dispose()
    End Sub

    ''' <summary>
    ''' Covers a standard button with a PictureButton of the same bounds whose normal and pressed
    ''' images are the embedded ButtonName &amp; Up.gif and Dn.gif, wires the given click handler to
    ''' it and hides the original; no field keeps the new button.
    ''' </summary>
    Private Sub MakeButton(ByVal btn As Button, ByVal ButtonName As String, ByVal ShowBtnTxt As Boolean, ByVal btnClick As System.EventHandler)
        Dim pb As New PictureButton
        pb.Parent = Me
        pb.Bounds = New Rectangle(btn.Left, btn.Top, btn.Width, btn.Height)
        pb.ForeColor = Color.DarkRed
        Dim fnPress, fnUp As String
        fnUp = ButtonName & "Up.gif"
        fnPress = ButtonName & "Dn.gif"
        pb.BackgroundImage = LoadResourceImage(fnUp)
        pb.PressedImage = LoadResourceImage(fnPress)
        If ShowBtnTxt = True Then
            pb.Text = btn.Text
        Else
            pb.Text = ""
        End If
        AddHandler pb.Click, btnClick
        pb.BringToFront()
        btn.Hide()
    End Sub
    ''' <summary>
    ''' Same steps as MakeButton but on the passbtn field, which ResetDice, PASS and
    ''' EnablePassButton show and hide; each call adds another Click handler to that one control.
    ''' </summary>
    Private Sub MakePassButton(ByVal btn As Button, ByVal ButtonName As String, ByVal ShowBtnTxt As Boolean, ByVal btnClick As System.EventHandler)
        passbtn.Parent = Me
        passbtn.Bounds = New Rectangle(btn.Left, btn.Top, btn.Width, btn.Height)
        passbtn.ForeColor = Color.DarkRed
        Dim fnPress, fnUp As String
        fnUp = ButtonName & "Up.gif"
        fnPress = ButtonName & "Dn.gif"
        passbtn.BackgroundImage = LoadResourceImage(fnUp)
        passbtn.PressedImage = LoadResourceImage(fnPress)
        If ShowBtnTxt = True Then
            passbtn.Text = btn.Text
        Else
            passbtn.Text = ""
        End If
        AddHandler passbtn.Click, btnClick
        passbtn.BringToFront()
        btn.Hide()
    End Sub
    ''' <summary>
    ''' Menu overlay from the embedded menu images; menu.bmp, assigned last, is the image shown, and
    ''' clicks open the context menu through btnMenu_Click.
    ''' </summary>
    Private Sub MakeMenuButton(ByVal btn As Button)
        Dim pb As New PictureButton
        pb.Parent = Me
        pb.Bounds = New Rectangle(btn.Left, btn.Top, btn.Width, btn.Height)
        pb.ForeColor = Color.White

        pb.BackgroundImage = LoadResourceImage("menub.bmp")
        pb.BackgroundImage = LoadResourceImage("menu.bmp")

        AddHandler pb.Click, AddressOf btnMenu_Click
        btn.Hide()

    End Sub

    ''' <summary>
    ''' Returns a bitmap of the game background with a filled circle inset 3 pixels on every side
    ''' and a dark gray rim, e.g. 20 by 20 gives a 14 by 14 circle at (3, 3).
    ''' </summary>
    Public Function MakeCircleBitmap(ByVal color As Color, ByVal width As Integer, ByVal height As Integer) As Bitmap
        'This function creates a circle based on THIS background color
        Dim b As New Bitmap(width, height)
        Dim g As Graphics = Graphics.FromImage(b)
        g.FillRectangle(New SolidBrush(GameBackColor), 0, 0, b.Width, b.Height)
        g.FillEllipse(New SolidBrush(color), 3, 3, b.Width - 6, b.Height - 6)
        g.DrawEllipse(New System.Drawing.Pen(System.Drawing.Color.DarkGray), 3, 3, width - 6, height - 6)
        g.Dispose()
        Return b

    End Function

    ''' <summary>
    ''' Returns a bitmap filled with color whose right side is cut back in the game background color
    ''' with 9-pixel rounded notches, with MENU written in white at (7, 0).
    ''' </summary>
    Public Function MakeCornerBitmap(ByVal color As Color, ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim b As New Bitmap(width, height)
        Dim g As Graphics = Graphics.FromImage(b)
        g.FillRectangle(New SolidBrush(color), 0, 0, b.Width, b.Height)
        Dim bkWidth As Integer = 9
        Dim fntText As New Font("Arial", 9.0, FontStyle.Bold)
        g.FillRectangle(New SolidBrush(GameBackColor), b.Width - bkWidth, bkWidth, bkWidth, b.Height - bkWidth)
        g.FillEllipse(New SolidBrush(GameBackColor), b.Width - bkWidth, 0, 2 * bkWidth, 2 * bkWidth)
        'Bottom rectangle
        g.FillRectangle(New SolidBrush(GameBackColor), b.Width - 2 * bkWidth, b.Height - bkWidth, bkWidth, bkWidth)
        'Bottom left circle 
        g.FillEllipse(New SolidBrush(color), b.Width - 3 * bkWidth - 1, b.Height - (2 * bkWidth) - 1, 2 * bkWidth, 2 * bkWidth)

        g.DrawString("MENU", fntText, New SolidBrush(System.Drawing.Color.White), 7, 0)

        g.Dispose()
        Return b

    End Function
    ''' <summary>
    ''' Builds the resource name from the assembly's simple name, the text before the first comma of
    ''' its full name, so Number 13 reads that name followed by .dice13.gif; any error is shown in a
    ''' message box and the function returns Nothing.
    ''' </summary>
    Private Function LoadImageFromResource(ByVal Number As Integer) As Image
        Dim resourceName As String
        Dim AssemName As String
        Dim sArr() As String

        AssemName = System.Reflection.Assembly.GetExecutingAssembly().FullName
        sArr = Split(AssemName, ",")
        resourceName = sArr(0) & ".dice" & Number & ".gif"

        Dim resourceStream As System.IO.Stream = Nothing
        Dim myImage As Bitmap = Nothing

        Try
            resourceStream = Me.GetType().Assembly.GetManifestResourceStream(resourceName)
            myImage = New Bitmap(resourceStream)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' The stream is closed whether or not loading succeeded.
            If Not (resourceStream Is Nothing) Then
                resourceStream.Close()
            End If
        End Try

        Return myImage

    End Function
    ''' <summary>
    ''' Same loading path as LoadImageFromResource for any embedded file name, such as Title.bmp or
    ''' the button images.
    ''' </summary>
    Private Function LoadResourceImage(ByVal FileName As String) As Image
        Dim resourceName As String
        Dim AssemName As String
        Dim sArr() As String

        AssemName = System.Reflection.Assembly.GetExecutingAssembly().FullName
        sArr = Split(AssemName, ",")
        resourceName = sArr(0) & "." & FileName

        Dim resourceStream As System.IO.Stream = Nothing
        Dim myImage As Bitmap = Nothing

        Try
            resourceStream = Me.GetType().Assembly.GetManifestResourceStream(resourceName)
            myImage = New Bitmap(resourceStream)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If Not (resourceStream Is Nothing) Then
                resourceStream.Close()
            End If
        End Try

        Return myImage

    End Function
    ''' <summary>
    ''' Makes the window fill the screen with no border, control box or menu.
    ''' </summary>
    Private Sub FullForm()

        Me.WindowState = FormWindowState.Maximized
        Me.FormBorderStyle = FormBorderStyle.None
        Me.ControlBox = False
        Me.Menu = Nothing
    End Sub
    ''' <summary>
    ''' Startup order matters: ExtDice0 is loaded before anything calls GetPicture(0), settings are
    ''' read or defaulted before a saved or new game uses them, and the entry note and roll chart
    ''' are filled only once scStartGame and the multipliers are known.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExtDice0 = CheckExtDice0()
        FullForm()

        pnlWarning.BackColor = GameBackColor
        SetPlayerColors()
        pnlRollVals.BackColor = GameBackColor
        pnlScoreValues.BackColor = GameBackColor
        pnlAIText.BackColor = TurnBoxBackColor
        lblAIText.ForeColor = GameBackColor
        If SetSettings("Read") = False Then
            SetDefaults()
        End If
        ' A missing or unreadable save starts a fresh game; NewGame resets every value a partial
        ' read may have changed.
        If LoadSaveGame() = False Then
            NewGame()
            FormInit()
        Else
            SetSaveGame()
        End If
        lblEntryNote.Text = scStartGame & " points needed to enter game."
        SetRollValuesPanel()
    End Sub
    ''' <summary>
    ''' Restores the screen for a loaded game: Roll and Pass stay off if it had already ended, Rnd
    ''' is reseeded, and each die is drawn with its rollable image (value + 10), so a 0 gives image
    ''' 10.
    ''' </summary>
    Private Sub SetSaveGame()
        If bolGameOver = True Then
            btnRoll.Enabled = False
            btnPass.Enabled = False
            passbtn.Visible = False
        End If
        Randomize()
        SetPlayerColors()
        SetPlayerPanels()
        ShowTurn()
        pbxD1.Image = GetPicture(intRollVals(1) + 10)
        pbxD2.Image = GetPicture(intRollVals(2) + 10)
        pbxD3.Image = GetPicture(intRollVals(3) + 10)
        pbxD4.Image = GetPicture(intRollVals(4) + 10)
        pbxD5.Image = GetPicture(intRollVals(5) + 10)
        pbxD6.Image = GetPicture(intRollVals(6) + 10)

        SetDiceBackGroundColor()
    End Sub
    ''' <summary>
    ''' Used when the options file is missing or unreadable: four human seats named Player 1 to
    ''' Player 4, two of them playing, plus the default scoring.
    ''' </summary>
    Private Sub SetDefaults()
        Dim i As Integer
        For i = 1 To 4
            bolCompPlayer(i) = False
            PlayerName(i) = "Player " & CStr(i)
        Next
        intPlayers = 2

        SetScoreDefaults()

    End Sub
    ''' <summary>
    ''' With these values six 4s score 4 × 100 × 8 = 3200 and four 1s score 1000 × 2 = 2000.
    ''' </summary>
    Private Sub SetScoreDefaults()
        decAIDelay = 1.0
        bol3FarklePenalty = True
        bolResetFarkleCount = True
        scThreePair = 1000
        scTwoTriples = 2000
        scStraight = 1500
        scThreeOnes = 1000
        scStartGame = 500
        sc3Farkles = -1000
        scGameOver = 10000
        scSixOfAKind = 8
        sc4ofaKind = 2
        sc5ofaKind = 4
    End Sub
    ''' <summary>
    ''' Seeds Rnd from the timer, sets the farkle penalty and clears the dice; ResetDice keeps seat
    ''' 1 because NewGame has just set bolNewGame.
    ''' </summary>
    Private Sub FormInit()
        Randomize()
        SetPlayerPanels()
        ResetDice()
    End Sub
    ''' <summary>
    ''' sc3Farkles is re-derived from the penalty flag on every call, 0 when off and -1000 when on,
    ''' so a different value read from the options file does not survive it.
    ''' </summary>
    Private Sub SetPlayerPanels()
        If intPlayers = 3 Or intPlayers = 4 Then
        End If

        'adjustes farkle penalty 
        If Not (bol3FarklePenalty = True) Then
            sc3Farkles = 0
        Else
            sc3Farkles = -1000
        End If

    End Sub
    ''' <summary>
    ''' Fixed row colors by seat; they must be set before ShowTurn or FormDesign read colorP.
    ''' </summary>
    Private Sub SetPlayerColors()
        colorP(1) = Color.DarkOrchid
        colorP(2) = Color.MediumSlateBlue
        colorP(3) = Color.FromArgb(255, 255, 128)
        colorP(4) = Color.FromArgb(235, 155, 29)
    End Sub
    Private Sub SetDiceBackGroundColor()
        CurrPlayerColor = colorP(intPlayerTurn)
    End Sub
    ''' <summary>
    ''' Clears scores, farkle counts and entry flags for all four seats, so seats beyond intPlayers
    ''' also start at 0, and gives the first turn to seat 1.
    ''' </summary>
    Private Sub NewGame()
        Dim i As Integer

        For i = 1 To 4
            intPlayerScores(i) = 0
            intPlayerFarkles(i) = 0
            bolPlayerEntry(i) = False

        Next
        bolNewGame = True
        bolAllDiceUsed = False
        bolLastTurn = False
        bolGameOver = False
        intPlayerTurn = 1
        lblEntryNote.Visible = True

        ResetDice()
        SetRollValuesPanel()

    End Sub
    ''' <summary>
    ''' Ends a turn or starts a game: every die becomes blank and rollable, the turn total and
    ''' labels go to 0, and Pass is hidden until a roll scores. The turn then moves to the next seat
    ''' unless the new game has not been rolled yet, and the game-over check runs for the seat now
    ''' on turn.
    ''' </summary>
    Private Sub ResetDice()

        btnRoll.Enabled = True

        For i As Integer = 1 To 6
            intRollVals(i) = 0
            bolRollD(i) = True
        Next
        intTurnTotal = 0
        lblTurnTotal.Text = "0"
        lblRollValue.Text = "0"
        lblPassValue.Text = "0"
        pbxD1.Image = GetPicture(0)
        pbxD2.Image = GetPicture(0)
        pbxD3.Image = GetPicture(0)
        pbxD4.Image = GetPicture(0)
        pbxD5.Image = GetPicture(0)
        pbxD6.Image = GetPicture(0)
        ' Lets the blank dice repaint before the turn moves on.
        Application.DoEvents()
        bolFirstRoll = True
        btnRoll.Focus()
        btnPass.Enabled = False
        passbtn.Visible = False
        If bolNewGame = True Then
        Else
            ' E.g. with three players seat 3 becomes 4, which the next line wraps to 1.
            intPlayerTurn = intPlayerTurn + 1
        End If
        If intPlayerTurn > intPlayers Then intPlayerTurn = 1
        ShowTurn()

        ' Checked after the turn moves, so the game ends when play comes round to a seat already
        ' at or above the winning score.
        If CheckGameOver() = True Then GameOver()
    End Sub
    ''' <summary>
    ''' Shows only the current seat's turn marker, colors the dice border for that seat and shows
    ''' the entry note while it has not entered.
    ''' </summary>
    Private Sub ShowTurn()
        If intPlayerTurn = 1 Then
            pbxP1.Visible = True
        Else : pbxP1.Visible = False
        End If
        If intPlayerTurn = 2 Then
            pbxP2.Visible = True
        Else : pbxP2.Visible = False
        End If
        If intPlayerTurn = 3 Then
            pbxP3.Visible = True
        Else : pbxP3.Visible = False
        End If
        If intPlayerTurn = 4 Then
            pbxP4.Visible = True
        Else : pbxP4.Visible = False
        End If
        SetDiceBackGroundColor()
        lblEntryNote.Visible = Not bolPlayerEntry(intPlayerTurn)
    End Sub
    ''' <summary>
    ''' Fills the roll chart from the settings, multipliers in short form such as 2*3X's; it has to
    ''' be called again after the settings change.
    ''' </summary>
    Private Sub SetRollValuesPanel()
        lblV1.Text = scThreeOnes
        lbl4x.Text = strBookMultiplier(sc4ofaKind, True)
        lbl5x.Text = strBookMultiplier(sc5ofaKind, True)
        lbl6x.Text = strBookMultiplier(scSixOfAKind, True)
        lblStr.Text = CStr(scStraight)
        lbl3pr.Text = scThreePair
        lbl2trip.Text = scTwoTriples
    End Sub
    ''' <summary>
    ''' True only in the last round when the seat now on turn has reached scGameOver; otherwise, in
    ''' the last round, it shows that seat a last-turn message and returns False.
    ''' </summary>
    Private Function CheckGameOver() As Boolean
        If bolLastTurn = True And intPlayerScores(intPlayerTurn) >= scGameOver Then Return True
        If bolLastTurn = True Then
            Dim strMsg As String
            If bolCompPlayer(intPlayerTurn) = True Then
                strMsg = "Computer " & PlayerName(intPlayerTurn) & " last turn!" & vbCrLf & "It is going for it!"
            Else
                strMsg = "Last turn " & PlayerName(intPlayerTurn) & "!" & vbCrLf & "Make this one count!"
            End If
            gMsgBox(strMsg, gMsgStyle.Information)
        End If
        Return False
    End Function
    ''' <summary>
    ''' Finds the top score by sorting a copy and taking its last element, then names the last seat
    ''' from 1 to 4 holding that score, so a tie goes to the higher seat; seats beyond intPlayers
    ''' and the spare slots of the copy hold 0 and take part in the comparison.
    ''' </summary>
    Private Sub GameOver()
        ' intPlayerScores.Length is 5, so the copy has slots 0 to 5 and only 1 to 4 are filled.
        Dim arr(intPlayerScores.Length) As Integer
        Dim i, Winner As Integer
        Dim WinnerName As String = ""

        For i = 1 To 4
            arr(i) = intPlayerScores(i)
        Next
        Array.Sort(arr)
        Winner = arr.GetValue(arr.GetUpperBound(0))
        For i = 1 To 4
            If Winner = intPlayerScores(i) Then WinnerName = PlayerName(i)
        Next
        gMsgBox(WinnerName & " is the WINNER!", gMsgStyle.Winner)
        btnRoll.Enabled = False
        bolGameOver = True
    End Sub

    ''' <summary>
    ''' Write saves the options file and Read loads it, returning True on a full read; callers here
    ''' use only the Read result.
    ''' </summary>
    Private Function SetSettings(ByVal WriteRead As String) As Boolean
        Select Case WriteRead
            Case "Write"
                'This part writes the settings out (not all settings are written)
                'Save user Roll settings

                Dim strData As String = ""
                Dim i As Integer
                ' The file is deleted first, so AppendText below creates it fresh.
                If System.IO.File.Exists(OptFile) Then System.IO.File.Delete(OptFile)

                'Set the player names first line
                For i = 1 To 4 Step 1
                    ' Each list ends with a comma, which leaves an extra empty field that Read
                    ' never looks at.
                    strData = strData & PlayerName(i) & ","
                Next
                Try
                    Dim WS As System.IO.StreamWriter = System.IO.File.AppendText(OptFile)

                    WS.WriteLine(strData)
                    'Set the Computer Player settings second line
                    strData = ""
                    For i = 1 To 4 Step 1
                        strData = strData & CStr(bolCompPlayer(i)) & ","
                    Next
                    WS.WriteLine(strData)

                    'Set the 3rd line
                    strData = ""
                    strData = intPlayers & "," & bol3FarklePenalty
                    WS.WriteLine(strData)

                    'Set the 4th and 5th lines
                    strData = ""
                    ' With the defaults this line is 1000,2000,1500,1000,500,-1000,10000,8,2,4,
                    ' read back by index 0 to 9 in the same order.
                    strData = scThreePair & "," & scTwoTriples & "," & scStraight & "," & scThreeOnes _
                        & "," & scStartGame & "," & sc3Farkles & "," & scGameOver & "," & scSixOfAKind _
                        & "," & sc4ofaKind & "," & sc5ofaKind
                    WS.WriteLine(strData)

                    'Set the the 6th line
                    strData = ""
                    strData = CStr(bolResetFarkleCount) & "," & decAIDelay
                    WS.WriteLine(strData)

                    WS.Flush()
                    WS.Close()
                Catch ex As Exception
                    Return False
                End Try


            ' Lines must come in the order Write uses; a missing line or field, or a value that
            ' CInt or CBool cannot convert, ends in the outer Catch, which returns False so
            ' Form1_Load falls back to SetDefaults.
            Case "Read"
                ' Reading Options settings file
                If System.IO.File.Exists(OptFile) Then
                    Dim sr As New System.IO.StreamReader(OptFile)
                    Try
                        Dim strData As String
                        Dim sArr() As String
                        Dim i As Integer

                        strData = sr.ReadLine
                        sArr = Split(strData, ",")
                        For i = 1 To 4
                            PlayerName(i) = sArr(i - 1)
                        Next
                        strData = sr.ReadLine
                        sArr = Split(strData, ",")
                        For i = 1 To 4
                            bolCompPlayer(i) = CBool(sArr(i - 1))
                        Next
                        strData = sr.ReadLine
                        sArr = Split(strData, ",")
                        intPlayers = CInt(sArr(0))
                        bol3FarklePenalty = CBool(sArr(1))
                        strData = sr.ReadLine
                        sArr = Split(strData, ",")
                        scThreePair = CInt(sArr(0))
                        scTwoTriples = CInt(sArr(1))
                        scStraight = CInt(sArr(2))
                        scThreeOnes = CInt(sArr(3))

                        scStartGame = CInt(sArr(4))
                        sc3Farkles = CInt(sArr(5))
                        scGameOver = CInt(sArr(6))
                        scSixOfAKind = CInt(sArr(7))
                        sc4ofaKind = CInt(sArr(8))
                        sc5ofaKind = CInt(sArr(9))

                        strData = sr.ReadLine
                        sArr = Split(strData, ",")
                        ' Failures on the last line are handled one field at a time and fall back
                        ' to True and 1.0 instead of failing the whole read.
                        Try
                            bolResetFarkleCount = CBool(sArr(0))
                        Catch ex As Exception
                            bolResetFarkleCount = True
                        End Try
                        Try
                            decAIDelay = CDec(sArr(1))
                        Catch ex As Exception
                            decAIDelay = 1.0
                        End Try
                        sr.Close()
                    Catch ex As Exception
                        sr.Close()
                        Return False
                    End Try

                    Return True
                Else : Return False
                End If

        End Select

    End Function
    ''' <summary>
    ''' Reads the seven save lines: scores, farkle counts and entry flags by seat, roll flags and
    ''' values by die, the four game flags, then turn seat, turn total and last roll value; any
    ''' error returns False so a new game starts.
    ''' </summary>
    Private Function LoadSaveGame() As Boolean
        If System.IO.File.Exists(SaveFile) Then
            'SAVE Read
            Dim sr As System.IO.StreamReader = Nothing
            Try

                Dim i As Integer

                sr = New System.IO.StreamReader(SaveFile)
                Dim strData As String
                Dim sArray() As String
                strData = sr.ReadLine
                sArray = Split(strData, ",")
                For i = 1 To 4
                    intPlayerScores(i) = CInt(sArray(i - 1))
                Next
                strData = sr.ReadLine
                sArray = Split(strData, ",")
                For i = 1 To 4
                    intPlayerFarkles(i) = CInt(sArray(i - 1))
                Next
                strData = sr.ReadLine
                sArray = Split(strData, ",")
                'bolPlayerEntry
                For i = 1 To 4
                    bolPlayerEntry(i) = CBool(sArray(i - 1))
                Next

                strData = sr.ReadLine
                sArray = Split(strData, ",")
                ' bolFirstRoll stays True only while every die is marked to roll; the first held
                ' die sets it False and later dice cannot set it back, e.g.
                ' True,True,False,True,True,True gives False.
                bolFirstRoll = True
                For i = 1 To 6
                    bolRollD(i) = CBool(sArray(i - 1))
                    If bolRollD(i) = True And bolFirstRoll = True Then
                        bolFirstRoll = True
                    ElseIf bolRollD(i) = False And bolFirstRoll = True Then
                        bolFirstRoll = False
                    End If
                Next
                strData = sr.ReadLine
                sArray = Split(strData, ",")
                For i = 1 To 6
                    intRollVals(i) = CInt(sArray(i - 1))
                Next
                strData = sr.ReadLine
                sArray = Split(strData, ",")
                bolAllDiceUsed = CBool(sArray(0))
                bolLastTurn = CBool(sArray(1))
                bolNewGame = CBool(sArray(2))
                bolGameOver = CBool(sArray(3))
                strData = sr.ReadLine
                sArray = Split(strData, ",")
                intPlayerTurn = CInt(sArray(0))
                intTurnTotal = CInt(sArray(1))
                lblTurnTotal.Text = CStr(intTurnTotal)
                lblRollValue.Text = CInt(sArray(2))
                lblPassValue.Text = CStr(intTurnTotal + CInt(sArray(2)))
                sr.Close()
                ' Restores Pass from the turn total plus the last roll's value; it stays off when
                ' every die was marked to roll, since bolFirstRoll is then True.
                EnablePassButton(intTurnTotal + CInt(lblRollValue.Text), bolFirstRoll)
                Return True

            Catch ex As Exception
                If sr IsNot Nothing Then sr.Close()
                Return False
            End Try
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Saves the game in the layout LoadSaveGame reads, then closes the form; the roll value is
    ''' taken from its label, so that label must hold a whole number.
    ''' </summary>
    Private Sub ExitProgram()
        'SAVE Write
        Dim i As Integer
        Dim str1 As String = ""
        Dim str2 As String = ""
        Dim str3 As String = ""

        If System.IO.File.Exists(SaveFile) Then System.IO.File.Delete(SaveFile)
        For i = 1 To 4
            str1 = str1 & intPlayerScores(i) & ","
            str2 = str2 & intPlayerFarkles(i) & ","
            str3 = str3 & bolPlayerEntry(i) & ","
        Next
        Dim ws As System.IO.StreamWriter = System.IO.File.AppendText(SaveFile)
        ws.WriteLine(str1)
        ws.WriteLine(str2)
        ws.WriteLine(str3)

        str1 = ""
        str2 = ""
        str3 = ""
        For i = 1 To 6
            str1 = str1 & bolRollD(i) & ","
            str2 = str2 & intRollVals(i) & ","
        Next
        ws.WriteLine(str1)
        ws.WriteLine(str2)
        str1 = ""
        str2 = ""
        str1 = bolAllDiceUsed & "," & bolLastTurn & "," & bolNewGame & "," & bolGameOver
        str2 = intPlayerTurn & "," & intTurnTotal & "," & CInt(lblRollValue.Text)
        ws.WriteLine(str1)
        ws.WriteLine(str2)

        ws.Flush()

        ws.Close()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Scores the current intRollVals for one case chosen by DieCount. 1 to 6 return the sum of the
    ''' dice showing that face, i.e. count × face, which the other cases compare with face × k to
    ''' test for exactly k of a kind. 7 to 16 score three pairs, two triples, a straight, six, five
    ''' and four of a kind, three of a kind, ones and fives, adding the dice they use to DiceUsed
    ''' and, on computer turns, holding those dice through AIHoldDice.
    ''' </summary>
    Private Function DiceScore(ByVal DieCount As Integer, ByRef DiceUsed As Integer) As Integer
        Dim j As Integer
        Dim intScore As Integer = 0

        If DieCount < 7 Then
            'Used for scoring numbers 1-6 to determine if there is a 'farkle' or if they must roll again
            For j = 1 To 6
                ' A 0 never matches a face from 1 to 6, so blank and held-out dice do not count.
                If intRollVals(j) = DieCount Then intScore = intScore + DieCount
            Next
            Return intScore

        ElseIf DieCount = 7 Then
            '3 pairs
            For k As Integer = 1 To 4
                ' Faces k < l < m each with exactly two dice; four of a kind plus a pair does not
                ' match because each count must be exactly 2.
                If DiceScore(k, 0) = k * 2 Then
                    For l As Integer = k + 1 To 5
                        If DiceScore(l, 0) = l * 2 Then
                            For m As Integer = l + 1 To 6
                                If DiceScore(m, 0) = m * 2 Then
                                    intScore = scThreePair
                                    ' Setting bolAllDiceUsed makes CalcDice stop, so the later
                                    ' single-combination cases do not score the same dice again.
                                    bolAllDiceUsed = True
                                    DiceUsed = 6
                                    AIHoldDice(0)
                                End If
                            Next
                        End If
                    Next
                End If
            Next

        ElseIf DieCount = 8 Then
            '2 triples
            For n As Integer = 2 To 6
                ' A triple of 1s is still found through the inner loop, which starts at 1; two
                ' triples without 1s match twice, but the score is assigned, not added.
                If DiceScore(n, 0) = n * 3 Then
                    For m As Integer = 1 To 6
                        If Not n = m And DiceScore(m, 0) = m * 3 Then
                            intScore = scTwoTriples
                            bolAllDiceUsed = True
                            DiceUsed = 6
                            AIHoldDice(0)
                        End If

                    Next
                End If
            Next

        ElseIf DieCount = 9 Then
            'straight
            Dim intStraight As Integer
            For kk As Integer = 1 To 6
                ' Each face showing exactly once adds 1, and all six faces once make the straight.
                If DiceScore(kk, 0) = kk Then
                    intStraight = intStraight + 1

                    If intStraight = 6 Then
                        intScore = scStraight
                        bolAllDiceUsed = True
                        DiceUsed = 6
                        AIHoldDice(0)
                    End If
                End If
            Next

        ElseIf DieCount = 10 And scSixOfAKind > 0 Then
            'six of a kind X's
            For n As Integer = 1 To 6
                If DiceScore(n, 0) = (n * 6) Then
                    ' With multiplier 8, six 3s score 3 × 100 × 8 = 2400 and six 1s score
                    ' scThreeOnes × 8; a setting of 1000 or 2000 is used as the score itself.
                    If scSixOfAKind < 10 Then
                        If n = 1 Then
                            intScore = scThreeOnes * scSixOfAKind
                        Else
                            intScore = n * 100 * scSixOfAKind
                        End If
                    Else
                        intScore = scSixOfAKind
                    End If
                    bolAllDiceUsed = True
                    DiceUsed = 6
                    AIHoldDice(0)
                End If
            Next

        ElseIf DieCount = 11 And sc5ofaKind > 0 Then
            'Five of a kind
            For n As Integer = 1 To 6
                If DiceScore(n, 0) = n * 5 Then
                    If sc5ofaKind < 10 Then
                        If n = 1 Then
                            intScore = scThreeOnes * sc5ofaKind
                        Else
                            intScore = n * 100 * sc5ofaKind
                        End If
                    Else
                        intScore = sc5ofaKind
                    End If
                    ' Five and four of a kind do not set bolAllDiceUsed, so CalcDice goes on to
                    ' the later cases, which can still score the remaining dice.
                    DiceUsed = DiceUsed + 5
                    AIHoldDice(n)
                End If
            Next
        ElseIf DieCount = 12 And sc4ofaKind > 0 Then
            'Four of a kind
            For n As Integer = 1 To 6
                If DiceScore(n, 0) = n * 4 Then
                    If sc4ofaKind < 10 Then
                        If n = 1 Then
                            intScore = scThreeOnes * sc4ofaKind
                        Else
                            intScore = n * 100 * sc4ofaKind
                        End If
                    Else
                        intScore = sc4ofaKind
                    End If
                    DiceUsed = DiceUsed + 4
                    AIHoldDice(n)
                End If
            Next
        ElseIf DieCount = 13 Then
            'Unused
        ElseIf DieCount = 14 Then
            'Three of a kind
            For n As Integer = 2 To 6
                ' Three 1s are left to the ones case, and since counts must be exact, four or five
                ' of a face never match here.
                If DiceScore(n, 0) = n * 3 Then
                    intScore = 100 * n
                    DiceUsed = DiceUsed + 3
                    AIHoldDice(n)
                End If
            Next

        ElseIf DieCount = 15 Then
            '1's
            Dim ones As Integer = DiceScore(1, 0)
            If ones > 0 And bolAllDiceUsed = False Then
                ' Fewer than three 1s score 100 each, e.g. two 1s give 200 and use two dice.
                If ones < 3 Then
                    intScore = ones * 100
                    DiceUsed = DiceUsed + ones
                Else
                    If DiceScore(1, 0) = 3 Then
                        intScore = scThreeOnes
                        DiceUsed = DiceUsed + 3
                    ElseIf ones > 3 Then
                        ' With more than three 1s, xDice is 3 plus one for each of the four, five
                        ' and six of a kind settings that is on, and only 1s beyond xDice score
                        ' 100 each; with all three on xDice is 6, so four or five 1s, already
                        ' scored as four or five of a kind, add nothing here.
                        Dim xDice As Integer = 3
                        If sc4ofaKind <> 0 Then xDice = xDice + 1
                        If sc5ofaKind <> 0 Then xDice = xDice + 1
                        If scSixOfAKind <> 0 Then xDice = xDice + 1

                        If ones - xDice > 0 Then
                            intScore = ((ones - xDice) * 100)
                            DiceUsed = DiceUsed + (ones - xDice)

                        End If
                    End If
                End If
                ' On computer turns every die showing 1 is held, even when the 1s added no score
                ' here.
                AIHoldDice(1)
            End If

        ElseIf DieCount = 16 Then
            '5's
            Dim fives As Integer = DiceScore(5, 0)
            If fives > 0 And bolAllDiceUsed = False Then
                ' fives is 5 × the number of 5s; fewer than three score 50 each, e.g. two 5s give
                ' 10 / 5 × 50 = 100, while exactly 15, three 5s, is left to the three-of-a-kind
                ' case.
                If fives < 15 Then
                    intScore = fives / 5 * 50
                    DiceUsed = DiceUsed + (fives / 5)
                ElseIf fives > 15 Then
                    ' Same rule as for 1s in units of 5: with all three of-a-kind settings on
                    ' xDice is 30, so four or five 5s add nothing here.
                    Dim xDice As Integer = 15
                    If sc4ofaKind <> 0 Then xDice = xDice + 5
                    If sc5ofaKind <> 0 Then xDice = xDice + 5
                    If scSixOfAKind <> 0 Then xDice = xDice + 5

                    If fives - xDice > 0 Then
                        intScore = ((fives - xDice) / 5) * 50
                        DiceUsed = DiceUsed + (fives - xDice) / 5
                    End If
                End If
                AIHoldDice(5)

            End If

        End If
        Return intScore

    End Function
    ''' <summary>
    ''' Starts a new game at once, with no confirmation.
    ''' </summary>
    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        NewGame()
    End Sub
    ''' <summary>
    ''' Opens the context menu at the menu button's position.
    ''' </summary>
    Private Sub btnMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenu.Click
        ContextMenu1.Show(Me, btnMenu.Location)
    End Sub
    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim frm As New frmAbout
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Saves the game and closes the form through ExitProgram.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ExitProgram()

    End Sub

    Private Sub btnPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPass.Click
        PASS()
    End Sub
    ''' <summary>
    ''' Ends the turn by banking the turn total plus the scoring dice of the latest roll, unless the
    ''' seat has not entered and that sum is below scStartGame, in which case a message is shown and
    ''' the turn goes on. After a pass ResetDice moves to the next seat, and if that seat is a
    ''' computer its turn starts at once.
    ''' </summary>
    Private Sub PASS()
        Dim CalcVal As Integer

        ' CalcDice scores every die still showing from the latest roll, not only those the player
        ' marked.
        CalcVal = CalcDice(0)
        If bolPlayerEntry(intPlayerTurn) = False And intTurnTotal + CalcVal < scStartGame Then
            gMsgBox("You must have " & vbCrLf & scStartGame & " points to Enter Game." & vbCrLf & "Keep Rolling!", gMsgStyle.Information)
        Else
            intTurnTotal = intTurnTotal + CalcVal
            intPlayerScores(intPlayerTurn) = intPlayerScores(intPlayerTurn) + intTurnTotal
            If bolResetFarkleCount = True Then
                intPlayerFarkles(intPlayerTurn) = 0
            End If
            If bolPlayerEntry(intPlayerTurn) = False Then
                bolPlayerEntry(intPlayerTurn) = True
            End If

            ' Reaching scGameOver starts the last round for the other seats, handled by
            ' CheckGameOver.
            If intPlayerScores(intPlayerTurn) >= scGameOver Then
                bolLastTurn = True
            End If
            ResetDice()
        End If
        btnPass.Enabled = False
        passbtn.Visible = False
        ' After a successful pass intPlayerTurn already names the next seat, so this starts that
        ' seat's computer turn; the AIRoll loop that called PASS then ends because its seat is no
        ' longer on turn.
        If bolCompPlayer(intPlayerTurn) = True And bolGameOver = False Then
            AIRoll()
        End If
    End Sub

    Private Sub mnuOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        ' SetOptions shows the options dialog and NewGame then restarts with the new values.
        If MsgBox("Changing options will start a new game.", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            SetOptions()
            NewGame()
        End If
    End Sub


    ''' <summary>
    ''' Roll button; all the work is in RollDice, which AIRoll also calls.
    ''' </summary>
    Private Sub btnRoll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoll.Click
        RollDice()
    End Sub
    ''' <summary>
    ''' Handles a roll: after the first roll of a turn the dice the player held must score, or
    ''' nothing happens, and their score goes into the turn total. If no die is then left to roll,
    ''' all six are released, and AnimateDice throws the rollable dice.
    ''' </summary>
    Private Sub RollDice()
        Dim n As Integer
        If bolGameOver = True Then Exit Sub

        ' From the first roll on, ResetDice advances the turn when this turn ends.
        bolNewGame = False

        If bolFirstRoll = False Then
            ' CalcHOLDDice returns 0 after showing its own message and restoring the dice, so the
            ' player can change the held dice and roll again.
            n = CalcHOLDDice()
            If n > 0 Then

                intTurnTotal = intTurnTotal + n
                If intTurnTotal > 0 Then
                    lblTurnTotal.Text = CStr(intTurnTotal)
                Else
                    Exit Sub
                End If
            Else
                'If CalcHOLDDice() returns a 0, EXIT SUB otherwise, continue
                Exit Sub
            End If

        End If

        lblRollValue.Text = "0"
        lblPassValue.Text = "0"

        ' E.g. after holding three pairs, or the last scoring dice, no die is left to roll, so all
        ' six are rolled again and the turn total is kept.
        If CheckALLRoll() = True Then ResetDiceRoll()
        bolFirstRoll = False

        AnimateDice()
    End Sub

    ''' <summary>
    ''' True when every die is held.
    ''' </summary>
    Private Function CheckALLRoll() As Boolean
        For i As Integer = 1 To 6 Step 1
            If bolRollD(i) = True Then Return False

        Next
        Return True
    End Function
    Private Sub ResetDiceRoll()
        For i As Integer = 1 To 6 Step 1

            bolRollD(i) = True
        Next
    End Sub
    ''' <summary>
    ''' Rerolls the rollable dice six times, letting the form repaint between passes so they appear
    ''' to tumble; only the last values count. Held dice are set to 0 so the scoring below sees only
    ''' the new roll. A zero score is a farkle, otherwise Pass is offered for roll plus turn total.
    ''' </summary>
    Private Sub AnimateDice()
        For j As Integer = 1 To 6 Step 1

            If bolRollD(1) = True Then
                intRollVals(1) = GetDieNumber()
                pbxD1.Image = GetPicture(intRollVals(1) + 10)
            Else
                intRollVals(1) = 0
            End If
            If bolRollD(2) = True Then
                intRollVals(2) = GetDieNumber()
                pbxD2.Image = GetPicture(intRollVals(2) + 10)
            Else
                intRollVals(2) = 0
            End If
            If bolRollD(3) = True Then
                intRollVals(3) = GetDieNumber()
                pbxD3.Image = GetPicture(intRollVals(3) + 10)
            Else
                intRollVals(3) = 0
            End If
            If bolRollD(4) = True Then
                intRollVals(4) = GetDieNumber()
                pbxD4.Image = GetPicture(intRollVals(4) + 10)
            Else
                intRollVals(4) = 0
            End If
            If bolRollD(5) = True Then
                intRollVals(5) = GetDieNumber()
                pbxD5.Image = GetPicture(intRollVals(5) + 10)
            Else
                intRollVals(5) = 0
            End If
            If bolRollD(6) = True Then
                intRollVals(6) = GetDieNumber()
                pbxD6.Image = GetPicture(intRollVals(6) + 10)
            Else
                intRollVals(6) = 0
            End If
            Application.DoEvents()
        Next
        Dim RollValue As Integer
        'CalcDice(0) is called with a '0' for DiceUsed parameter and we aren't holding a die
        RollValue = CalcDice(0)
        lblRollValue.Text = RollValue
        lblPassValue.Text = RollValue + intTurnTotal
        If RollValue = 0 Then
            Farkle()
        Else
            EnablePassButton(RollValue + intTurnTotal)
        End If
    End Sub
    ''' <summary>
    ''' Pass stays off before the first roll; an entered seat can always pass; a seat that has not
    ''' entered needs ScoreValue of at least scStartGame, e.g. 300 banked plus a roll worth 150 is
    ''' 450, below the default 500.
    ''' </summary>
    Private Sub EnablePassButton(ByVal ScoreValue As Integer, Optional ByVal Firstroll As Boolean = False)
        Dim Bolenable As Boolean
        If Firstroll = True Then
            Bolenable = False
        ElseIf bolPlayerEntry(intPlayerTurn) = True Then
            Bolenable = True
        ElseIf ScoreValue < scStartGame Then
            Bolenable = False
        Else : Bolenable = True
        End If

        btnPass.Enabled = Bolenable
        passbtn.Visible = Bolenable
   
    End Sub
    ''' <summary>
    ''' Banks the dice the player held: dice marked to roll are blanked, and dice already at 0 stay
    ''' blank, so CalcDice scores only the held ones, and the number of dice CalcDice used must
    ''' equal the number held. E.g. roll 1,5,3,3,2,6 with 1 and 5 held: four dice are not held, the
    ''' ones and fives cases give 100 + 50 using two dice, and 150 is returned; holding a 3 as well
    ''' makes three held against two used, so it is refused.
    ''' </summary>
    Private Function CalcHOLDDice() As Integer
        Dim i, iCount, iuseCount As Integer

        Dim CheckDice(6) As Integer
        'Create a temporary array of values in case the held dice isn't scoreable.
        For i = 1 To 6 Step 1
            CheckDice(i) = intRollVals(i)
            ' CheckDice keeps the original values so a refused hold can be undone.
            If intRollVals(i) > 0 And bolRollD(i) = True Then
                intRollVals(i) = 0
                iCount = iCount + 1
            ElseIf intRollVals(i) = 0 Then
                iCount = iCount + 1
            End If
        Next

        Dim HoldScore As Integer = CalcDice(iuseCount)
        'If you've held some dice, but there's no score in holding then return to the original user input of not including those dice.
        If 6 - iCount > iuseCount Then
            gMsgBox("You can only hold scorable dice", gMsgStyle.Information)
            For i = 1 To 6
                intRollVals(i) = CheckDice(i)
            Next
            Return 0
        ElseIf HoldScore = 0 Then
            'If the dice aren't a score match, return to the original user input of not including the dice.
            gMsgBox("You must select scoreable dice!", gMsgStyle.Information)
            'Return DiceValues
            For i = 1 To 6
                intRollVals(i) = CheckDice(i)
            Next
            Return 0
        Else
            Return HoldScore
        End If
    End Function
    ''' <summary>
    ''' Adds DiceScore for cases 7 to 16 in order, so the six-dice combinations are tried before the
    ''' smaller ones and the first that uses all six stops the loop; DiceUsed collects how many dice
    ''' the scoring used, and bolAllDiceUsed is cleared for the next call.
    ''' </summary>
    Private Function CalcDice(ByRef DiceUsed As Integer) As Integer
        Dim i, iCalc As Integer
        iCalc = 0
        For i = 7 To 16
            iCalc = iCalc + DiceScore(i, DiceUsed)
            If bolAllDiceUsed = True Then Exit For
        Next
        bolAllDiceUsed = False
        Return iCalc

    End Function
    ''' <summary>
    ''' Scores nothing for the turn, shows the farkle message and counts the farkle; on the third
    ''' one sc3Farkles is added to the score and the count restarts, e.g. 2500 with the default
    ''' penalty becomes 1500. ResetDice then moves to the next seat, whose computer turn starts at
    ''' once if it has one.
    ''' </summary>
    Private Sub Farkle()
        Dim strMsg As String = ""
        Dim strMsgAdd As String = ""
        strMsg = vbCrLf & intRollVals(1) & intRollVals(2) & intRollVals(3) & intRollVals(4) & intRollVals(5) & intRollVals(6)
        lblRollValue.Text = "0"
        lblPassValue.Text = "0"
        intTurnTotal = 0
        strMsgAdd = PlayerName(intPlayerTurn) & " FARKLED!"
        If bolCompPlayer(intPlayerTurn) = True Then
            strMsgAdd = "Computer " & strMsgAdd
            lblAIText.Text = "F A R K L E ! !"
        End If
        gMsgBox(strMsgAdd, gMsgStyle.Farkle)
        lblTurnTotal.Text = "0"
        intPlayerFarkles(intPlayerTurn) = intPlayerFarkles(intPlayerTurn) + 1
        If intPlayerFarkles(intPlayerTurn) = 3 Then
            intPlayerScores(intPlayerTurn) = intPlayerScores(intPlayerTurn) + sc3Farkles
            intPlayerFarkles(intPlayerTurn) = 0
        End If

        ResetDice()
        If bolCompPlayer(intPlayerTurn) = True And bolGameOver = False Then
            AIRoll()
        End If
    End Sub
    ''' <summary>
    ''' Copies the settings into the options dialog, shows it, copies every field back, then saves
    ''' them and re-derives sc3Farkles from the new penalty setting.
    ''' </summary>
    Private Sub SetOptions()
        Dim frm As New frmOptions
        'Preset values for form1 options

        frm.cbxPlayers.Text = intPlayers
        frm.cbxStartGame.Text = scStartGame
        frm.cbxEndGame.Text = scGameOver
        frm.txtP1.Text = PlayerName(1)
        frm.txtP2.Text = PlayerName(2)
        frm.txtP3.Text = PlayerName(3)
        frm.txtP4.Text = PlayerName(4)

        frm.cbxAIDelay.Text = strAIDelay(decAIDelay)

        frm.chkComp2.Checked = bolCompPlayer(2)
        frm.chkComp3.Checked = bolCompPlayer(3)
        frm.chkComp4.Checked = bolCompPlayer(4)
        frm.chk3Farkle.Checked = bol3FarklePenalty
        frm.chkNoResetCount.Checked = Not (bolResetFarkleCount)
        frm.cbxStraight.Text = scStraight
        ' Multipliers travel as text and come back through intBookMultiplier, e.g. 4 shows as 4x 3
        ' of a kind and is read back from its first two characters 4x, and 1000 shows as 1000 and
        ' is read back from 10.
        frm.cbx6Kind.Text = strBookMultiplier(scSixOfAKind, False)
        frm.cbx4Kind.Text = strBookMultiplier(sc4ofaKind, False)
        frm.cbx5Kind.Text = strBookMultiplier(sc5ofaKind, False)
        frm.cbx3Pr.Text = scThreePair
        frm.cbx3Ones.Text = scThreeOnes
        frm.cbx2Trip.Text = scTwoTriples

        frm.ShowDialog()

        ' Values are read back whatever way the dialog was closed.
        intPlayers = frm.cbxPlayers.Text
        scStartGame = frm.cbxStartGame.Text
        scGameOver = frm.cbxEndGame.Text

        PlayerName(1) = Trim(frm.txtP1.Text)
        PlayerName(2) = Trim(frm.txtP2.Text)
        PlayerName(3) = Trim(frm.txtP3.Text)
        PlayerName(4) = Trim(frm.txtP4.Text)

        decAIDelay = CDec(frm.cbxAIDelay.Text)

        bolCompPlayer(2) = frm.chkComp2.Checked
        bolCompPlayer(3) = frm.chkComp3.Checked
        bolCompPlayer(4) = frm.chkComp4.Checked
        bol3FarklePenalty = frm.chk3Farkle.Checked
        bolResetFarkleCount = Not frm.chkNoResetCount.Checked
        scStraight = frm.cbxStraight.Text
        scSixOfAKind = intBookMultiplier(frm.cbx6Kind.Text)
        sc4ofaKind = intBookMultiplier(frm.cbx4Kind.Text)
        sc5ofaKind = intBookMultiplier(frm.cbx5Kind.Text)

        scThreePair = frm.cbx3Pr.Text
        scThreeOnes = frm.cbx3Ones.Text
        scTwoTriples = frm.cbx2Trip.Text
        lblEntryNote.Text = scStartGame & " points needed to enter game."
        SetSettings("Write")
        SetPlayerPanels()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Rollable dice use image 10 + value and held dice the plain value image, e.g. a rollable 4 is
    ''' dice14 and a held 4 is dice4.
    ''' </summary>
    Private Function DiceImage(ByVal CanRoll As Boolean, ByVal DiceVal As Integer) As Image
        'This will determine which image of the die to show
        If CanRoll = True Then
            'Show the 'blinking' image
            Return GetPicture(10 + DiceVal)
        Else
            Return GetPicture(DiceVal)
        End If

    End Function
    ''' <summary>
    ''' Nothing when dice0.gif is absent or cannot be read, which leaves blank dice to the embedded
    ''' image.
    ''' </summary>
    Private Function CheckExtDice0() As Bitmap
        Dim fn As String = Me.fullappPath & "\dice0.gif"
        Try
            Return CreateBitmapFromFile(Nothing, fn)
        Catch ex As Exception

            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Loads a die image straight from the application folder and shows a message when it cannot be
    ''' loaded.
    ''' </summary>
    Private Function GetPictureOLD(ByVal Number As Integer) As Image
        Dim fn As String = Me.fullappPath & "\dice" & Trim(CStr(Number)) & ".gif"
        Dim o As Bitmap = CreateBitmapFromFile(Nothing, fn)
        If o Is Nothing Then MessageBox.Show("Cannot Load bitmap.")
        Return o
    End Function
    ''' <summary>
    ''' Picks the source for die image Number: 0 gives the external blank die when one was loaded, 0
    ''' and 10 otherwise come from the embedded resources, and other numbers come from the skin
    ''' folder when a skin is set, else from the resources. A skin image that fails to load switches
    ''' back to DEFAULT, saves the options and uses the embedded image.
    ''' </summary>
    Private Function GetPicture(ByVal Number As Integer) As Image
        'Normal file extension image
        'this function gets the PICTURE of the die '
        'Make sure the dice goes from 1-6 or 0 for NO D6 BLINKING IMAGE
        '
        Dim fn As String

        If Number = 0 And Not ExtDice0 Is Nothing Then
            'if Number is 0, check for Dice0.gif in the application file
            Return ExtDice0

        ElseIf Number = 0 Or Number = 10 Then
            'if Number is 0, then just send back the 'empty' image (Dice0.gif)
            Return LoadImageFromResource(Number)
        ElseIf skinPath <> "DEFAULT" Then

            fn = fullappPath & "\skins" & skinPath & "\dice" & Trim(CStr(Number)) & ".gif"
            Dim o As Bitmap = CreateBitmapFromFile(Nothing, fn)
            If o Is Nothing Then

                MessageBox.Show("Cannot Load 'dice" & Trim(CStr(Number)) & ".gif.' " & vbCrLf & "Using DEFAULT skin.")
                skinPath = "DEFAULT"
                SetSettings("Write")
                Return LoadImageFromResource(Number)
            End If
            Return o
        Else
            Return LoadImageFromResource(Number)
        End If

    End Function
    Private Function CreateBitmapFromFile(ByVal g As Graphics, ByVal FILE_NAME As String)
        ' create a new Bitmap object from a file
        Try
            ' Reads the whole file into memory first, so the bitmap does not keep the file open;
            ' any failure, such as a missing file, returns Nothing.
            Return New Bitmap(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(FILE_NAME)))
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Rnd is in [0, 1), so this gives 1 to 6, e.g. 0.999 gives Int(6.994) = 6.
    ''' </summary>
    Private Function GetDieNumber() As Integer
        Return Int(6 * Rnd() + 1)
    End Function
    ''' <summary>
    ''' Same mapping for 1 to intMaxVal; AILogic uses Random(3) for 1 to 3.
    ''' </summary>
    Private Function Random(ByVal intMaxVal As Integer) As Integer
        Return Int(intMaxVal * Rnd() + 1)
    End Function

    ''' <summary>
    ''' Toggles die 1 between rollable and held on a human turn; a die showing 0, before the first
    ''' roll or banked earlier in the turn, cannot be toggled, so banked dice stay held.
    ''' </summary>
    Private Sub pbxD1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbxD1.Click
        If bolCompPlayer(intPlayerTurn) = True Then Exit Sub
        If intRollVals(1) > 0 Then
            bolRollD(1) = Not (bolRollD(1))
            pbxD1.Image = DiceImage(bolRollD(1), intRollVals(1))
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for die 2.
    ''' </summary>
    Private Sub pbxD2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbxD2.Click
        If bolCompPlayer(intPlayerTurn) = True Then Exit Sub

        If intRollVals(2) > 0 Then
            bolRollD(2) = Not (bolRollD(2))
            pbxD2.Image = DiceImage(bolRollD(2), intRollVals(2))
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for die 3.
    ''' </summary>
    Private Sub pbxD3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbxD3.Click
        If bolCompPlayer(intPlayerTurn) = True Then Exit Sub

        If intRollVals(3) > 0 Then
            bolRollD(3) = Not (bolRollD(3))
            pbxD3.Image = DiceImage(bolRollD(3), intRollVals(3))
        End If

    End Sub

  
    ''' <summary>
    ''' Same toggle for die 4.
    ''' </summary>
    Private Sub pbxD4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbxD4.Click
        If bolCompPlayer(intPlayerTurn) = True Then Exit Sub

        If intRollVals(4) > 0 Then
            bolRollD(4) = Not (bolRollD(4))
            pbxD4.Image = DiceImage(bolRollD(4), intRollVals(4))
        End If

    End Sub

    ''' <summary>
    ''' Same toggle for die 5.
    ''' </summary>
    Private Sub pbxD5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbxD5.Click
        If bolCompPlayer(intPlayerTurn) = True Then Exit Sub

        If intRollVals(5) > 0 Then
            bolRollD(5) = Not (bolRollD(5))
            pbxD5.Image = DiceImage(bolRollD(5), intRollVals(5))
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for die 6.
    ''' </summary>
    Private Sub pbxD6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbxD6.Click
        If bolCompPlayer(intPlayerTurn) = True Then Exit Sub

        If intRollVals(6) > 0 Then
            bolRollD(6) = Not (bolRollD(6))
            pbxD6.Image = DiceImage(bolRollD(6), intRollVals(6))
        End If
    End Sub
    ''' <summary>
    ''' Text for a multiplier: 0 is None, 2, 4 and 8 get a suffix, short for the roll chart (2*3X's)
    ''' or long for the options dialog (2x 3 of a kind), and any other value, such as a flat 1000,
    ''' is shown as the number.
    ''' </summary>
    Private Function strBookMultiplier(ByVal Multiplier As Integer, Optional ByVal bolSmallStr As Boolean = False) As String
        Dim strX As String
        If bolSmallStr = True Then
            strX = "*3X's"
        Else
            strX = "x 3 of a kind"
        End If

        Select Case Multiplier
            Case 0
                Return "None"
            Case 2
                Return "2" & strX
            Case 4
                Return "4" & strX
            Case 8
                Return "8" & strX
            Case Else
                Return CStr(Multiplier)
        End Select
    End Function

    ''' <summary>
    ''' Reverse of strBookMultiplier keyed on the first two characters: No gives 0, 2x, 4x and 8x
    ''' their multiplier, 10 and 20 the flat scores 1000 and 2000, and any other text the Integer
    ''' default 0, which turns the combination off.
    ''' </summary>
    Private Function intBookMultiplier(ByVal Multiplier As String) As Integer
        Multiplier = Mid(Multiplier, 1, 2)
        Select Case Multiplier
            Case "No"
                Return 0
            Case "2x"
                Return 2
            Case "4x"
                Return 4
            Case "8x"
                Return 8
            Case "10"
                Return 1000
            Case "20"
                Return 2000
        End Select
    End Function
    ''' <summary>
    ''' Shows the delays 1, 1.5 and 2 as 1.0, 1.5 and 2.0 for the options dialog; other values go
    ''' through CStr.
    ''' </summary>
    Private Function strAIDelay(ByVal multiplier As Decimal) As String
        Select Case multiplier
            Case 1.0
                Return "1.0"
            Case 1.5
                Return "1.5"
            Case 2.0
                Return "2.0"
            Case Else
                Return CStr(multiplier)
        End Select
    End Function
    ''' <summary>
    ''' Works like AnimateDice, but each rollable die takes its face from the matching debug text
    ''' box in a single pass; a zero score still goes to Farkle, while Pass is not turned on here.
    ''' </summary>
    Private Sub DebugDice()
        If bolRollD(1) = True Then
            intRollVals(1) = CInt(txtDB1.Text)
            pbxD1.Image = GetPicture(intRollVals(1) + 10)
        Else
            intRollVals(1) = 0
        End If
        If bolRollD(2) = True Then
            intRollVals(2) = CInt(txtDB2.Text)
            pbxD2.Image = GetPicture(intRollVals(2) + 10)
        Else
            intRollVals(2) = 0
        End If
        If bolRollD(3) = True Then
            intRollVals(3) = CInt(txtDB3.Text)
            pbxD3.Image = GetPicture(intRollVals(3) + 10)
        Else
            intRollVals(3) = 0
        End If
        If bolRollD(4) = True Then
            intRollVals(4) = CInt(txtDB4.Text)
            pbxD4.Image = GetPicture(intRollVals(4) + 10)
        Else
            intRollVals(4) = 0
        End If
        If bolRollD(5) = True Then
            intRollVals(5) = CInt(txtDB5.Text)
            pbxD5.Image = GetPicture(intRollVals(5) + 10)
        Else
            intRollVals(5) = 0
        End If
        If bolRollD(6) = True Then
            intRollVals(6) = CInt(txtDB6.Text)
            pbxD6.Image = GetPicture(intRollVals(6) + 10)
        Else
            intRollVals(6) = 0
        End If
        Application.DoEvents()
        Dim RollValue As Integer
        'CalcDice(0) is called with a '0' for DiceUsed parameter and we aren't holding a die
        RollValue = CalcDice(0)
        lblRollValue.Text = RollValue
        lblPassValue.Text = RollValue + intTurnTotal
        If RollValue = 0 Then
            Farkle()
        End If

    End Sub
    Private Sub DebugForm(ByVal bolVisible As Boolean)

        pnlDebug.Visible = bolVisible
    End Sub

    ''' <summary>
    ''' Shows or hides the debug panel whose boxes feed DebugDice.
    ''' </summary>
    Private Sub mnuDebug_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DebugForm(Not pnlDebug.Visible)
    End Sub

    Private Sub btnDebug_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDebug.Click
        DebugDice()
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        Dim frm As New frmHowTP
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggles the roll chart and keeps the menu text in step with it.
    ''' </summary>
    Private Sub mnuShowRC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuShowRC.Click
        pnlScoreValues.Visible = Not pnlScoreValues.Visible
        If pnlScoreValues.Visible = True Then
            mnuShowRC.Text = "Hide Roll Chart"
        Else
            mnuShowRC.Text = "Show Roll Chart"
        End If
    End Sub

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub
    ''' <summary>
    ''' On computer turns only, holds the dice a scoring case used: DieVal 0 holds all six, any
    ''' other value holds every die showing that face; only dice it changed are redrawn, with the
    ''' held image.
    ''' </summary>
    Private Sub AIHoldDice(ByVal DieVal As Integer)
        If bolCompPlayer(intPlayerTurn) = False Then Exit Sub
        Dim bolShowNewImage(6)
        If DieVal = 0 Then
            For i As Integer = 1 To 6
                bolRollD(i) = False
                bolShowNewImage(i) = True
            Next
        Else
            For i As Integer = 1 To 6

                If intRollVals(i) = DieVal Then
                    bolRollD(i) = False
                    bolShowNewImage(i) = True
                End If
            Next
        End If
        If bolShowNewImage(1) Then pbxD1.Image = DiceImage(bolRollD(1), intRollVals(1))
        If bolShowNewImage(2) Then pbxD2.Image = DiceImage(bolRollD(2), intRollVals(2))
        If bolShowNewImage(3) Then pbxD3.Image = DiceImage(bolRollD(3), intRollVals(3))
        If bolShowNewImage(4) Then pbxD4.Image = DiceImage(bolRollD(4), intRollVals(4))
        If bolShowNewImage(5) Then pbxD5.Image = DiceImage(bolRollD(5), intRollVals(5))
        If bolShowNewImage(6) Then pbxD6.Image = DiceImage(bolRollD(6), intRollVals(6))

        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Hide True shows the computer's message panel on top of the controls, False hides it.
    ''' </summary>
    Private Sub AIHideButtons(ByVal Hide As Boolean)
        pnlAIText.Visible = Hide
        pnlAIText.BringToFront()
    End Sub
    ''' <summary>
    ''' Plays the computer seat on turn until the turn leaves it: each pass of the loop asks
    ''' AILogic, then either rolls and waits 1000 × decAIDelay ms (1500 ms at 1.5) or waits 1.5 s
    ''' and passes. PASS and Farkle move the turn on through ResetDice, which ends the loop, and
    ''' DoEvents keeps the form painted while the thread sleeps.
    ''' </summary>
    Private Sub AIRoll()
        Dim TurnPlayer As Integer = intPlayerTurn 'Original player that called this sub
        AIHideButtons(True)
        While intPlayerTurn = TurnPlayer

            pnlAIText.Visible = True
            Select Case AILogic()
                Case "ROLL"
                    lblAIText.Text = PlayerName(intPlayerTurn) & " rolls..."
                    Application.DoEvents()
                    RollDice()
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(1000 * decAIDelay) 'decAIDelay is multiplier based. (Delay * 1 sec)
                Case "PASS"
                    lblAIText.Text = PlayerName(intPlayerTurn) & " will pass."
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(1500)
                    PASS()
            End Select

        End While

        AIHideButtons(False)
    End Sub

    ''' <summary>
    ''' Counts dice not marked to roll, including those banked on earlier rolls of the turn.
    ''' </summary>
    Private Function CountDiceHold() As Integer
        Dim Hold As Integer
        For i As Integer = 1 To 6
            If bolRollD(i) = False Then Hold = Hold + 1
        Next
        Return Hold
    End Function
    ''' <summary>
    ''' Returns ROLL or PASS for the computer, taking the first rule that applies: roll with 0, 4, 5
    ''' or 6 dice to throw; roll until entry is possible; once entered, pass when this turn would
    ''' put it past both BigScore and the winning score; in the last round keep rolling while
    ''' behind; pass on reaching entry, above 1000 in the turn, with 2 or fewer dice when farkles
    ''' are not reset, or on 2 farkles when they are. Otherwise it rolls at random.
    ''' </summary>
    Private Function AILogic() As String
        Dim BookScore As Decimal
        Dim player As Integer


        Dim AIBoldness As Decimal = 1 / 3

        Dim DiceToRoll As Integer = 6 - CountDiceHold() 'Returns the value of how many dice will be rolled. Six - holds = NumDice
        ' BigScore ends as the highest score among seats 1 up to the current one; later seats are
        ' not looked at.
        Dim BigScore As Integer = intPlayerScores(1)

        'Make sure you don't pass the current highest score if you think you're going to go over.
        'part of strategy
        Dim currentScore As Integer = intTurnTotal + CalcDice(0)
        ' The CalcDice call just above also holds the scoring dice through AIHoldDice, and those
        ' are what CalcHOLDDice banks on the next RollDice. BookScore is DiceToRoll / 3.
        BookScore = DiceToRoll * AIBoldness

        For player = 1 To intPlayerTurn
            If intPlayerScores(player) > BigScore Then BigScore = intPlayerScores(player)
        Next
        'DETERMINE IF YOU SHOULD ROLL
        If DiceToRoll = 6 Then
            AILogic = "ROLL"
        ElseIf DiceToRoll = 0 Then

            ' No dice left means all are held, and RollDice then rolls all six again.
            AILogic = "ROLL"
        ElseIf DiceToRoll > 3 Then
            AILogic = "ROLL"
        ElseIf bolPlayerEntry(intPlayerTurn) = False And currentScore < scStartGame Then
            'If player hasn't ENTERED the game and the current score is less than minimum game entry then ROLL
            AILogic = "ROLL"

            'IF DICE HOLD IS LESS THAN NUMBER OF DICE YOU ARE HOLDING AND YOUR CURRENT SCORE PLUS YOUR CURRENT TURN IS GREATER THAN THE BIG SCORE OR GAME OVER SCORE, PASS.
        ElseIf currentScore + intPlayerScores(intPlayerTurn) > Math.Max(BigScore, scGameOver) _
            And bolPlayerEntry(intPlayerTurn) = True Then 'make sure the AI has ENTERED THE GAME BEFORE TERMINATING THE TURN
            'If your current turn PLUS SCORE exceeds the gameover limit, then PASS
            AILogic = "PASS"
        ElseIf bolLastTurn = True And intPlayerScores(intPlayerTurn) < BigScore Then
            'so we don't exceed the big score, keep rolling. ROLL until the end.
            AILogic = "ROLL"
        ElseIf currentScore >= scStartGame And bolPlayerEntry(intPlayerTurn) = False Then
            're-called AILOGIC was being called with a new score value which was causing the AI to keep rolling REF:9, 6/13/2006
            'This is set apart from the PASS because AILOGIC is called during the loop after the RESET is finished.
            AILogic = "PASS"
        ElseIf currentScore > 1000 Then
            AILogic = "PASS"
        ElseIf bolResetFarkleCount = False And DiceToRoll <= 2 Then
            AILogic = "PASS"
        ElseIf bolResetFarkleCount = True And intPlayerFarkles(intPlayerTurn) = 2 Then
            AILogic = "PASS"
        Else
            'DETERMINE IF YOU SHOULD PASS
            If (BookScore + AIBoldness + (Random(3) - 1)) > 2 Then
                ' Random(3) - 1 is 0, 1 or 2, and BookScore + AIBoldness is (DiceToRoll + 1) / 3,
                ' so with 3 dice to throw it rolls on a draw of 1 or 2 (two chances in three), and
                ' with 1 or 2 dice only on a draw of 2 (one in three).
                AILogic = "ROLL"
            Else
                AILogic = "PASS"
            End If
        End If
    End Function

    ''' <summary>
    ''' Shows the custom message box modally near the bottom of the screen at (4, 236) scaled by sf,
    ''' then disposes it; the Integer result is never set, so it is always 0.
    ''' </summary>
    Private Function gMsgBox(ByVal strMessage As String, Optional ByVal MsgStyle As gMsgStyle = gMsgStyle.Information) As Integer
        Dim b As New cMsgBox
        b.Location = New System.Drawing.Point(4 * sf, 236 * sf)
        b.BoxStyle = MsgStyle

        b.TextBox1.Text = strMessage
        b.ShowDialog()
        b.Dispose()
    End Function
End Class
