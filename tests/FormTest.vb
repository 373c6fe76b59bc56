<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the N88_char form as the program does and answers its dialogs as a user would: a timer
''' finds the open dialog, types the next queued file name or picks the next queued colour, and
''' clicks its accept button; the name that the dialog suggested goes into Suggested. Message
''' boxes are read into Messages and closed with OK.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable
    Protected ReadOnly F As New N88_char
    Protected ReadOnly Files As New Queue(Of String)
    Protected ReadOnly Colors As New Queue(Of Color)
    Protected ReadOnly Messages As New List(Of String)
    Protected ReadOnly Suggested As New List(Of String)
    Protected ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private WithEvents Answer As New Timer With {.Interval = 100}
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    Sub New()
        IO.Directory.CreateDirectory(Folder)
        F.Show()
        Answer.Start()
    End Sub

    Private Sub Answer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answer.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim accept As Button = dialog.Controls.OfType(Of Button).FirstOrDefault(Function(b) {"OK", "Open", "Save"}.Contains(b.Text))
            If dialog Is F OrElse Not dialog.Visible OrElse accept Is Nothing Then Continue For
            If TypeOf dialog.Controls(0) Is ToolBar Then
                Dim name As ComboBox = dialog.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                Suggested.Add(name.Text)
                name.Text = Files.Dequeue()
            ElseIf dialog.Text = "Color" Then
                Dim wanted As Color = Colors.Dequeue()
                Dim cell As Control = dialog.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)).First(
                    Function(c) c.GetType().Name = "SmallColorControl" AndAlso
                                CType(c.GetType().GetProperty("InternalColor", Hidden).GetValue(c), Color).ToArgb() = wanted.ToArgb())
                Raise(cell, "OnClick", EventArgs.Empty)
            Else
                Messages.Add(CStr(dialog.GetType().GetField("msgbox_text", Hidden).GetValue(dialog)))
            End If
            accept.PerformClick()
        Next
    End Sub

    Protected Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Hidden).Invoke(target, {e})
    End Sub

    ''' <summary>Types one character into a box; True when the form drops it.</summary>
    Protected Shared Function Key(ByVal box As TextBox, ByVal ch As Char) As Boolean
        Dim e As New KeyPressEventArgs(ch)
        Raise(box, "OnKeyPress", e)
        Return e.Handled
    End Function

    ''' <summary>Puts each value in the box and presses Enter.</summary>
    Protected Shared Sub Enter(ByVal box As TextBox, ByVal ParamArray values() As String)
        For Each value As String In values
            box.Text = value
            Key(box, ChrW(Keys.Return))
        Next
    End Sub

    Protected Shared Function Pixel(ByVal picture As PictureBox, ByVal x As Integer, ByVal y As Integer) As Integer
        Return DirectCast(picture.Image, Bitmap).GetPixel(x, y).ToArgb()
    End Function

    ''' <summary>The colour that the screen shows at a point of a control.</summary>
    Protected Shared Function OnScreen(ByVal control As Control, ByVal x As Integer, ByVal y As Integer) As Integer
        Using shot As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(shot)
            g.CopyFromScreen(control.PointToScreen(New Point(x, y)), Point.Empty, shot.Size)
            Return shot.GetPixel(0, 0).ToArgb()
        End Using
    End Function

    Protected Function Path(ByVal name As String) As String
        Return IO.Path.Combine(Folder, name)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Dispose()
        F.Dispose()
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
