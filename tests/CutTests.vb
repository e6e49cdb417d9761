Imports System.IO
Imports Xunit

Public Class CutTests

    ''' <summary>Hands picture to the main form, sets it up with setup and cuts; returns the folder of frames.</summary>
    Private Function Cut(ByVal picture As String, ByVal setup As Action(Of frmMain)) As String
        Dim folder As String = NewFolder()
        Using main As frmMain = OpenMain()
            Drop(main.txtFile, picture)
            main.txtPath.Text = folder
            main.txtPrefix.Text = "p_"
            setup(main)
            Answering(Answer(DialogResult.OK), Sub() main.cmdStart.PerformClick())
        End Using
        Return folder
    End Function

    <Fact>
    Public Sub CutsByFrameSizeIntoPaddedFramesInTheChosenOrder()
        Dim picture As String = Ui.Picture(NewFolder(), "pic.png", 100, 70)
        For Each columns As Boolean In {False, True}
            Dim folder As String = Cut(picture,
                Sub(main)
                    main.optFrameSize.Checked = True
                    main.optColumns.Checked = columns
                    main.nudWidth2.Value = 32
                    main.nudHeight2.Value = 32
                End Sub)
            Dim frames As String() = Names(folder)
            Assert.Equal(Enumerable.Range(1, 12).Select(Function(n) "p_" + n.ToString("00") + ".bmp"), frames)
            For Each frame As String In frames
                Using bmp As New Bitmap(Path.Combine(folder, frame))
                    Assert.Equal(New Size(32, 32), bmp.Size)
                End Using
            Next
            Dim second As Color = Pixel(Path.Combine(folder, "p_02.bmp"), 0, 0)
            Assert.Equal(If(columns, Color.FromArgb(0, 32, 0), Color.FromArgb(32, 0, 0)).ToArgb(), second.ToArgb())
            Dim last As String = Path.Combine(folder, "p_12.bmp")
            Assert.Equal(Color.FromArgb(99, 69, 0).ToArgb(), Pixel(last, 3, 5).ToArgb())
            Assert.Equal(Color.White.ToArgb(), Pixel(last, 4, 5).ToArgb())
            Assert.Equal(Color.White.ToArgb(), Pixel(last, 3, 6).ToArgb())
        Next
    End Sub

    <Fact>
    Public Sub CutsByFrameCountInTheChosenOrderWithZeroPaddedNames()
        Dim picture As String = Ui.Picture(NewFolder(), "pic.png", 53, 21)
        For Each columns As Boolean In {False, True}
            Dim folder As String = Cut(picture,
                Sub(main)
                    main.optColumns.Checked = columns
                    main.nudWidth.Value = 5
                    main.nudHeight.Value = 2
                End Sub)
            Dim frames As String() = Names(folder)
            Assert.Equal(Enumerable.Range(1, 10).Select(Function(n) "p_" + n.ToString("00") + ".bmp"), frames)
            For Each frame As String In frames
                Using bmp As New Bitmap(Path.Combine(folder, frame))
                    Assert.Equal(New Size(10, 10), bmp.Size)
                End Using
            Next
            Dim second As Color = Pixel(Path.Combine(folder, "p_02.bmp"), 0, 0)
            Assert.Equal(If(columns, Color.FromArgb(0, 10, 0), Color.FromArgb(10, 0, 0)).ToArgb(), second.ToArgb())
        Next
    End Sub

    <Fact>
    Public Sub SavesInTheChosenFormat()
        Dim picture As String = Ui.Picture(NewFolder(), "pic.png", 20, 20)
        Dim formats As Imaging.ImageFormat() = {Imaging.ImageFormat.Bmp, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png, Imaging.ImageFormat.Gif}
        For index As Integer = 0 To 3
            Dim chosen As Integer = index
            Dim folder As String = Cut(picture, Sub(main) main.cmbExt.SelectedIndex = chosen)
            Dim frames As String() = Names(folder)
            Assert.Equal(10, frames.Length)
            Dim extension As String = "." + {"bmp", "jpg", "png", "gif"}(index)
            Assert.All(frames, Sub(frame) Assert.EndsWith(extension, frame))
            Using img As Image = Image.FromFile(Path.Combine(folder, frames(0)))
                Assert.Equal(formats(index).Guid, img.RawFormat.Guid)
            End Using
        Next
    End Sub

End Class
