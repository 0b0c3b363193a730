Imports mirezo

''' <summary>
''' Checks the picture effects of functions on solid-colour inputs: an opaque colour or alpha 0 at
''' chosen pixels shows where each effect kept or cleared the picture.
''' </summary>
Public Class FunctionsTests
    ''' <summary>
    ''' RoundCorners, AppendBorder and the templates are called on this instance; OvalImage is
    ''' called on the type.
    ''' </summary>
    Private ReadOnly effects As New functions

    ''' <summary>
    ''' New Bitmap(width, height) is 32 bpp ARGB and Clear fills every pixel with the colour, so
    ''' each input is fully opaque and any alpha-0 pixel in a result was cleared by the effect.
    ''' </summary>
    Friend Shared Function Solid(ByVal colour As Color, ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim picture As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(picture)
            g.Clear(colour)
        End Using
        Return picture
    End Function

    ''' <summary>
    ''' The effects must return Bitmap instances; any other Image makes this cast throw.
    ''' </summary>
    Private Shared Function Pixel(ByVal picture As Image, ByVal x As Integer, ByVal y As Integer) As Color
        Return DirectCast(picture, Bitmap).GetPixel(x, y)
    End Function

    <Fact>
    Public Sub OvalImage_KeepsTheEllipseAndClearsTheCorners()
        ' (1,1) lies outside the 100×60 ellipse, since (49/50)² + (29/30)² ≈ 0.96 + 0.93 > 1,
        ' while (5,30) is on the long axis 45 pixels from the centre, inside the 50-pixel
        ' half-width.
        Dim oval As Image = functions.OvalImage(Solid(Color.Red, 100, 60))
        Assert.Equal(New Size(100, 60), oval.Size)
        Assert.Equal(0, Pixel(oval, 1, 1).A)
        Assert.Equal(0, Pixel(oval, 98, 58).A)
        Assert.Equal(Color.Red.ToArgb(), Pixel(oval, 50, 30).ToArgb())
        Assert.Equal(Color.Red.ToArgb(), Pixel(oval, 5, 30).ToArgb())
    End Sub

    <Fact>
    Public Sub RoundCorners_ClearsEachCornerWithinTheRadius()
        Dim rounded As Image = effects.RoundCorners(Solid(Color.Blue, 100, 80), 20)
        Assert.Equal(New Size(100, 80), rounded.Size)
        ' (1,1) is 19 pixels from the top-left arc's centre (20,20) on both axes, about 26.9 away
        ' and outside the radius; the other three corners mirror it, while (50,1) and (1,40) lie
        ' on straight edges between arcs and stay blue.
        For Each corner As Point In {New Point(1, 1), New Point(98, 1), New Point(98, 78), New Point(1, 78)}
            Assert.Equal(0, Pixel(rounded, corner.X, corner.Y).A)
        Next
        Assert.Equal(Color.Blue.ToArgb(), Pixel(rounded, 50, 40).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), Pixel(rounded, 50, 1).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), Pixel(rounded, 1, 40).ToArgb())
    End Sub

    <Fact>
    Public Sub AppendBorder_AddsATransparentMarginOnEverySide()
        Dim bordered As Image = effects.AppendBorder(Solid(Color.Green, 100, 80), 5)
        ' The margin is added to each side: 100 + 2×5 = 110 by 80 + 2×5 = 90.
        Assert.Equal(New Size(110, 90), bordered.Size)
        For Each margin As Point In {New Point(2, 45), New Point(107, 45), New Point(55, 2), New Point(55, 87)}
            Assert.Equal(0, Pixel(bordered, margin.X, margin.Y).A)
        Next
        ' The picture starts at offset (5,5), so its first pixel lands there and its last,
        ' (99,79), lands at (104,84).
        Assert.Equal(Color.Green.ToArgb(), Pixel(bordered, 5, 5).ToArgb())
        Assert.Equal(Color.Green.ToArgb(), Pixel(bordered, 104, 84).ToArgb())
    End Sub

    ''' <summary>
    ''' Input i goes to the template's parameter i and must appear in row i of its tiles; four
    ''' colours cover the largest template.
    ''' </summary>
    Private Shared ReadOnly Inputs As Color() = {Color.Red, Color.Lime, Color.Blue, Color.Yellow}

    ''' <summary>Each template's canvas and, for each input in order, the tile it fills (x, y, width, height).</summary>
    Public Shared ReadOnly Iterator Property Layouts As IEnumerable(Of Object())
        Get
            Yield {"Template01", 800, 400, New Integer(,) {{0, 0, 400, 400}, {400, 0, 400, 400}}}
            Yield {"Template02", 400, 800, New Integer(,) {{0, 0, 400, 400}, {0, 400, 400, 400}}}
            Yield {"Template03", 1000, 800, New Integer(,) {{0, 0, 400, 800}, {400, 0, 300, 800}, {700, 0, 300, 800}}}
            Yield {"Template04", 800, 900, New Integer(,) {{0, 0, 800, 300}, {0, 300, 800, 300}, {0, 600, 800, 300}}}
            Yield {"Template05", 900, 800, New Integer(,) {{0, 0, 300, 800}, {300, 0, 300, 800}, {600, 0, 300, 800}}}
            Yield {"Template06", 800, 800, New Integer(,) {{0, 0, 400, 800}, {400, 0, 400, 400}, {400, 400, 400, 400}}}
            Yield {"Template07", 800, 800, New Integer(,) {{0, 0, 400, 400}, {400, 0, 400, 400}, {0, 400, 800, 400}}}
            Yield {"Template08", 800, 800, New Integer(,) {{0, 0, 800, 400}, {0, 400, 400, 400}, {400, 400, 400, 400}}}
            Yield {"Template09", 800, 800, New Integer(,) {{400, 0, 400, 800}, {0, 0, 400, 400}, {0, 400, 400, 400}}}
            Yield {"Template10", 800, 800, New Integer(,) {{0, 0, 400, 400}, {400, 0, 400, 400}, {0, 400, 400, 400}, {400, 400, 400, 400}}}
            Yield {"Template11", 900, 800, New Integer(,) {{0, 0, 300, 800}, {300, 0, 300, 800}, {600, 0, 300, 400}, {600, 400, 300, 400}}}
            Yield {"Template12", 800, 900, New Integer(,) {{0, 0, 400, 300}, {0, 300, 400, 300}, {0, 600, 400, 300}, {400, 0, 400, 900}}}
            Yield {"Template13", 800, 900, New Integer(,) {{0, 0, 400, 900}, {400, 0, 400, 300}, {400, 300, 400, 300}, {400, 600, 400, 300}}}
            Yield {"Template14", 900, 800, New Integer(,) {{0, 0, 300, 400}, {300, 0, 300, 400}, {600, 0, 300, 400}, {0, 400, 900, 400}}}
            Yield {"Template15", 900, 800, New Integer(,) {{0, 0, 900, 400}, {0, 400, 300, 400}, {300, 400, 300, 400}, {600, 400, 300, 400}}}
            Yield {"Template16", 900, 800, New Integer(,) {{0, 0, 300, 800}, {300, 0, 300, 400}, {300, 400, 300, 400}, {600, 0, 300, 800}}}
            Yield {"Template17", 800, 800, New Integer(,) {{0, 0, 400, 800}, {400, 0, 200, 400}, {600, 0, 200, 400}, {400, 400, 400, 400}}}
            Yield {"Template18", 900, 800, New Integer(,) {{0, 0, 600, 400}, {600, 0, 300, 800}, {0, 400, 300, 400}, {300, 400, 300, 400}}}
            Yield {"Template19", 900, 800, New Integer(,) {{0, 0, 300, 400}, {300, 0, 600, 400}, {0, 400, 600, 400}, {600, 400, 300, 400}}}
            Yield {"Template20", 800, 900, New Integer(,) {{0, 0, 400, 600}, {400, 0, 400, 300}, {0, 600, 400, 300}, {400, 300, 400, 600}}}
            Yield {"Template21", 800, 800, New Integer(,) {{0, 0, 400, 400}, {400, 0, 400, 200}, {400, 200, 400, 200}, {0, 400, 800, 400}}}
        End Get
    End Property

    <Theory>
    <MemberData(NameOf(Layouts))>
    Public Sub Template_FillsItsCanvasWithEachInputInItsTile(ByVal template As String, ByVal width As Integer, ByVal height As Integer, ByVal tiles As Integer(,))
        Dim count As Integer = tiles.GetLength(0)
        ' Inputs are 60×40, smaller than every tile, so the checked pixels hold an input's colour
        ' only if the template scales its picture up to the tile.
        Dim pictures As Object() = Inputs.Take(count).Select(Function(c) CObj(Solid(c, 60, 40))).ToArray()
        ' The template method is looked up by name and given one picture per tile, so it must take
        ' exactly that many parameters; a missing name gives Nothing from GetMethod and a
        ' NullReferenceException on Invoke.
        Dim collage As Image = GetType(functions).GetMethod(template).Invoke(effects, pictures)
        Assert.Equal(New Size(width, height), collage.Size)
        For i As Integer = 0 To count - 1
            ' The centre and points just inside each corner of the tile show that input.
            Dim x As Integer = tiles(i, 0), y As Integer = tiles(i, 1), w As Integer = tiles(i, 2), h As Integer = tiles(i, 3)
            ' Checks the centre and the pixels 10 in from the tile's first and last pixels; for
            ' Template03's second tile (400,0,300,800) these are (550,400), (410,10) and
            ' (689,789).
            For Each p As Point In {New Point(x + w \ 2, y + h \ 2), New Point(x + 10, y + 10), New Point(x + w - 11, y + h - 11)}
                ' Assert.True with a message names the template and the 1-based input that failed.
                Assert.True(Inputs(i).ToArgb() = Pixel(collage, p.X, p.Y).ToArgb(), template & ": input " & (i + 1) & " not at " & p.ToString())
            Next
        Next
    End Sub
End Class
