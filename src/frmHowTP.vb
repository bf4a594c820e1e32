''' <summary>
''' Shows a form that fills the screen when it loads, maximized with no border, control box or menu,
''' and closes when btnClose is clicked.
''' </summary>
Public Class frmHowTP

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmHowTP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call FullForm()
    End Sub
    
    Private Sub FullForm()
        Me.WindowState = FormWindowState.Maximized
        Me.FormBorderStyle = FormBorderStyle.None
        Me.ControlBox = False
        Me.Menu = Nothing
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
