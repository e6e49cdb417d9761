Imports Xunit

Public Class MainFormTests

    <Fact>
    Public Sub StartsInItsStartState()
        Using main As frmMain = OpenMain()
            Assert.Equal(New Object() {"BMP", "JPG", "PNG", "GIF"}, main.cmbExt.Items.Cast(Of Object).ToArray())
            Assert.Equal("BMP", main.cmbExt.Text)
            Assert.Equal("По ширине: 1", main.panWidth.Text)
            Assert.Equal("По высоте: 10", main.panHeight.Text)
            Assert.Equal("Всего кадров: 10", main.panFrames.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutAndHelpOpenWithTheirTextsAndCloseWithOk()
        Using main As frmMain = OpenMain()
            Dim ok As Action(Of Form) = Sub(f) CType(f.Controls("cmdOk"), Button).PerformClick()
            Dim about As List(Of Form) = Answering(ok, Sub() main.mnuAbout.PerformClick())
            Dim help As List(Of Form) = Answering(ok, Sub() main.mnuShowHelp.PerformClick())
            Dim aboutBox As frmAbout = Assert.IsType(Of frmAbout)(Assert.Single(about))
            Dim helpBox As frmHelp = Assert.IsType(Of frmHelp)(Assert.Single(help))
            Assert.Contains("BMP", aboutBox.lblFormats.Text)
            Assert.Contains("кадр", aboutBox.lblDescription.Text)
            Assert.Contains("кадр", helpBox.lblAboutProg.Text)
            Assert.Contains("по столбцам", helpBox.lblbFunctions.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClickOnTheDropAreaOpensThePictureChooser()
        Dim picture As String = Ui.Picture(NewFolder(), "pic.png", 20, 20)
        Using main As frmMain = OpenMain()
            Drop(main.txtFile, picture)
            Dim chooser As List(Of Form) = Answering(Answer(DialogResult.Cancel), Sub() Raise(main.lblDropHere, "OnClick", EventArgs.Empty))
            Assert.Single(chooser)
            Assert.Equal(picture, main.txtFile.Text)
        End Using
    End Sub

End Class
