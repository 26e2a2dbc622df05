''' <summary>
''' Paints WinForms menus and tool strips with black text, a horizontal gradient strip background, a
''' gradient image margin with a two-pixel divider, a bordered submenu, framed check marks, two-tone
''' separators and gradient highlights for selected or open items. All colours come from clsColors
''' fields, and rounded outlines come from clsColors.DrawRoundedRectangle. Nearly every override
''' calls the base renderer first and then paints over its output, disposing each brush and pen it
''' creates. The arrow override is the exception: it changes the arrow colour before calling the
''' base.
''' </summary>
Public Class clsMenuRenderer
    Inherits ToolStripRenderer


    Protected Overrides Sub InitializeItem(ByVal item As System.Windows.Forms.ToolStripItem)
        MyBase.InitializeItem(item)
        item.ForeColor = Color.Black
    End Sub
    Protected Overrides Sub Initialize(ByVal toolStrip As System.Windows.Forms.ToolStrip)
        MyBase.Initialize(toolStrip)
        toolStrip.ForeColor = Color.Black
    End Sub
    Protected Overrides Sub OnRenderToolStripBackground(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
        MyBase.OnRenderToolStripBackground(e)
        ' The gradient runs from gray-blue at the left edge to white at the right and covers the
        ' whole affected area, so the base background painted just before is hidden.
        Dim mainBackgroundBrush As New Drawing2D.LinearGradientBrush(e.AffectedBounds, clsColors.clrHorBG_GrayBlue, clsColors.clrHorBG_White, Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(mainBackgroundBrush, e.AffectedBounds)
        mainBackgroundBrush.Dispose()
    End Sub
    Protected Overrides Sub OnRenderImageMargin(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
        MyBase.OnRenderImageMargin(e)
        Dim imageMarginBrush As New Drawing2D.LinearGradientBrush(e.AffectedBounds, clsColors.clrImageMarginWhite, clsColors.clrImageMarginBlue, Drawing2D.LinearGradientMode.Horizontal)
        Dim lineBrush_Dark As New SolidBrush(clsColors.clrImageMarginLine)
        Dim lineBrush_White As New SolidBrush(System.Drawing.Color.White)

        ' The x position equals the margin width. A 24-pixel margin puts the dark line at x=24 and
        ' the white line at x=25, each one pixel wide and starting 2 pixels down.
        Dim lineBounds_Dark As New Rectangle(e.AffectedBounds.Width, 2, 1, e.AffectedBounds.Height)
        Dim lineBounds_White As New Rectangle(e.AffectedBounds.Width + 1, 2, 1, e.AffectedBounds.Height)

        Dim submenuBGBrush As New SolidBrush(clsColors.clrSubmenuBG)
        Dim submenuBGBounds As New Rectangle(0, 0, e.ToolStrip.Width, e.ToolStrip.Height)
        Dim submenuBorderPen As New Pen(clsColors.clrMenuBorder)
        ' The width and height are reduced because DrawRectangle covers one pixel more than its
        ' size. A 150x200 strip gives an outline from (0,1) to (149,199), inside the strip.
        Dim submenuBorderBounds As New Rectangle(0, 1, e.ToolStrip.Width - 1, e.ToolStrip.Height - 2)

        ' The order matters: the submenu background goes first, then the margin and divider lines
        ' over it, and the border last so nothing covers it.
        e.Graphics.FillRectangle(submenuBGBrush, submenuBGBounds) 'Submenu background
        e.Graphics.FillRectangle(imageMarginBrush, e.AffectedBounds)

        e.Graphics.FillRectangle(lineBrush_Dark, lineBounds_Dark)
        e.Graphics.FillRectangle(lineBrush_White, lineBounds_White)

        e.Graphics.DrawRectangle(submenuBorderPen, submenuBorderBounds)
        submenuBorderPen.Dispose()
        submenuBGBrush.Dispose()
        lineBrush_White.Dispose()
        lineBrush_Dark.Dispose()
        imageMarginBrush.Dispose()
    End Sub
    Protected Overrides Sub OnRenderItemCheck(ByVal e As System.Windows.Forms.ToolStripItemImageRenderEventArgs)
        MyBase.OnRenderItemCheck(e)

        ' Both branches draw a 20x20 square with an 18x18 inner square inset by one pixel, and
        ' only the frame colour differs. The check image goes at (5,3), one pixel inside the inner
        ' square.
        If e.Item.Selected Then
            Dim imageBGBounds As New Rectangle(3, 1, 20, 20)
            Dim imageInnerBounds As New Rectangle(4, 2, 18, 18)
            Dim imageBGBrush As New SolidBrush(clsColors.clrToolstripBtn_Border)
            Dim imageInnerBrush As New SolidBrush(clsColors.clrCheckBG)
            e.Graphics.FillRectangle(imageBGBrush, imageBGBounds)
            e.Graphics.FillRectangle(imageInnerBrush, imageInnerBounds)
            e.Graphics.DrawImage(e.Image, New Point(5, 3))
            imageInnerBrush.Dispose()
            imageBGBrush.Dispose()
        Else
            Dim imageBGBounds As New Rectangle(3, 1, 20, 20)
            Dim imageInnerBounds As New Rectangle(4, 2, 18, 18)
            Dim imageBGBrush As New SolidBrush(clsColors.clrSelectedBG_Drop_Border)
            Dim imageInnerBrush As New SolidBrush(clsColors.clrCheckBG)
            e.Graphics.FillRectangle(imageBGBrush, imageBGBounds)
            e.Graphics.FillRectangle(imageInnerBrush, imageInnerBounds)
            e.Graphics.DrawImage(e.Image, New Point(5, 3))
            imageInnerBrush.Dispose()
            imageBGBrush.Dispose()
        End If
    End Sub
    Protected Overrides Sub OnRenderSeparator(ByVal e As System.Windows.Forms.ToolStripSeparatorRenderEventArgs)
        MyBase.OnRenderSeparator(e)

        Dim lineTopBrush As New SolidBrush(clsColors.clrImageMarginLine)
        Dim lineBottomBrush As New SolidBrush(System.Drawing.Color.White)

        ' The lines start at x=32 and run to the item's right edge. A 180-wide item gives two
        ' 148-pixel lines on rows 3 and 4.
        Dim lineTopBounds As New Rectangle(32, 3, e.Item.Width - 32, 1)
        Dim lineBottomBounds As New Rectangle(32, 4, e.Item.Width - 32, 1)


        e.Graphics.FillRectangle(lineTopBrush, lineTopBounds)
        e.Graphics.FillRectangle(lineBottomBrush, lineBottomBounds)
        lineBottomBrush.Dispose()
        lineTopBrush.Dispose()
    End Sub
    Protected Overrides Sub OnRenderArrow(ByVal e As System.Windows.Forms.ToolStripArrowRenderEventArgs)
        ' The colour is set before the base call because the base draws the arrow with
        ' e.ArrowColor.
        e.ArrowColor = Color.Black
        MyBase.OnRenderArrow(e)
    End Sub
    Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
        MyBase.OnRenderMenuItemBackground(e)
        ' Disabled items get only the base painting. For enabled items, the two selection styles
        ' exclude each other, but the open-drop-down check below is separate, so a selected
        ' top-level item with its drop-down open is repainted in the drop style.
        If e.Item.Enabled = True Then
            If e.Item.IsOnDropDown = False AndAlso e.Item.Selected = True Then
                ' A 60x22 item gives a 54x18 fill at (3,2). The coloured outline sits one pixel
                ' outside it and the white outline two pixels outside.
                Dim glassBounds As New Rectangle(3, 2, e.Item.Width - 6, e.Item.Height - 4)
                Dim glassBrush As New Drawing2D.LinearGradientBrush(glassBounds, clsColors.clrSelectedBG_White, clsColors.clrSelectedBG_Header_Blue, Drawing2D.LinearGradientMode.Vertical)

                e.Graphics.FillRectangle(glassBrush, glassBounds)
                clsColors.DrawRoundedRectangle(e.Graphics, glassBounds.Left - 1, glassBounds.Top - 1, glassBounds.Width, glassBounds.Height + 1, 4, clsColors.clrToolstripBtn_Border)
                clsColors.DrawRoundedRectangle(e.Graphics, glassBounds.Left - 2, glassBounds.Top - 2, glassBounds.Width + 2, glassBounds.Height + 3, 4, System.Drawing.Color.White)
                e.Item.ForeColor = Color.Black
                glassBrush.Dispose()
            ElseIf e.Item.IsOnDropDown = True AndAlso e.Item.Selected = True Then
                ' Drop-down items are inset to x=4 and get one outline with corner radius 6.
                Dim glassBounds As New Rectangle(4, 2, e.Item.Width - 6, e.Item.Height - 4)
                Dim glassBrush As New Drawing2D.LinearGradientBrush(glassBounds, clsColors.clrSelectedBG_White, clsColors.clrSelectedBG_Blue, Drawing2D.LinearGradientMode.Vertical)

                e.Graphics.FillRectangle(glassBrush, glassBounds)
                clsColors.DrawRoundedRectangle(e.Graphics, glassBounds.Left - 1, glassBounds.Top - 1, glassBounds.Width, glassBounds.Height + 1, 6, clsColors.clrSelectedBG_Border)
                e.Item.ForeColor = Color.Black
                glassBrush.Dispose()
            End If
            ' The item must be a ToolStripMenuItem, because CType throws for any other item type.
            If CType(e.Item, ToolStripMenuItem).DropDown.Visible = True AndAlso e.Item.IsOnDropDown = False Then
                Dim glassBounds As New Rectangle(3, 2, e.Item.Width - 6, e.Item.Height - 4)
                Dim glassBrush As New Drawing2D.LinearGradientBrush(glassBounds, Color.White, clsColors.clrSelectedBG_Drop_Blue, Drawing2D.LinearGradientMode.Vertical)

                e.Graphics.FillRectangle(glassBrush, glassBounds)
                clsColors.DrawRoundedRectangle(e.Graphics, glassBounds.Left - 1, glassBounds.Top - 1, glassBounds.Width, glassBounds.Height + 1, 4, clsColors.clrSelectedBG_Drop_Border)
                clsColors.DrawRoundedRectangle(e.Graphics, glassBounds.Left - 2, glassBounds.Top - 2, glassBounds.Width + 2, glassBounds.Height + 3, 4, System.Drawing.Color.White)
                e.Item.ForeColor = Color.Black
                glassBrush.Dispose()
            End If
        End If
    End Sub
End Class
