''' <summary>
''' Drives Form1 as the program starts it, under Xvfb, and reads what it drew off the screen.
''' </summary>
Public Class Form1Tests

    ' My.MyApplication.Main runs on a thread of its own for all the tests; Form1 and Module1 live there.
    Private Shared ReadOnly form As Drawing_Tool.Form1 = StartProgram()

    Private Shared Function StartProgram() As Drawing_Tool.Form1
        Dim ui As New Threading.Thread(Sub() Drawing_Tool.My.MyApplication.Main(New String() {})) With {.IsBackground = True}
        ui.Start()
        Threading.SpinWait.SpinUntil(Function() Application.OpenForms.Count > 0 AndAlso Application.OpenForms(0).Visible, 10000)
        Settle()
        Return CType(Application.OpenForms(0), Drawing_Tool.Form1)
    End Function

    ' Lets the window take in what the X server sent it, such as the repaint after a dialog closes.
    Private Shared Sub Settle()
        Threading.Thread.Sleep(300)
        form?.Invoke(Sub() Application.DoEvents())
    End Sub

    ' Raises Form1's own handler, as a press, move or release of the mouse on the window does.
    Private Shared Sub Mouse(action As String, button As MouseButtons, x As Integer, y As Integer)
        Dim raise = GetType(Control).GetMethod(action, BindingFlags.Instance Or BindingFlags.NonPublic)
        form.Invoke(Sub() raise.Invoke(form, New Object() {New MouseEventArgs(button, 1, x, y, 0)}))
    End Sub

    Private Shared Sub Click(button As MouseButtons, x As Integer, y As Integer)
        Mouse("OnMouseDown", button, x, y)
        Mouse("OnMouseUp", button, x, y)
        Settle()
    End Sub

    ' The colour on the screen at a point of the form's canvas.
    Private Shared Function Pixel(x As Integer, y As Integer) As Integer
        Dim at = CType(form.Invoke(Function() form.PointToScreen(New Point(x, y))), Point)
        Dim size = Screen.PrimaryScreen.Bounds.Size
        Using shot As New Bitmap(size.Width, size.Height), g = Graphics.FromImage(shot)
            g.CopyFromScreen(0, 0, 0, 0, size)
            Return shot.GetPixel(at.X, at.Y).ToArgb()
        End Using
    End Function

    Private Shared Function Brush() As Integer
        Return CType(form.Invoke(Function() Drawing_Tool.Module1.brush.Color), Color).ToArgb()
    End Function

    ' Clicks a menu item and answers the dialog or message box it opens from a timer started before.
    Private Shared Sub ClickAndAnswer(item As ToolStripItem, answer As Action(Of Form))
        form.Invoke(Sub()
                        Dim timer As New Timer With {.Interval = 200}
                        AddHandler timer.Tick, Sub()
                                                   Dim opened = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                                                   If opened Is Nothing Then Return
                                                   timer.Stop()
                                                   answer(opened)
                                               End Sub
                        timer.Start()
                        item.PerformClick()
                        timer.Dispose()
                    End Sub)
        Settle()
    End Sub

    ' Picks the swatch at a place of Mono's colour dialog, then presses the button named.
    Private Shared Function PickColour(swatch As Point, button As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim all = dialog.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)())
                   Dim pick = all.First(Function(c) c.GetType().Name = "SmallColorControl" AndAlso c.Location = swatch)
                   GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(pick, New Object() {EventArgs.Empty})
                   dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub LeftButtonDrawsDotsWhileHeld()
        Mouse("OnMouseDown", MouseButtons.Left, 40, 60)
        Mouse("OnMouseMove", MouseButtons.Left, 90, 60)
        Mouse("OnMouseUp", MouseButtons.Left, 90, 60)
        ' After the release a move over the first dot paints nothing, not even the background.
        Mouse("OnMouseMove", MouseButtons.None, 40, 60)
        Settle()
        Assert.Equal(Brush(), Pixel(47, 67))
        Assert.Equal(form.BackColor.ToArgb(), Pixel(36, 56))
        Assert.Equal(Brush(), Pixel(97, 67))
    End Sub

    <Fact>
    Public Sub OtherButtonErasesDot()
        Click(MouseButtons.Left, 40, 120)
        Assert.Equal(Brush(), Pixel(47, 127))
        Click(MouseButtons.Right, 40, 120)
        Assert.Equal(form.BackColor.ToArgb(), Pixel(47, 127))
    End Sub

    <Fact>
    Public Sub ChosenColourPaintsNextDotAndCancelKeepsIt()
        ClickAndAnswer(form.색상설정ToolStripMenuItem, PickColour(New Point(0, 38), "OK"))
        ClickAndAnswer(form.색상설정ToolStripMenuItem, PickColour(New Point(100, 84), "Cancel"))
        Click(MouseButtons.Left, 90, 180)
        Assert.Equal(Color.Red.ToArgb(), Pixel(97, 187))
    End Sub

    <Fact>
    Public Sub ClearWipesDots()
        Click(MouseButtons.Left, 150, 120)
        Assert.Equal(Brush(), Pixel(157, 127))
        form.Invoke(Sub() form.화면초기화ToolStripMenuItem.PerformClick())
        form.Invoke(Sub() form.Update())
        Settle()
        Assert.Equal(form.BackColor.ToArgb(), Pixel(157, 127))
    End Sub

    <Fact>
    Public Sub MakerItemsShowAddresses()
        Dim shown As New List(Of String)
        Dim read As Action(Of Form) = Sub(box)
                                          Dim texts = box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String))
                                          shown.Add(box.Text & ": " & String.Join(" ", texts.Select(Function(f) f.GetValue(box))))
                                          box.Close()
                                      End Sub
        ClickAndAnswer(form.제작자홈페이지ToolStripMenuItem, read)
        ClickAndAnswer(form.제작자이메일ToolStripMenuItem, read)
        Assert.Equal(2, shown.Count)
        Assert.Matches("^Drawing Tool: .*http://www\.homepage\.example/", shown(0))
        Assert.Matches("^Drawing Tool: .*maker@mail\.example", shown(1))
    End Sub
End Class
