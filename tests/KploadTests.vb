''' <summary>
''' Exercises the pattern side of the form: boxes txtData01 to txtData16 in grpKPLOAD hold one word
''' per row of a 16x16 pattern, which btnPatternDraw paints into picPattern with set bits white and
''' the rest black. The tests type through Enter and Key and queue file names for the base class's
''' dialog timer. They cover loading and saving the sixteen values and saving the drawn pattern as
''' PNG. In each word the low byte fills the left eight pixels and the high byte the right eight,
''' bit 7 leftmost in each half.
''' </summary>
Public Class KploadTests
    Inherits FormTest

    ''' <summary>
    ''' The strings "1" to "16", one per box.
    ''' </summary>
    Private ReadOnly Numbers() As String = Enumerable.Range(1, 16).Select(Function(n) n.ToString()).ToArray()

    Private Function Box(ByVal n As Integer) As TextBox
        ' Boxes are found by control name, so 1 gives txtData01.
        Return DirectCast(F.grpKPLOAD.Controls("txtData" + n.ToString("00")), TextBox)
    End Function

    Private Function Boxes() As String()
        Return Enumerable.Range(1, 16).Select(Function(n) Box(n).Text).ToArray()
    End Function

    ''' <summary>Types the 16 values, pressing Enter after each, and draws them.</summary>
    Private Sub Draw(ByVal ParamArray values() As String)
        For n As Integer = 1 To 16
            Enter(Box(n), values(n - 1))
        Next
        F.btnPatternDraw.PerformClick()
    End Sub

    ''' <summary>The pixels of the 16x16 pattern in the given colour.</summary>
    Private Function Lit(ByVal colour As Color) As Point()
        ' Scans row by row, so matching points come ordered by y, then x.
        Return (From y In Enumerable.Range(0, 16) From x In Enumerable.Range(0, 16)
                Where Pixel(F.picPattern, x, y) = colour.ToArgb() Select New Point(x, y)).ToArray()
    End Function

    <Fact>
    Sub EnterMovesToTheNextBoxThenToTheDrawButton()
        Box(1).Focus()
        ' Enter on an empty box keeps the focus there; a value moves it to the next box, and the
        ' last box moves it to the draw button.
        Enter(Box(1), "")
        Assert.True(Box(1).Focused)
        Enter(Box(1), "1")
        Assert.True(Box(2).Focused)
        Enter(Box(16), "1")
        Assert.True(F.btnPatternDraw.Focused)
        ' In decimal, letters and spaces are dropped; in hex, A passes and the minus sign is
        ' dropped.
        Assert.True(Key(Box(3), "A"c))
        Assert.True(Key(Box(3), " "c))
        F.radHexaDecimal.Checked = True
        Assert.False(Key(Box(3), "A"c))
        Assert.True(Key(Box(3), "-"c))
    End Sub

    <Fact>
    Sub DataLoadFillsTheBoxes()
        IO.File.WriteAllLines(Path("a.kpl"), Numbers)
        Files.Enqueue(Path("a.kpl"))
        F.btnPatternDataLoad.PerformClick()
        Assert.Equal(Numbers, Boxes())
        F.radHexaDecimal.Checked = True
        IO.File.WriteAllLines(Path("b.kpl"), Enumerable.Repeat("8000", 16))
        Files.Enqueue(Path("b.kpl"))
        F.btnPatternDataLoad.PerformClick()
        ' In hex mode the loaded values appear in the boxes as written.
        Assert.Equal(Enumerable.Repeat("8000", 16), Boxes())
    End Sub

    <Fact>
    Sub DataLoadStartsTheImageListAfresh()
        Enter(F.txtData, "8", "1", "255")
        IO.File.WriteAllLines(Path("a.kpl"), Numbers)
        Files.Enqueue(Path("a.kpl"))
        ' After a pattern load, the next 8 and 1 in txtData are taken as a new size: the earlier
        ' 8, 1, 255 are gone and no message is shown.
        F.btnPatternDataLoad.PerformClick()
        Enter(F.txtData, "8", "1", "0", "255")
        Assert.Equal({"8", "1", "0", "255"}, F.lstData.Items.Cast(Of String))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Sub DataLoadDropsTheFirstTwoOf18AndWarnsOnOtherCounts()
        IO.File.WriteAllLines(Path("a.kpl"), {"16", "16"}.Concat(Numbers))
        Files.Enqueue(Path("a.kpl"))
        ' With 18 lines the first two, a 16 by 16 size here, are dropped. With 17 lines a warning
        ' is shown and the boxes keep their values.
        F.btnPatternDataLoad.PerformClick()
        Assert.Equal(Numbers, Boxes())
        IO.File.WriteAllLines(Path("b.kpl"), {"9"}.Concat(Numbers))
        Files.Enqueue(Path("b.kpl"))
        F.btnPatternDataLoad.PerformClick()
        Assert.Equal(Numbers, Boxes())
        Assert.Equal({"データ数が異常です！"}, Messages)
    End Sub

    <Fact>
    Sub DataSaveWritesTheBoxesOneALine()
        For n As Integer = 1 To 16
            Box(n).Text = Numbers(n - 1)
        Next
        Files.Enqueue(Path("a.kpl"))
        ' Each box becomes one line, in box order.
        F.btnPatternDataSave.PerformClick()
        Assert.Equal(Numbers, IO.File.ReadAllLines(Path("a.kpl")))
    End Sub

    <Fact>
    Sub PatternDrawPutsTheLowByteLeftWithBit7Leftmost()
        F.radHexaDecimal.Checked = True
        ' Hex 80 is the low byte with bit 7 set, so row 0 lights x=0; hex 100 is high byte 01, bit
        ' 0 of the right half, so row 1 lights x=15.
        Draw({"80", "100"}.Concat(Enumerable.Repeat("0", 14)).ToArray())
        Assert.Equal({New Point(0, 0), New Point(15, 1)}, Lit(Color.White))
    End Sub

    <Fact>
    Sub PatternDrawShowsOnlyTheNewValuesAndStopsAtAnEmptyBox()
        Draw(Enumerable.Repeat("65535", 16).ToArray())
        ' The second draw replaces the first: 1 is bit 0 of row 0's low byte, lighting pixel 7,
        ' and the other 255 pixels are black.
        Draw({"1"}.Concat(Enumerable.Repeat("0", 15)).ToArray())
        Assert.Equal({New Point(7, 0)}, Lit(Color.White))
        Assert.Equal(255, Lit(Color.Black).Length)
        ' With box 2 empty, the draw shows a message and the pattern stays as last drawn.
        Box(2).Text = ""
        F.btnPatternDraw.PerformClick()
        Assert.Single(Messages)
        Assert.Equal({New Point(7, 0)}, Lit(Color.White))
    End Sub

    <Fact>
    Sub PatternSaveWritesTheDrawnPatternAsPng()
        ' A data file with no extension gives the suggested name; a name typed without one
        ' gets .png, even after a data save.
        IO.File.WriteAllLines(Path("pat"), Numbers)
        Files.Enqueue(Path("pat"))
        F.btnPatternDataLoad.PerformClick()
        Files.Enqueue(Path("pat.kpl"))
        F.btnPatternDataSave.PerformClick()
        Draw({"255"}.Concat(Enumerable.Repeat("0", 15)).ToArray())
        Files.Enqueue(Path("p"))
        ' Suggested(0) and Suggested(1) are the load and data-save dialogs. The pattern save
        ' suggests pat.png from the loaded file pat, not from pat.kpl, and the typed p is saved as
        ' p.png. The 255 in box 1 lights pixels 0 to 7 of row 0.
        F.btnPatternSave.PerformClick()
        Assert.Equal("pat.png", Suggested(2))
        Using png As New Bitmap(Path("p.png"))
            Assert.Equal(Imaging.ImageFormat.Png, png.RawFormat)
            Assert.Equal(Color.White.ToArgb(), png.GetPixel(7, 0).ToArgb())
            Assert.NotEqual(Color.White.ToArgb(), png.GetPixel(8, 0).ToArgb())
        End Using
        Assert.Equal({"外字を保存しました"}, Messages)
    End Sub

    <Fact>
    Sub ClearEmptiesTheBoxesAndThePattern()
        Draw(Enumerable.Repeat("65535", 16).ToArray())
        ' Clear empties every box, blackens the pattern in the bitmap and on screen, and puts the
        ' focus on box 1; the next draw starts from black.
        F.btnPatternDataClear.PerformClick()
        Assert.All(Boxes(), Sub(text) Assert.Equal("", text))
        Assert.Equal(256, Lit(Color.Black).Length)
        Assert.Equal(Color.Black.ToArgb(), OnScreen(F.picPattern, 0, 0))
        Assert.True(Box(1).Focused)
        Draw({"1"}.Concat(Enumerable.Repeat("0", 15)).ToArray())
        Assert.Equal({New Point(7, 0)}, Lit(Color.White))
    End Sub
End Class
