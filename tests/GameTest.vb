Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays Form1 through its own controls, as a player would. The game's dialogs are modal, so a
''' timer answers them: it records and closes each cMsgBox and hands any other dialog to Dialog.
''' </summary>
Public MustInherit Class GameTest
    Implements IDisposable

    ''' <summary>Dice that score nothing.</summary>
    Protected Const Farkle As String = "2,3,4,6,2,3"
    Protected Shared ReadOnly Folder As String = Path.GetDirectoryName(New Uri(GetType(Form1).Assembly.CodeBase).LocalPath)
    Protected Game As Form1
    Protected Messages As New List(Of String)
    Protected MessageColors As New List(Of Color)
    Private Dialog As Action(Of Form)
    Private Failure As Exception
    Private WithEvents Answerer As New Timer With {.Interval = 50}

    Sub New()
        For Each name As String In {"sav0.txt", "opt.txt", "dice0.gif"}
            File.Delete(Path.Combine(Folder, name))
        Next
    End Sub

    ''' <summary>Opens the board; the seed makes its dice repeat from run to run.</summary>
    Protected Sub Start(Optional ByVal seed As Integer = 1)
        Game = New Form1
        Game.Show()
        Application.DoEvents()
        Rnd(-1)
        Randomize(seed)
        Answerer.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        Answerer.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f Is Game Or Not f.Visible Then
            ElseIf TypeOf f Is cMsgBox Then
                Dim box As cMsgBox = f
                Messages.Add(box.TextBox1.Text)
                MessageColors.Add(box.TextBox1.BackColor)
                box.btnOK.PerformClick()
            ElseIf Dialog Is Nothing Then
                Messages.Add("unexpected " & f.GetType.Name)
                f.Close()
            Else
                Try
                    Dialog(f)
                Catch ex As Exception
                    Failure = ex
                    f.Close()
                End Try
            End If
        Next
        Answerer.Start()
    End Sub

    ''' <summary>Picks a menu item while answer handles the screen that it opens.</summary>
    Protected Sub Choose(ByVal item As MenuItem, ByVal answer As Action(Of Form))
        Dialog = answer
        item.PerformClick()
        Dialog = Nothing
        If Failure IsNot Nothing Then Throw Failure
    End Sub

    ''' <summary>MENU > Options, OK to its warning, and the dialog filled in by fill before Exit.</summary>
    Protected Sub SetOptions(ByVal fill As Action(Of frmOptions))
        Choose(Game.mnuOptions, Sub(f)
                                    If TypeOf f Is frmOptions Then
                                        fill(f)
                                        DirectCast(f, frmOptions).btnClose.PerformClick()
                                    Else
                                        f.DialogResult = DialogResult.OK
                                    End If
                                End Sub)
    End Sub

    Protected Function Die(ByVal n As Integer) As PictureBox
        Return Game.Controls("pbxD" & n)
    End Function

    ''' <summary>A pixel inside die n's picture, which differs between a held die and one to roll.</summary>
    Protected Function Pixel(ByVal n As Integer) As Color
        Return DirectCast(Die(n).Image, Bitmap).GetPixel(2, 2)
    End Function

    ''' <summary>A click on a control, through its own Click handling, as a tap on the screen.</summary>
    Protected Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    Protected Sub Tap(ByVal ParamArray dice() As Integer)
        For Each n As Integer In dice
            Click(Die(n))
        Next
    End Sub

    ''' <summary>Sets the dice still to roll through the debug panel, shown as mnuDebug_Click does.</summary>
    Protected Sub SetDice(ByVal values As String)
        Game.pnlDebug.Visible = True
        Dim v() As String = values.Split(","c)
        For i As Integer = 1 To 6
            Game.pnlDebug.Controls("txtDB" & i).Text = v(i - 1)
        Next
        Game.btnDebug.PerformClick()
    End Sub

    ''' <summary>ROLL, then the dice still to roll set as given.</summary>
    Protected Sub RollAs(ByVal values As String)
        Game.btnRoll.PerformClick()
        SetDice(values)
    End Sub

    ''' <summary>MENU > Exit, then the lines of the saved game.</summary>
    Protected Function ExitAndReadSave() As String()
        Game.mnuExit.PerformClick()
        Return File.ReadAllLines(Path.Combine(Folder, "sav0.txt"))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Dispose()
        If Game IsNot Nothing Then Game.Dispose()
    End Sub
End Class
