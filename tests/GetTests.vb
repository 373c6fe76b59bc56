''' <summary>
''' Exercises the image-data side of the form. Values typed into txtData or loaded from a file fill
''' lstData, and btnImageDraw paints picConv from that list. The first two entries are the width and
''' height, and an entry past what that size holds is refused with a message. Each test queues the
''' file names or colours that the base class's timer types into the next dialog. It then checks the
''' list, the bitmap pixels, the written files or the message texts collected in Messages.
''' </summary>
Public Class GetTests
    Inherits FormTest

    ' 16x2 colour: row 0 blue 0000, red 0000, green 00FF, so pixels 0-7 of row 0 are green.
    Private ReadOnly GreenLine() As String = {"16", "2", "0", "0", "255", "0", "0", "0", "0", "0"}
    Private ReadOnly Green As Integer = Color.FromArgb(0, 255, 0).ToArgb()
    Private ReadOnly Black As Integer = Color.Black.ToArgb()

    ''' <summary>
    ''' Returns the list rows as strings so they compare directly with the arrays that were entered
    ''' or written.
    ''' </summary>
    Private Function List() As String()
        Return F.lstData.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Sub StartOpensWindowWithPicturesToDrawInto()
        Assert.True(F.Visible)
        Assert.Equal(F.picConv.Size, F.picConv.Image.Size)
        Assert.Equal(F.picPattern.Size, F.picPattern.Image.Size)
    End Sub

    <Fact>
    Sub EnteredValuesGoIntoTheList()
        Enter(F.txtData, GreenLine)
        Assert.Equal(GreenLine, List())
        ' After the last Enter the box still holds that last value, all of it selected, rather
        ' than being emptied.
        Assert.Equal(GreenLine.Last(), F.txtData.SelectedText)
    End Sub

    <Fact>
    Sub EntryDropsCharactersTheRadixDoesNotTake()
        ' In decimal, digits and the minus sign pass while letters and spaces are dropped; in hex,
        ' hex letters pass while the minus sign and the comma are dropped.
        Assert.False(Key(F.txtData, "5"c))
        Assert.False(Key(F.txtData, "-"c))
        Assert.True(Key(F.txtData, "A"c))
        Assert.True(Key(F.txtData, " "c))
        F.radHexaDecimal.Checked = True
        Assert.False(Key(F.txtData, "f"c))
        Assert.True(Key(F.txtData, "-"c))
        Assert.True(Key(F.txtData, ","c))
    End Sub

    <Fact>
    Sub EntryOutOfRangeOrPastTheSizeShowsMessageAndIsNotAdded()
        ' 8x1 colour holds three words after the size.
        Enter(F.txtData, "8", "1", "40000")
        F.radHexaDecimal.Checked = True
        Enter(F.txtData, "G", "FFFF", "2", "3", "4")
        ' Three messages are shown and none of their values reaches the list: 40000 is refused in
        ' decimal though FFFF is taken in hex, G is not a hex number, and 4 is past the words the
        ' 8x1 size holds.
        Assert.Equal({"8", "1", "FFFF", "2", "3"}, List())
        Assert.Equal(3, Messages.Count)
    End Sub

    <Fact>
    Sub HexEntryTakesTheSizeInHex()
        F.radHexaDecimal.Checked = True
        ' G is refused, hex 20 and 1 give a 32x1 image, and the last word FF puts green at pixel
        ' 0.
        Enter(F.txtData, "G", "20", "1", "0", "0", "0", "0", "FF")
        Assert.Equal({"20", "1", "0", "0", "0", "0", "FF"}, List())
        Assert.Single(Messages)
        F.btnImageDraw.PerformClick()
        Assert.Equal(New Size(32, 1), F.picConv.Image.Size)
        Assert.Equal(Green, Pixel(F.picConv, 0, 0))
    End Sub

    <Fact>
    Sub DrawBeforeTheSizeDoesNothing()
        ' A draw with no size, or with only the width, leaves the bitmap at the picture box's own
        ' size.
        F.btnImageDraw.PerformClick()
        Enter(F.txtData, "8")
        F.btnImageDraw.PerformClick()
        Assert.Equal(F.picConv.Size, F.picConv.Image.Size)
    End Sub

    <Fact>
    Sub DataSaveWritesEachListRowAsALine()
        F.radHexaDecimal.Checked = True
        Enter(F.txtData, "10", "2", "FF")
        ' The timer types this full path into the save dialog; each row is written as it was
        ' entered, here in hex.
        Files.Enqueue(Path("a.n88"))
        F.btnSave.PerformClick()
        Assert.Equal({"10", "2", "FF"}, IO.File.ReadAllLines(Path("a.n88")))
    End Sub

    <Fact>
    Sub DataLoadRefillsTheListThatDraws()
        ' The two entries made before the load are replaced by the file's rows, and the loaded
        ' list draws just like a typed one.
        Enter(F.txtData, "8", "1")
        IO.File.WriteAllLines(Path("a.n88"), GreenLine)
        Files.Enqueue(Path("a.n88"))
        F.btnLoad.PerformClick()
        Assert.Equal(GreenLine, List())
        F.btnImageDraw.PerformClick()
        Assert.Equal(Green, Pixel(F.picConv, 0, 0))
    End Sub

    <Fact>
    Sub DataLoadShowsTheChosenRadixAndStopsPastTheSize()
        F.radHexaDecimal.Checked = True
        ' 10x1 colour holds five words after the size; the sixth stops the read.
        IO.File.WriteAllLines(Path("a.n88"), {"A", "1", "FFFF", "10", "0", "0", "0", "7"})
        Files.Enqueue(Path("a.n88"))
        F.btnLoad.PerformClick()
        ' The rows stay as written in the file, the picture box itself is resized to 10x1, and the
        ' read shows one message.
        Assert.Equal({"A", "1", "FFFF", "10", "0", "0", "0"}, List())
        Assert.Equal(New Size(10, 1), F.picConv.Size)
        Assert.Single(Messages)
    End Sub

    <Fact>
    Sub ClearEmptiesPictureListAndBoxThenTakesTheSizeAgain()
        Enter(F.txtData, GreenLine)
        F.btnImageDraw.PerformClick()
        F.btnClear.PerformClick()
        Assert.Empty(F.lstData.Items)
        Assert.Equal("", F.txtData.Text)
        ' Clear blackens both the bitmap and what the screen shows. Afterwards 8 and 1 are taken
        ' as a new size rather than as data, and the words 0 and 255 put green at pixel 7.
        Assert.Equal(Black, Pixel(F.picConv, 0, 0))
        Assert.Equal(Black, OnScreen(F.picConv, 0, 0))
        Enter(F.txtData, "8", "1", "0", "255")
        F.btnImageDraw.PerformClick()
        Assert.Equal(New Size(8, 1), F.picConv.Image.Size)
        Assert.Equal(Green, Pixel(F.picConv, 7, 0))
    End Sub

    <Fact>
    Sub ColourDrawTakesBlueRedGreenPlanesEachRowBit7Leftmost()
        ' 8x2: row 0 blue 80, red 40, green 20; row 1 blue 01.
        Enter(F.txtData, "8", "2", "16512", "288")
        ' 16512 is &H4080: its low byte 80 is row 0's blue and its high byte 40 row 0's red. 288
        ' is &H0120, giving row 0's green 20 and row 1's blue 01, whose bit 0 lights pixel 7.
        F.btnImageDraw.PerformClick()
        Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), Pixel(F.picConv, 0, 0))
        Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), Pixel(F.picConv, 1, 0))
        Assert.Equal(Green, Pixel(F.picConv, 2, 0))
        Assert.Equal(Black, Pixel(F.picConv, 3, 0))
        Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), Pixel(F.picConv, 7, 1))
        Assert.Equal(Black, Pixel(F.picConv, 0, 1))
    End Sub

    <Fact>
    Sub MonochromeDrawPaintsSetBitsInThePickedColoursOnTheNextDraw()
        ' Clicking each picture opens the colour dialog, where the timer picks the queued colour:
        ' red becomes the background and blue the foreground.
        Colors.Enqueue(Color.Red)
        Raise(F.picBackColor, "OnClick", EventArgs.Empty)
        Colors.Enqueue(Color.Blue)
        Raise(F.picForeColor, "OnClick", EventArgs.Empty)
        F.radMonocrome.Checked = True
        ' 8x2: row 0 byte 80, row 1 byte 01.
        Enter(F.txtData, "8", "2", "384")
        ' 384 is &H0180: low byte 80 sets only pixel 0 of row 0 and high byte 01 only pixel 7 of
        ' row 1; every clear bit takes the background colour.
        F.btnImageDraw.PerformClick()
        Assert.Equal(Color.Blue.ToArgb(), Pixel(F.picConv, 0, 0))
        Assert.Equal(Color.Red.ToArgb(), Pixel(F.picConv, 1, 0))
        Assert.Equal(Color.Blue.ToArgb(), Pixel(F.picConv, 7, 1))
        Assert.Equal(Color.Red.ToArgb(), Pixel(F.picConv, 0, 1))
        ' Colour chosen after the size was taken: the planes that were not entered are 0.
        F.radColor.Checked = True
        F.btnImageDraw.PerformClick()
        Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), Pixel(F.picConv, 0, 0))
    End Sub

    <Fact>
    Sub ImageSaveWritesTheDrawnPixelsAsPng()
        Enter(F.txtData, GreenLine)
        F.btnImageDraw.PerformClick()
        Files.Enqueue(Path("out1.png"))
        F.btnImageSave.PerformClick()
        Using png As New Bitmap(Path("out1.png"))
            Assert.Equal(Imaging.ImageFormat.Png, png.RawFormat)
            Assert.Equal(New Size(16, 2), png.Size)
            Assert.Equal(Green, png.GetPixel(7, 0).ToArgb())
            Assert.Equal(Black, png.GetPixel(8, 0).ToArgb())
        End Using
        Assert.Equal({"画像を保存しました"}, Messages)
        ' The next save opens in that folder with the base name suggested.
        Files.Enqueue("out2.png")
        F.btnImageSave.PerformClick()
        ' Suggested(0) is the first dialog's own suggestion. The second dialog suggests out1.png,
        ' and the bare name typed into it lands in the same temporary folder.
        Assert.Equal("out1.png", Suggested(1))
        Assert.True(IO.File.Exists(Path("out2.png")))
        ' A data file with no extension gives its whole name.
        IO.File.WriteAllLines(Path("green"), GreenLine)
        Files.Enqueue(Path("green"))
        ' Suggested(2) belongs to the load dialog; after the load, the save suggestion is the data
        ' file's name with .png added.
        F.btnLoad.PerformClick()
        Files.Enqueue("out3.png")
        F.btnImageSave.PerformClick()
        Assert.Equal("green.png", Suggested(3))
    End Sub

    <Fact>
    Sub FinishClosesTheProgram()
        ' Finish disposes the form.
        F.btnFinish.PerformClick()
        Assert.True(F.IsDisposed)
        ' Takes the quit message that Application.Exit posts, so that later dialogs still open.
        Application.DoEvents()
    End Sub
End Class
