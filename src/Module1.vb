''' <summary>
''' Drawing surface, current brush and held-button flag shared by Form1's handlers.
''' </summary>
Module Module1
    Public rect
    Public graphic As Graphics = Form1.CreateGraphics()
    Public brush As SolidBrush = New SolidBrush(Color.Black)
    Public painting As Boolean = False
End Module
