' Stand-in for the author's separate drawing library (not served): the members SelteVan's chart
' code calls, each drawing with GDI+ on the Bitmap it is given.

''' <summary>
''' Draws on a chart bitmap. VALRILINCurrentX/Y hold the current point: DrawPoint and DrawLineTo
''' move it, and DrawLineTo draws from it.
''' </summary>
Public Class drawGraphics

    Public Property VALRILINCurrentX As Integer
    Public Property VALRILINCurrentY As Integer

    Private Shared Function NewPen(colour As Color, width As Integer, dash As DashStyle) As Pen
        Return New Pen(colour, width) With {.DashStyle = dash}
    End Function

    Public Sub VALRILINFillRectangle(bmp As Bitmap, x As Integer, y As Integer, width As Integer, height As Integer, colour As Color)
        Using g As Graphics = Graphics.FromImage(bmp), brush As New SolidBrush(colour)
            g.FillRectangle(brush, x, y, width, height)
        End Using
    End Sub

    Public Sub VALRILINEmptyRectangle(bmp As Bitmap, x As Integer, y As Integer, width As Integer, height As Integer, colour As Color, penWidth As Integer)
        Using g As Graphics = Graphics.FromImage(bmp), pen As Pen = NewPen(colour, penWidth, DashStyle.Solid)
            g.DrawRectangle(pen, x, y, width, height)
        End Using
    End Sub

    Public Sub VALRILINPrintText(bmp As Bitmap, text As String, x As Integer, y As Integer, colour As Color, font As Font)
        Using g As Graphics = Graphics.FromImage(bmp), brush As New SolidBrush(colour)
            g.DrawString(text, font, brush, x, y)
        End Using
    End Sub

    Public Sub VALRILINDrawPoint(bmp As Bitmap, x As Integer, y As Integer, colour As Color)
        If x >= 0 AndAlso y >= 0 AndAlso x < bmp.Width AndAlso y < bmp.Height Then bmp.SetPixel(x, y, colour)
        VALRILINCurrentX = x
        VALRILINCurrentY = y
    End Sub

    Public Sub VALRILINDrawLineTo(bmp As Bitmap, x As Integer, y As Integer, colour As Color, width As Integer, dash As DashStyle)
        VALRILINDrawLine(bmp, VALRILINCurrentX, VALRILINCurrentY, x, y, colour, width, dash)
        VALRILINCurrentX = x
        VALRILINCurrentY = y
    End Sub

    Public Sub VALRILINDrawLine(bmp As Bitmap, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer, colour As Color, width As Integer, dash As DashStyle)
        Using g As Graphics = Graphics.FromImage(bmp), pen As Pen = NewPen(colour, width, dash)
            g.DrawLine(pen, x1, y1, x2, y2)
        End Using
    End Sub

End Class
