' Builds collages and shaped copies of pictures with GDI+, and inserts a framed picture into the
' host document. Each template method stretches its inputs through resizeImg to fixed tile sizes,
' then pastes them at fixed offsets onto a new blank canvas. In every template the tiles exactly
' cover the canvas without overlapping, so drawing order never changes the result. OvalImage,
' RoundCorners and AppendBorder each return a new bitmap and leave the input untouched. FramedIt
' works the other way: it draws onto the caller's picture, writes it to a temporary PNG, inserts
' that file at the current selection of the host application through Globals.ThisAddIn, then
' deletes the file. No state is kept between calls.
Imports System.Drawing.Drawing2D


Public Class functions
    'les fonctions de structure prêt à l'emploi
    Private Function resizeImg(ByVal Img As Bitmap, ByVal width As Integer, ByVal height As Integer) As Bitmap
        ' Stretches to exactly width by height and ignores the aspect ratio: a 1200x600 source
        ' sent to 400x400 shrinks three times horizontally and 1.5 times vertically. Templates
        ' rely on the exact size so that their tiles line up.
        Dim bm As New Bitmap(width, height)
        Dim g As Graphics = Graphics.FromImage(bm)
        ' Bicubic sampling keeps large reductions smooth; the quality mode has to be set before
        ' DrawImage to take effect.
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        g.DrawImage(Img, 0, 0, bm.Width, bm.Height)
        g.Dispose()
        Return bm
    End Function
    ''' <summary>
    ''' Shared, so it can be called without an instance, unlike the other effects. Pixels outside
    ''' the ellipse inscribed in the picture's bounds stay transparent on the new bitmap.
    ''' </summary>
    Public Shared Function OvalImage(ByVal img As Image) As Image
        Dim b As New Bitmap(img.Width, img.Height)

        Using gp As New GraphicsPath()
            gp.AddEllipse(0, 0, img.Width, img.Height)
            Using g As Graphics = Graphics.FromImage(b)
                ' The clip limits the following DrawImage to the ellipse, so only the inner part
                ' of the picture is copied.
                g.SetClip(gp)
                g.DrawImage(img, Point.Empty)
            End Using
        End Using
        Return b
    End Function
    Public Function RoundCorners(ByVal StartImage As Image, ByVal CornerRadius As Integer) As Image
        ' AddArc takes the bounding box of a full ellipse, whose side is the diameter, so the
        ' radius is doubled. A radius of 20 gives 40x40 boxes in the four corners.
        CornerRadius *= 2
        Dim RoundedImage As Image = New Bitmap(StartImage.Width, StartImage.Height)
        Dim g As Graphics = Graphics.FromImage(RoundedImage)
        ' Everything outside the filled path keeps this transparent color, which is what makes the
        ' cut corners see-through.
        g.Clear(Color.Transparent)
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' A texture brush anchored at the origin maps each canvas pixel to the same source pixel,
        ' so filling the path copies the image unscaled inside the rounded outline.
        Dim brush As New TextureBrush(StartImage)
        Dim gp As New GraphicsPath()
        ' The arcs go clockwise from top-left (starting at 180 degrees) through top-right,
        ' bottom-right and bottom-left; GraphicsPath joins consecutive arcs with straight lines,
        ' which form the four straight edges.
        gp.AddArc(0, 0, CornerRadius, CornerRadius, 180, 90)
        gp.AddArc(0 + RoundedImage.Width - CornerRadius, 0, CornerRadius, CornerRadius, 270, 90)
        gp.AddArc(0 + RoundedImage.Width - CornerRadius, 0 + RoundedImage.Height - CornerRadius, CornerRadius, CornerRadius, 0, 90)
        gp.AddArc(0, 0 + RoundedImage.Height - CornerRadius, CornerRadius,
    CornerRadius, 90, 90)
        g.FillPath(brush, gp)
        gp.Dispose()
        brush.Dispose()
        g.Dispose()
        Return RoundedImage
    End Function
    Public Function AppendBorder(ByVal original As Image, ByVal borderWidth As Integer) As Image
        Dim borderColor As Color = Color.Transparent
        Dim borderPen As Pen = New Pen(borderColor, borderWidth * 2)
        ' The canvas grows by twice the border on each axis: a 100x80 picture with a border of 10
        ' gives 120x100, with the picture placed at (10,10).
        Dim newSize As Size = New Size(original.Width + borderWidth * 2, original.Height + borderWidth * 2)
        Dim bitmap As Bitmap = New Bitmap(newSize.Width, newSize.Height)
        Dim g As Graphics = Graphics.FromImage(bitmap)
        g.DrawImage(original, New Point(borderWidth, borderWidth))
        ' The pen is fully transparent, so with the default blending this stroke leaves the margin
        ' as the new bitmap made it, transparent around the picture.
        g.DrawRectangle(borderPen, 0, 0, newSize.Width, newSize.Height)
        g.Dispose()
        borderPen.Dispose()
        Return bitmap
    End Function
    'Autre fonction
    'ce sont deux image de 400*400
    Public Function Template01(ByVal img1 As Image, ByVal img2 As Image) As Image
        ' 800x400 canvas with two 400x400 tiles side by side: img1 at x=0, img2 at x=400. New
        ' Bitmap(...) turns any Image into the Bitmap that resizeImg expects.
        Dim img(1) As Bitmap
        Dim end_img As New Bitmap(800, 400)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 400)
        img(1) = resizeImg(New Bitmap(img2), 400, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 400, 0)
        f.Dispose()

        Return end_img
    End Function
    'ce sont deux image de 400*400
    Public Function Template02(ByVal img1 As Image, ByVal img2 As Image) As Image
        ' 400x800 canvas with two 400x400 tiles stacked: img1 on top, img2 at y=400.
        Dim img(1) As Bitmap
        Dim end_img As New Bitmap(400, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 400)
        img(1) = resizeImg(New Bitmap(img2), 400, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 0, 400)
        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' 1000x800 canvas of full-height columns: img1 400 wide at x=0, img2 and img3 300 wide at
    ''' x=400 and x=700, so 400+300+300 fills the 1000 width.
    ''' </summary>
    Public Function Template03(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image) As Image
        Dim img(2) As Bitmap
        Dim end_img As New Bitmap(1000, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 800)
        img(1) = resizeImg(New Bitmap(img2), 300, 800)
        img(2) = resizeImg(New Bitmap(img3), 300, 800)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 400, 0)
        f.DrawImageUnscaled(img(2), 700, 0)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' Three full-width 800x300 bands on an 800x900 canvas, in argument order at y=0, 300 and 600.
    ''' </summary>
    Public Function Template04(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image) As Image
        Dim img(2) As Bitmap
        Dim end_img As New Bitmap(800, 900)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 800, 300)
        img(1) = resizeImg(New Bitmap(img2), 800, 300)
        img(2) = resizeImg(New Bitmap(img3), 800, 300)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 0, 300)
        f.DrawImageUnscaled(img(2), 0, 600)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' Three full-height 300x800 columns on a 900x800 canvas, in argument order at x=0, 300 and
    ''' 600.
    ''' </summary>
    Public Function Template05(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image) As Image
        Dim img(2) As Bitmap
        Dim end_img As New Bitmap(900, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 300, 800)
        img(1) = resizeImg(New Bitmap(img2), 300, 800)
        img(2) = resizeImg(New Bitmap(img3), 300, 800)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 300, 0)
        f.DrawImageUnscaled(img(2), 600, 0)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' img1 fills the left half as a 400x800 tile; img2 and img3 are 400x400 squares stacked in the
    ''' right half.
    ''' </summary>
    Public Function Template06(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image) As Image
        Dim img(2) As Bitmap
        Dim end_img As New Bitmap(800, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 800)
        img(1) = resizeImg(New Bitmap(img2), 400, 400)
        img(2) = resizeImg(New Bitmap(img3), 400, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 400, 0)
        f.DrawImageUnscaled(img(2), 400, 400)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' img1 and img2 form a top row of 400x400 squares; img3 spans the full 800 width of the bottom
    ''' half.
    ''' </summary>
    Public Function Template07(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image) As Image
        Dim img(2) As Bitmap
        Dim end_img As New Bitmap(800, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 400)
        img(1) = resizeImg(New Bitmap(img2), 400, 400)
        img(2) = resizeImg(New Bitmap(img3), 800, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 400, 0)
        f.DrawImageUnscaled(img(2), 0, 400)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' img1 spans the full width of the top half; img2 and img3 share the bottom row as 400x400
    ''' squares.
    ''' </summary>
    Public Function Template08(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image) As Image
        Dim img(2) As Bitmap
        Dim end_img As New Bitmap(800, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 800, 400)
        img(1) = resizeImg(New Bitmap(img2), 400, 400)
        img(2) = resizeImg(New Bitmap(img3), 400, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 0, 400)
        f.DrawImageUnscaled(img(2), 400, 400)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' Mirror of Template06: the tall img1 sits in the right half at x=400 while img2 and img3
    ''' stack on the left. It is drawn last, but the tiles do not overlap, so that has no effect.
    ''' </summary>
    Public Function Template09(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image) As Image
        Dim img(2) As Bitmap
        Dim end_img As New Bitmap(800, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 800)
        img(1) = resizeImg(New Bitmap(img2), 400, 400)
        img(2) = resizeImg(New Bitmap(img3), 400, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(1), 0, 0)
        f.DrawImageUnscaled(img(2), 0, 400)
        f.DrawImageUnscaled(img(0), 400, 0)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' A 2x2 grid of 400x400 squares filled row by row: img1 top-left, img2 top-right, img3
    ''' bottom-left, img4 bottom-right.
    ''' </summary>
    Public Function Template10(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(800, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 400)
        img(1) = resizeImg(New Bitmap(img2), 400, 400)
        img(2) = resizeImg(New Bitmap(img3), 400, 400)
        img(3) = resizeImg(New Bitmap(img4), 400, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 400, 0)
        f.DrawImageUnscaled(img(2), 0, 400)
        f.DrawImageUnscaled(img(3), 400, 400)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' On 900x800, img1 and img2 are full-height columns at x=0 and 300; img3 and img4 split the
    ''' third column at x=600 into two 300x400 tiles.
    ''' </summary>
    Public Function Template11(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(900, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 300, 800)
        img(1) = resizeImg(New Bitmap(img2), 300, 800)
        img(2) = resizeImg(New Bitmap(img3), 300, 400)
        img(3) = resizeImg(New Bitmap(img4), 300, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 300, 0)
        f.DrawImageUnscaled(img(2), 600, 0)
        f.DrawImageUnscaled(img(3), 600, 400)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' Left column holds img1 to img3 as 400x300 tiles at y=0, 300 and 600; img4 fills the whole
    ''' right column as a 400x900 tile.
    ''' </summary>
    Public Function Template12(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(800, 900)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 300)
        img(1) = resizeImg(New Bitmap(img2), 400, 300)
        img(2) = resizeImg(New Bitmap(img3), 400, 300)
        img(3) = resizeImg(New Bitmap(img4), 400, 900)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 0, 300)
        f.DrawImageUnscaled(img(2), 0, 600)
        f.DrawImageUnscaled(img(3), 400, 0)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' Mirror of Template12: img1 is the 400x900 left column and img2 to img4 stack on the right at
    ''' y=0, 300 and 600.
    ''' </summary>
    Public Function Template13(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(800, 900)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 900)
        img(1) = resizeImg(New Bitmap(img2), 400, 300)
        img(2) = resizeImg(New Bitmap(img3), 400, 300)
        img(3) = resizeImg(New Bitmap(img4), 400, 300)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 400, 0)
        f.DrawImageUnscaled(img(2), 400, 300)
        f.DrawImageUnscaled(img(3), 400, 600)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' On 900x800, img1 to img3 form a top row of 300x400 tiles at x=0, 300 and 600; img4 spans the
    ''' full 900 width of the bottom half.
    ''' </summary>
    Public Function Template14(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(900, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 300, 400)
        img(1) = resizeImg(New Bitmap(img2), 300, 400)
        img(2) = resizeImg(New Bitmap(img3), 300, 400)
        img(3) = resizeImg(New Bitmap(img4), 900, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 300, 0)
        f.DrawImageUnscaled(img(2), 600, 0)
        f.DrawImageUnscaled(img(3), 0, 400)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' Inverse of Template14: img1 spans the full top half and img2 to img4 form the bottom row of
    ''' 300x400 tiles.
    ''' </summary>
    Public Function Template15(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(900, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 900, 400)
        img(1) = resizeImg(New Bitmap(img2), 300, 400)
        img(2) = resizeImg(New Bitmap(img3), 300, 400)
        img(3) = resizeImg(New Bitmap(img4), 300, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 0, 400)
        f.DrawImageUnscaled(img(2), 300, 400)
        f.DrawImageUnscaled(img(3), 600, 400)

        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' img1 and img4 are full-height 300x800 columns at x=0 and x=600; img2 and img3 stack in the
    ''' middle column at y=0 and y=400.
    ''' </summary>
    Public Function Template16(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(900, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 300, 800)
        img(1) = resizeImg(New Bitmap(img2), 300, 400)
        img(2) = resizeImg(New Bitmap(img3), 300, 400)
        img(3) = resizeImg(New Bitmap(img4), 300, 800)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 300, 0)
        f.DrawImageUnscaled(img(2), 300, 400)
        f.DrawImageUnscaled(img(3), 600, 0)
        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' img1 fills the left half; the top-right quarter holds two 200x400 strips, img2 at x=400 and
    ''' img3 at x=600; img4 fills the bottom-right 400x400 quarter.
    ''' </summary>
    Public Function Template17(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(800, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 800)
        img(1) = resizeImg(New Bitmap(img2), 200, 400)
        img(2) = resizeImg(New Bitmap(img3), 200, 400)
        img(3) = resizeImg(New Bitmap(img4), 400, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 400, 0)
        f.DrawImageUnscaled(img(2), 600, 0)
        f.DrawImageUnscaled(img(3), 400, 400)
        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' On 900x800, img1 takes the top-left 600x400, img2 the full-height right column at x=600, and
    ''' img3 and img4 split the bottom-left into 300x400 tiles.
    ''' </summary>
    Public Function Template18(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(900, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 600, 400)
        img(1) = resizeImg(New Bitmap(img2), 300, 800)
        img(2) = resizeImg(New Bitmap(img3), 300, 400)
        img(3) = resizeImg(New Bitmap(img4), 300, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 600, 0)
        f.DrawImageUnscaled(img(2), 0, 400)
        f.DrawImageUnscaled(img(3), 300, 400)
        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' Two staggered rows on 900x800: the top row is img1 (300 wide) then img2 (600 wide), the
    ''' bottom row is img3 (600 wide) then img4 (300 wide).
    ''' </summary>
    Public Function Template19(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(900, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 300, 400)
        img(1) = resizeImg(New Bitmap(img2), 600, 400)
        img(2) = resizeImg(New Bitmap(img3), 600, 400)
        img(3) = resizeImg(New Bitmap(img4), 300, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 300, 0)
        f.DrawImageUnscaled(img(2), 0, 400)
        f.DrawImageUnscaled(img(3), 600, 400)
        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' On 800x900 the column splits are opposite: the left column is img1 400x600 over img3 400x300
    ''' at y=600, the right is img2 400x300 over img4 400x600 at y=300.
    ''' </summary>
    Public Function Template20(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(800, 900)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 600)
        img(1) = resizeImg(New Bitmap(img2), 400, 300)
        img(2) = resizeImg(New Bitmap(img3), 400, 300)
        img(3) = resizeImg(New Bitmap(img4), 400, 600)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 400, 0)
        f.DrawImageUnscaled(img(2), 0, 600)
        f.DrawImageUnscaled(img(3), 400, 300)
        f.Dispose()

        Return end_img
    End Function
    ''' <summary>
    ''' img1 is the top-left 400x400 square; img2 and img3 stack as 400x200 strips at the top right
    ''' (y=0 and y=200); img4 spans the full-width bottom half.
    ''' </summary>
    Public Function Template21(ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image) As Image
        Dim img(3) As Bitmap
        Dim end_img As New Bitmap(800, 800)
        Dim f As Graphics
        img(0) = resizeImg(New Bitmap(img1), 400, 400)
        img(1) = resizeImg(New Bitmap(img2), 400, 200)
        img(2) = resizeImg(New Bitmap(img3), 400, 200)
        img(3) = resizeImg(New Bitmap(img4), 800, 400)

        f = Graphics.FromImage(end_img)

        f.DrawImageUnscaled(img(0), 0, 0)
        f.DrawImageUnscaled(img(1), 400, 0)
        f.DrawImageUnscaled(img(2), 400, 200)
        f.DrawImageUnscaled(img(3), 0, 400)
        f.Dispose()

        Return end_img
    End Function
    'Fonction de mode de sauvegarde
    Public Sub FramedIt(ByVal framesource As Image, ByVal img As Image)
        Try
            ' The file name is fixed, so each call overwrites the same temporary file.
            Dim tmp = My.Computer.FileSystem.SpecialDirectories.Temp & "\nkkinf.png"
            ' The frame is scaled to the picture's exact size; the scaled copy is released at End
            ' Using, after it has been drawn.
            Using x As Bitmap = New Bitmap(framesource, img.Width, img.Height)

                x.MakeTransparent()
                ' The frame is drawn onto the caller's picture itself. Graphics.FromImage throws
                ' for a picture in an indexed pixel format. That error ends in the message box
                ' below and nothing is inserted.
                Dim g As Graphics = Graphics.FromImage(img)
                g.DrawImage(x, 0, 0, img.Width, img.Height)
                g.Dispose()

            End Using
            ' PNG keeps any transparency that the frame brings in. The file must exist before
            ' AddPicture reads it, so the save comes first and the delete comes last.
            img.Save(tmp, System.Drawing.Imaging.ImageFormat.Png)
            ' Inserts the picture inline at the host application's current selection. If this
            ' throws, the delete below is skipped and the temporary file stays on disk.
            Globals.ThisAddIn.Application.Selection.InlineShapes.AddPicture(tmp)
            System.IO.File.Delete(tmp)
        Catch w As Exception
            ' Every failure, from drawing, saving, inserting or deleting, is reported only in a
            ' message box and is not passed on to the caller.
            MsgBox(w.Message)
        End Try
    End Sub


End Class
