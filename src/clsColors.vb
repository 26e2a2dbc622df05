Public Class clsColors
    ' Menu bar: a gradient from gray-blue to white.
    Public Shared clrHorBG_GrayBlue As Color = Color.FromArgb(255, 196, 211, 232)
    Public Shared clrHorBG_White As Color = Color.FromArgb(255, 248, 251, 255)
    ' Drop-down menus: the image margin, its dividing line, the background and the border.
    Public Shared clrImageMarginWhite As Color = Color.FromArgb(255, 252, 253, 255)
    Public Shared clrImageMarginBlue As Color = Color.FromArgb(255, 218, 229, 243)
    Public Shared clrImageMarginLine As Color = Color.FromArgb(255, 178, 193, 214)
    Public Shared clrSubmenuBG As Color = Color.FromArgb(255, 250, 252, 255)
    Public Shared clrMenuBorder As Color = Color.FromArgb(255, 134, 153, 181)
    ' Check marks and selected items.
    Public Shared clrToolstripBtn_Border As Color = Color.FromArgb(255, 98, 134, 186)
    Public Shared clrCheckBG As Color = Color.FromArgb(255, 226, 236, 250)
    Public Shared clrSelectedBG_Drop_Border As Color = Color.FromArgb(255, 120, 150, 194)
    Public Shared clrSelectedBG_White As Color = Color.FromArgb(255, 250, 252, 255)
    Public Shared clrSelectedBG_Header_Blue As Color = Color.FromArgb(255, 190, 215, 245)
    Public Shared clrSelectedBG_Blue As Color = Color.FromArgb(255, 205, 224, 248)
    Public Shared clrSelectedBG_Border As Color = Color.FromArgb(255, 150, 180, 222)
    Public Shared clrSelectedBG_Drop_Blue As Color = Color.FromArgb(255, 212, 226, 244)

    ''' <summary>
    ''' Draws the outline of a rectangle whose corners are quarter circles of the given radius.
    ''' </summary>
    Public Shared Sub DrawRoundedRectangle(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal radius As Integer, ByVal color As Color)
        Dim d As Integer = radius * 2
        Using path As New Drawing2D.GraphicsPath, borderPen As New Pen(color)
            path.AddArc(x, y, d, d, 180, 90)
            path.AddArc(x + width - d, y, d, d, 270, 90)
            path.AddArc(x + width - d, y + height - d, d, d, 0, 90)
            path.AddArc(x, y + height - d, d, d, 90, 90)
            path.CloseFigure()
            g.DrawPath(borderPen, path)
        End Using
    End Sub
End Class
