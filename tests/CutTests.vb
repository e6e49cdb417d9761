Imports System.IO
Imports Xunit

Public Class CutTests

    <Fact>
    Public Sub CutsByFrameSizeIntoPaddedFramesInTheChosenOrder()
        ' A 100x70 picture cut into 32x32 frames gives 4 columns (3 full plus 4 pixels) and 3 rows
        ' (2 full plus 6 pixels), so 12 frames, with the right and bottom ones padded.
        Dim picture As String = Ui.Picture(NewFolder(), "pic.png", 100, 70)
        ' Both numbering orders run on the same picture, and each pass cuts into a fresh folder
        ' made by Cut.
        For Each columns As Boolean In {False, True}
            Dim folder As String = Cut(picture,
                Sub(main)
                    main.optFrameSize.Checked = True
                    main.optColumns.Checked = columns
                    main.nudWidth2.Value = 32
                    main.nudHeight2.Value = 32
                End Sub)
            AssertFrames(folder, 12, New Size(32, 32), columns)
            ' Frame 12 is the bottom-right frame in either order and covers source x 96..127 and y
            ' 64..95.
            Dim last As String = Path.Combine(folder, "p_12.bmp")
            ' Its pixel (3, 5) maps to source (99, 69), the picture's last pixel, whose colour
            ' encodes those coordinates; one step right or down leaves the picture and must be
            ' white padding.
            Assert.Equal(Color.FromArgb(99, 69, 0).ToArgb(), Pixel(last, 3, 5).ToArgb())
            Assert.Equal(Color.White.ToArgb(), Pixel(last, 4, 5).ToArgb())
            Assert.Equal(Color.White.ToArgb(), Pixel(last, 3, 6).ToArgb())
        Next
    End Sub

    <Fact>
    Public Sub CutsByFrameCountInTheChosenOrderWithZeroPaddedNames()
        ' Frame count is the form's start mode, so only the spinners are set: 5 frames across and
        ' 2 down give frames of 53 \ 5 = 10 by 21 \ 2 = 10 pixels, dropping the 3 spare columns
        ' and 1 spare row.
        Dim picture As String = Ui.Picture(NewFolder(), "pic.png", 53, 21)
        For Each columns As Boolean In {False, True}
            Dim folder As String = Cut(picture,
                Sub(main)
                    main.optColumns.Checked = columns
                    main.nudWidth.Value = 5
                    main.nudHeight.Value = 2
                End Sub)
            ' Ten frames need two-digit names, so p_01 ... p_10 also checks the zero padding.
            AssertFrames(folder, 10, New Size(10, 10), columns)
        Next
    End Sub

    ''' <summary>
    ''' Checks that folder holds p_01.bmp ... p_count.bmp, each of size, and that frame 2 starts one
    ''' frame below frame 1 when numbered by columns, one frame to its right when by rows.
    ''' </summary>
    Private Sub AssertFrames(ByVal folder As String, ByVal count As Integer, ByVal size As Size, ByVal columns As Boolean)
        Dim frames As String() = Names(folder)
        ' Names sorts by text, which matches numeric order here because every name has the same
        ' two-digit width.
        Assert.Equal(Enumerable.Range(1, count).Select(Function(n) "p_" + n.ToString("00") + ".bmp"), frames)
        For Each frame As String In frames
            Using bmp As New Bitmap(Path.Combine(folder, frame))
                Assert.Equal(size, bmp.Size)
            End Using
        Next
        ' Each source pixel's red and green equal its x and y, so frame 2's top-left pixel shows
        ' where that frame starts: with 32x32 frames it is (0, 32, 0) by columns and (32, 0, 0) by
        ' rows.
        Dim second As Color = Pixel(Path.Combine(folder, "p_02.bmp"), 0, 0)
        Assert.Equal(If(columns, Color.FromArgb(0, size.Height, 0), Color.FromArgb(size.Width, 0, 0)).ToArgb(), second.ToArgb())
    End Sub

    <Fact>
    Public Sub AFrameThatCannotBeSavedIsReportedAndTheRestAreSaved()
        Dim picture As String = Ui.Picture(NewFolder(), "pic.png", 40, 40)
        For Each bySize As Boolean In {False, True}
            Dim folder As String = NewFolder()
            ' A directory named like the first frame takes its path, so writing p_01.bmp fails
            ' while the other frames can still be written.
            Dim blocker As String = Directory.CreateDirectory(Path.Combine(folder, "p_01.bmp")).FullName
            Using main As frmMain = OpenMain()
                Drop(main.txtFile, picture)
                main.txtPath.Text = folder
                main.txtPrefix.Text = "p_"
                ' With bySize off, the form stays in frame count mode at its start values of 1
                ' across and 10 down, so the 10x10 spinners only matter when bySize is on.
                main.optFrameSize.Checked = bySize
                main.nudWidth2.Value = 10
                main.nudHeight2.Value = 10
                Dim boxes As List(Of Form) = Answering(Answer(DialogResult.OK), Sub() main.cmdStart.PerformClick())
                Assert.StartsWith("Не сохранено кадров: 1", Message(Assert.Single(boxes)))
                ' By size, 40x40 in 10x10 frames makes 16; by count, the start 1x10 makes 10. The
                ' blocker costs one frame in each case, leaving 15 or 9, and Names lists files
                ' only, so the directory itself is not counted.
                Assert.Equal(If(bySize, 15, 9), Names(folder).Length)
                Directory.Delete(blocker)
                ' Once the blocker is gone the same click writes over every frame, and the single
                ' box shows that it does so without asking about the files already there.
                boxes = Answering(Answer(DialogResult.OK), Sub() main.cmdStart.PerformClick())
                Assert.Equal("Операция завершена", Message(Assert.Single(boxes)))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub SavesInTheChosenFormat()
        Dim picture As String = Ui.Picture(NewFolder(), "pic.png", 20, 20)
        Dim formats As Imaging.ImageFormat() = {Imaging.ImageFormat.Bmp, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png, Imaging.ImageFormat.Gif}
        For index As Integer = 0 To 3
            ' Copying the loop counter gives the lambda its own variable for this pass.
            Dim chosen As Integer = index
            ' Only the format changes, so the start mode cuts the 20x20 picture into 1 by 10
            ' frames, hence 10 files.
            Dim folder As String = Cut(picture, Sub(main) main.cmbExt.SelectedIndex = chosen)
            Dim frames As String() = Names(folder)
            Assert.Equal(10, frames.Length)
            Dim extension As String = "." + {"bmp", "jpg", "png", "gif"}(index)
            Assert.All(frames, Sub(frame) Assert.EndsWith(extension, frame))
            ' The raw format GUID checks how the file is encoded, not just its extension.
            Using img As Image = Image.FromFile(Path.Combine(folder, frames(0)))
                Assert.Equal(formats(index).Guid, img.RawFormat.Guid)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub EachCheckBeforeCuttingStopsWithItsMessageAndWritesNothing()
        ' Each setup breaks one condition on a form that is otherwise ready to cut: no file name,
        ' file gone, no target folder, target folder gone.
        Assert.Equal("Не выбрано файла", Stopped(Sub(main, picture, folder) main.txtFile.Text = ""))
        Assert.Equal("Файл больше не существует", Stopped(Sub(main, picture, folder) File.Delete(picture)))
        Assert.Equal("А сохранять куда?", Stopped(Sub(main, picture, folder) main.txtPath.Text = ""))
        ' StartsWith is used where the message goes on past its fixed opening.
        Assert.StartsWith("Папки для сохранения нет", Stopped(Sub(main, picture, folder) Directory.Delete(folder)))
        ' The spinners' maxima follow the picture, so only a picture that shrank on disk meets these.
        Assert.StartsWith("В картинке нет стольки пикселей", Stopped(
            Sub(main, picture, folder)
                ' Forty frames across fits the 40-pixel picture the spinner maximum came from; the
                ' picture is then rewritten at 20x20 on disk, which leaves more frames than pixels
                ' across.
                main.nudWidth.Value = 40
                Ui.Picture(Path.GetDirectoryName(picture), "pic.png", 20, 20)
            End Sub))
        Assert.StartsWith("В картинке нет стольки пикселей", Stopped(
            Sub(main, picture, folder)
                ' The same check in frame size mode compares a 40-pixel-wide frame with the
                ' 20-pixel picture now on disk.
                main.optFrameSize.Checked = True
                main.nudWidth2.Value = 40
                Ui.Picture(Path.GetDirectoryName(picture), "pic.png", 20, 20)
            End Sub))
    End Sub

    ''' <summary>
    ''' Hands a 40x40 picture and a folder to the main form, then setup, then clicks "Начать"; checks
    ''' that nothing was written and returns the one message that stopped it.
    ''' </summary>
    Private Function Stopped(ByVal setup As Action(Of frmMain, String, String)) As String
        Dim picture As String = Ui.Picture(NewFolder(), "pic.png", 40, 40)
        Dim folder As String = NewFolder()
        Using main As frmMain = OpenMain()
            Drop(main.txtFile, picture)
            main.txtPath.Text = folder
            ' setup runs after the picture and folder are in place, so it can undo either of them.
            setup(main, picture, folder)
            Dim boxes As List(Of Form) = Answering(Answer(DialogResult.OK), Sub() main.cmdStart.PerformClick())
            ' The folder may be gone because setup deleted it; otherwise it must still be empty.
            Assert.True(Not Directory.Exists(folder) OrElse Names(folder).Length = 0)
            ' Assert.Single also proves that the click stopped after one message.
            Return Message(Assert.Single(boxes))
        End Using
    End Function

    <Fact>
    Public Sub SmallFramesAskFirstNoWritesNothingYesCuts()
        Dim picture As String = Ui.Picture(NewFolder(), "pic.png", 20, 20)
        Dim small As Action(Of frmMain) =
            Sub(main)
                main.optFrameSize.Checked = True
                ' The height spinner ends at 20, the maximum set from the 20x20 picture, so
                ' 5-pixel-wide frames give 4 frames of 5x20.
                main.nudWidth2.Value = 5
            End Sub
        ' Answering No to the question about small frames must leave the folder empty, and Yes
        ' must cut all 4 frames.
        Assert.Empty(Names(Cut(picture, small, DialogResult.No)))
        Assert.Equal(4, Names(Cut(picture, small, DialogResult.Yes)).Length)
    End Sub

End Class
