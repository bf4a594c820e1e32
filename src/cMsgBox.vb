' A message-box form whose colours depend on a chosen style. The caller sets BoxStyle before the
' form is shown, because the Load handler calls CreateForm, which reads it once and applies the
' colours for that style. The OK button closes the form. MakeButton lays a picture button over an
' existing button, and LoadResourceImage reads an image embedded in the running assembly by file
' name.
Imports System.Reflection

Public Class cMsgBox
    Enum MsgStyle
        Exclamation = 1
        Information = 2
        OkCancel = 3
        Farkle = 4
        Winner = 5
    End Enum

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

    ''' <summary>
    ''' Starts at 0, which matches no MsgStyle member.
    ''' </summary>
    Private pBoxStyle As MsgStyle
    Public Property BoxStyle() As MsgStyle
        Get
            Return pBoxStyle
        End Get
        Set(ByVal Value As MsgStyle)
            pBoxStyle = Value
        End Set
    End Property

    Private Sub cMsgBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
    End Sub

    Private Sub cMsgBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CreateForm()
    End Sub

    Private Sub CreateForm()
        Dim FormBackColor, ButtonBackColor, TextColor As System.Drawing.Color
        ' If BoxStyle is left at 0, no case matches and all three colours stay at the default
        ' Color value.
        Select Case BoxStyle
            Case MsgStyle.Exclamation
                FormBackColor = Drawing.Color.Blue
                TextColor = Drawing.Color.White
                ButtonBackColor = Drawing.Color.DarkViolet
            Case MsgStyle.Farkle
                FormBackColor = Drawing.Color.Khaki
                TextColor = Drawing.Color.Black
                ButtonBackColor = Drawing.Color.Red
            Case MsgStyle.Information
                FormBackColor = Drawing.Color.MediumSlateBlue
                TextColor = Drawing.Color.Black
                ButtonBackColor = Drawing.Color.DarkViolet
            Case MsgStyle.OkCancel
                FormBackColor = Drawing.Color.Blue
                TextColor = Drawing.Color.White
                ButtonBackColor = Drawing.Color.DarkViolet
            Case MsgStyle.Winner
                FormBackColor = Drawing.Color.RoyalBlue
                TextColor = Drawing.Color.White
                ButtonBackColor = Drawing.Color.Purple
        End Select
        ' The style's form colour goes to the text box and its button colour to the form itself,
        ' so Farkle gives a khaki text box on a red form.
        TextBox1.BackColor = FormBackColor
        TextBox1.ForeColor = TextColor
        Me.BackColor = ButtonBackColor
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub MakeButton(ByVal btn As System.Windows.Forms.Button, ByVal ButtonName As String, ByVal ShowBtnTxt As Boolean, ByVal btnClick As EventHandler)
        Dim PicBtn As New PictureButton
        PicBtn.Parent = Me
        ' The picture button takes btn's exact bounds and is brought to front while btn is hidden,
        ' so it visually replaces btn. Clicks run btnClick, not btn's own handlers.
        PicBtn.Bounds = New Rectangle(btn.Left, btn.Top, btn.Width, btn.Height)
        PicBtn.ForeColor = Drawing.Color.Black
        PicBtn.BackColor = Drawing.Color.Blue
        Dim FileName, FileNameDn As String
        FileName = ButtonName + "Up.gif"
        FileNameDn = ButtonName + "Dn.gif"
        If ShowBtnTxt = True Then
            PicBtn.Text = btn.Text
        Else
            PicBtn.Text = ""
        End If
        AddHandler PicBtn.Click, btnClick
        PicBtn.BringToFront()
        btn.Hide()
    End Sub
    Private Function LoadResourceImage(ByVal FileName As String) As Image
        'Get the name of the current assembly. 
        'The string will be... "my_assembly_name, etc..." 
        'Use Split to get the assembly name, which is
        '  the text BEFORE the first comma in the string.
        Dim assembly_name As String = _
            Split(Assembly.GetExecutingAssembly.FullName, _
            ",")(0)

        ' For an assembly named MyGame and a FileName of "OKUp.gif", this gives "MyGame.OKUp.gif".
        Dim resource_name As String = assembly_name & "." & FileName

        'Load the embedded bitmap file. 
        Dim image_stream As System.IO.Stream = Nothing
		Dim bm As Bitmap = Nothing

		Try
            ' If no resource has that name, the stream is Nothing and the Bitmap constructor
            ' throws. The message is shown and the function returns Nothing, so callers must
            ' handle a missing image.
            image_stream = Me.GetType().Assembly.GetManifestResourceStream(resource_name)
            bm = New Bitmap(image_stream)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            'If the reader was opened succesfully, remember
            ' to close it.
            If Not image_stream Is Nothing Then
                image_stream.Close()
            End If
        End Try

        Return bm
    End Function

End Class
