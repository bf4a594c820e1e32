' Runs a full-screen options form whose controls are kept consistent by event handlers. The player
' count decides which of two extra panels show, one checkbox enables another, and the computer
' checkboxes enable the delay box. A button restores fixed default values. Another button toggles
' the on-screen keyboard through coredll's SipShowIM, with bolSIPOn tracking the assumed state
' because the code never queries it.
Imports System.Runtime.InteropServices

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Const SIPF_OFF As Integer = &H0
    Const SIPF_ON As Integer = &H1
    ''' <summary>
    ''' Starts False, so the first press shows the keyboard and relabels the button to hide it.
    ''' </summary>
    Dim bolSIPOn As Boolean = False

    <DllImport("coredll.dll", EntryPoint:="SipShowIM")> _
    Private Shared Function SipShowIM(ByVal dwFlag As Integer) As Integer
    End Function

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FullForm()
        ' Change handlers fire only on later edits, so the initial dependent state is synced here
        ' once.
        chkNoResetCount.Enabled = chk3Farkle.Checked
        ShowPlayerPanels()
    End Sub

    Private Sub FullForm()
        Me.WindowState = FormWindowState.Maximized
        Me.FormBorderStyle = FormBorderStyle.None
        Me.ControlBox = False
        Me.Menu = Nothing
    End Sub

    Private Sub ShowPlayerPanels()
        ' CInt throws if the text is not numeric; any other count, such as 2, hides both panels.
        If CInt(cbxPlayers.Text) = 3 Then
            Panel3.Visible = True
            Panel4.Visible = False
        ElseIf CInt(cbxPlayers.Text) = 4 Then
            Panel3.Visible = True
            Panel4.Visible = True
        Else
            Panel3.Visible = False
            Panel4.Visible = False
        End If
    End Sub

    Private Sub btnDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaults.Click
        SetDefaults()
    End Sub

    Private Sub SetDefaults()
        chk3Farkle.Checked = True
        chkNoResetCount.Checked = False
        ' Numbers assigned to Text are implicitly converted, so 1000 becomes "1000".
        cbx3Pr.Text = 1000
        cbx2Trip.Text = 2000
        cbxStraight.Text = 1500
        cbx3Ones.Text = 1000
        cbxStartGame.Text = 500
        cbxEndGame.Text = 10000
        cbx4Kind.Text = "2x 3 of a kind"
        cbx5Kind.Text = "4x 3 of a kind"
        cbx6Kind.Text = "8x 3 of a kind"
    End Sub

    Private Sub cbxPlayers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxPlayers.SelectedIndexChanged
        ShowPlayerPanels()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIP.Click
        Dim strSIP As String = " Keyboard"
        If Not bolSIPOn Then
            SipShowIM(SIPF_ON)
            ' The label names the next action: after showing, it reads "Hide Keyboard".
            strSIP = "Hide" & strSIP
        Else
            SipShowIM(SIPF_OFF)
            strSIP = "Show" & strSIP
        End If
        btnSIP.Text = strSIP
        bolSIPOn = Not bolSIPOn
    End Sub

    Private Sub chk3Farkle_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk3Farkle.CheckStateChanged
        chkNoResetCount.Enabled = chk3Farkle.Checked
    End Sub

    Private Sub chkCompX_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkComp3.CheckStateChanged, chkComp4.CheckStateChanged, chkComp2.CheckStateChanged
        ' The delay box stays enabled while at least one of the three computer boxes is checked.
        If chkComp2.Checked Or chkComp3.Checked Or chkComp4.Checked Then
            cbxAIDelay.Enabled = True
        Else
            cbxAIDelay.Enabled = False
        End If
    End Sub

End Class
