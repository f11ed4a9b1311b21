''' <summary>
''' Paints on the form with the mouse. A press stamps a 15-pixel circle, and each move stamps
''' another while Module1's painting flag stays set from MouseDown to MouseUp, so a stroke is a
''' chain of dots. The left button uses the shared brush, and any other button paints the back
''' colour to erase. Dots go straight onto the shared Graphics, so a repaint does not keep them.
''' </summary>
Public Class Form1

    Private Sub 제작자이메일ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 제작자이메일ToolStripMenuItem.Click
        MessageBox.Show("maker@mail.example", "Drawing Tool")
    End Sub

    Private Sub 제작자홈페이지ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 제작자홈페이지ToolStripMenuItem.Click
        MessageBox.Show("http://www.homepage.example/", "Drawing Tool")
    End Sub

    Private Sub 색상설정ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 색상설정ToolStripMenuItem.Click
        ' On Cancel the brush keeps its colour: Mono's dialog changes its Color even then.
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            brush.Dispose()
            ' The old brush is disposed first because Module1 holds the one shared brush used for
            ' every left-button dot.
            brush = New SolidBrush(ColorDialog1.Color)
        End If
    End Sub

    Private Sub 화면초기화ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 화면초기화ToolStripMenuItem.Click
        ' Invalidate makes the form repaint its background, and the dots were never stored, so
        ' they are cleared.
        Invalidate()
    End Sub

    Private Sub Form1_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown

        '검은색
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The cursor point is the top-left of the 15×15 box, so a click at (100, 50) fills a
            ' circle centred near (107, 57).
            rect = New Rectangle(e.X, e.Y, 15, 15)
            graphic.FillEllipse(brush, rect)
            '흰색
        Else
            Dim backColorBrush As SolidBrush = New SolidBrush(Me.BackColor)
            rect = New Rectangle(e.X, e.Y, 15, 15)
            graphic.FillEllipse(backColorBrush, rect)
            backColorBrush.Dispose()
        End If
        painting = True

    End Sub

    Private Sub Form1_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        painting = False
    End Sub

    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If painting = True Then
            '검은색
            If e.Button = Windows.Forms.MouseButtons.Left Then
                rect = New Rectangle(e.X, e.Y, 15, 15)
                graphic.FillEllipse(brush, rect)
                '흰색
            Else
                Dim backColorBrush As SolidBrush = New SolidBrush(Me.BackColor)
                rect = New Rectangle(e.X, e.Y, 15, 15)
                graphic.FillEllipse(backColorBrush, rect)
                backColorBrush.Dispose()
            End If
        End If
    End Sub
End Class
