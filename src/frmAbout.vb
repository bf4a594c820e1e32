''' <summary>
''' Shows an about box. On load it reads a JPEG embedded in the running assembly into the bitmap
''' field. Each paint stretches that bitmap over the client area, then draws a four-pixel violet
''' frame and fixed text lines, placed on a grid scaled by screen DPI. Paint relies on Load having
''' filled the bitmap first, and the close button just closes the form.
''' </summary>
Public Class frmAbout
    Dim backgroundBitmap As System.Drawing.Bitmap

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call DrawBackground()
    End Sub

    Private Sub DrawBackground()
        Dim AssemName As String
        Dim ArrayAssemName() As String
        Dim ImageStream As System.IO.Stream


        ' FullName looks like "Name, Version=..., ...", so the first comma-split piece is the
        ' simple name, which is used here as the resource name prefix.
        AssemName = System.Reflection.Assembly.GetExecutingAssembly.FullName
        ArrayAssemName = Split(AssemName, ",")

        ' If no resource has exactly this name, no stream comes back and the Bitmap constructor
        ' fails, so the form cannot load.
        ImageStream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(ArrayAssemName(0) + ".Image1.jpg")
        backgroundBitmap = New System.Drawing.Bitmap(ImageStream)
    End Sub
 
    Private Sub frmAbout_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Scale factor from horizontal DPI, rounded by CInt and capped at 2: 96 dpi gives 1, 120
        ' gives 1 (1.25 rounds down), 192 gives 2, and 288 would give 3 but is capped to 2.
        Dim Sx As Integer = CInt(e.Graphics.DpiX / 96)
        If Sx > 2 Then Sx = 2

        Dim g As Graphics
        g = Me.CreateGraphics

        ' Stretches the whole bitmap onto the client rectangle, whatever their sizes differ by.
        e.Graphics.DrawImage(backgroundBitmap, Me.ClientRectangle, New Rectangle(0, 0, backgroundBitmap.Width, backgroundBitmap.Height), GraphicsUnit.Pixel)

        Dim Outline As New Pen(Color.DarkViolet)
        Dim oFont9, oFont8, oFont, oFont18 As Font
        oFont9 = New Font("Arial", 9, FontStyle.Regular)
        oFont8 = New Font("Arial", 8, FontStyle.Italic)
        oFont = New Font("Arial", 9, FontStyle.Regular)
        oFont18 = New Font("Arial", 18, FontStyle.Bold)
        Dim oBrush9, oBrush8 As SolidBrush
        oBrush9 = New SolidBrush(Color.Purple)
        oBrush8 = New SolidBrush(Color.Blue)

        Dim Counter As Integer = 0
        ' Counter runs 0 to 3, so four rectangles, each inset one more pixel, make a 4-pixel frame
        ' measured from the form's outer Width and Height.
        Do Until Counter > 3
            g.DrawRectangle(Outline, Counter, Counter, Me.Width - (2 * Counter), Me.Height - (2 * Counter))
            Counter = Counter + 1
        Loop

        ' Only the text positions scale with Sx; the font sizes stay fixed.
        g.DrawString("arkle!", oFont18, oBrush9, 40 * Sx, 16 * Sx)
        g.DrawString("Created by: Sam R.", oFont, oBrush8, 16 * Sx, 48 * Sx)
        g.DrawString("www.dicegames.example/index.html", oFont8, oBrush8, 5 * Sx, 72 * Sx)
        g.DrawString("Version: 2.1 WM5 - 03/18/2007", oFont, oBrush8, 16 * Sx, 96 * Sx)
        g.DrawString("FREEWARE", oFont9, oBrush8, 77 * Sx, 120 * Sx)
        g.DrawString("A QuabeRa Product", oFont8, oBrush8, 77 * Sx, 132 * Sx)

        ' e.Graphics is not disposed because the paint event owns it; g was created here, so it is
        ' disposed.
        For Each used As IDisposable In New IDisposable() {Outline, oFont9, oFont8, oFont, oFont18, oBrush9, oBrush8}
            used.Dispose()
        Next
        g.Dispose()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
