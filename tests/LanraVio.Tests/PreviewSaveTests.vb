Imports System.IO

''' <summary>Preview, save, the save-folder setting and what closing the window keeps.</summary>
Public Class PreviewSaveTests
    ''' <summary>
    ''' The settings file that closing the main window writes; StartMain deletes it unless told to
    ''' keep it, and the close tests read it back.
    ''' </summary>
    Private Shared ReadOnly Settings As String = Path.Combine(Application.StartupPath, "XMLDB", "AppSetting.xml")

    ''' <summary>クハ103 with a red 方向幕, a blue plate base and one lime glyph on the front plate.</summary>
    Private Shared Function Composed() As FormMain
        ' Starts a fresh window with no settings file, so nothing an earlier test dropped or set
        ' is still in it.
        Dim m = Ui.StartMain()
        ' Selecting クハ103 loads its 128x128 white base, and the preview below is drawn on that
        ' base.
        m.TreeView.SelectedNode = Ui.Vehicle(m, "クハ103")
        Ui.Drop(m.lblHoukoumaku, Ui.Png(Color.Red, 32, 8))
        Ui.Drop(m.lblNoplateFbase, Ui.Png(Color.Blue, 32, 8))
        Ui.Drop(m.lblNoplateF, Ui.Png(Color.Lime, 6, 8))
        Return m
    End Function

    <Fact>
    Public Sub PreviewDrawsTheBaseThenEachPartAtItsPlaceWithPlateBlackTransparent()
        Ui.Run(Sub()
                   Dim m = Composed()
                   m.btnPreview.PerformClick()
                   Dim p = m.picPreview.Image
                   ' With the default size choice the preview keeps the base's 128x128 size, and
                   ' (100,100) lies outside every dropped part, so it shows the base's white.
                   Assert.Equal(New Size(128, 128), p.Size)
                   Assert.Equal(Color.White.ToArgb(), Ui.PixelOf(p, 100, 100))
                   Assert.Equal(Color.Red.ToArgb(), Ui.PixelOf(p, 20, 11))
                   ' The lime glyph sits on the blue plate base: (10,44) falls inside the glyph
                   ' and (30,44) only inside the base.
                   Assert.Equal(Color.Lime.ToArgb(), Ui.PixelOf(p, 10, 44))
                   Assert.Equal(Color.Blue.ToArgb(), Ui.PixelOf(p, 30, 44))
                   ' After btnHoukoumaku, F2 redraws the preview, and the test expects the base's
                   ' white at (20,11) instead of red, so the redrawn preview no longer draws the
                   ' 方向幕 there.
                   m.btnHoukoumaku.PerformClick()
                   Ui.Key(m, Keys.F2)
                   Assert.Equal(Color.White.ToArgb(), Ui.PixelOf(m.picPreview.Image, 20, 11))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesThePreviewAsPngOrBmpFromTheSaveFolder()
        ' Each save goes to an empty folder: Mono's file dialog deadlocks when it is closed while it
        ' still makes thumbnails of the images in its folder.
        Dim folders = {Ui.NewFolder(), Ui.NewFolder()}
        ' The extension of each file name decides the format checked at the end: PNG for the first
        ' save and BMP for the second.
        Dim files = {Path.Combine(folders(0), "car.png"), Path.Combine(folders(1), "car.bmp")}
        Dim starts As New List(Of String)
        Ui.Run(Sub()
                   Dim m = Composed()
                   For i = 0 To 1
                       ' The value set here is what the dialog's starting folder is later compared
                       ' against.
                       m.mstrSaveDir = folders(i)
                       Dim file = files(i)
                       Ui.Expect(Sub(dlg)
                                     ' Recorded from the SaveFileDialog behind the dialog form,
                                     ' before the file name is filled in and Save is pressed.
                                     starts.Add(CType(Ui.OwnerOf(dlg), SaveFileDialog).InitialDirectory)
                                     Ui.SaveAs(dlg, file)
                                 End Sub)
                       ' File > 名前を付けて保存 (Ctrl+S) before any preview, then the button
                       If i = 0 Then Ui.Key(m, Keys.Control Or Keys.S) Else m.btnSave.PerformClick()
                       ' Opened with Using so the Bitmap's hold on the file ends before the next
                       ' save and before the byte reads after Run.
                       Using saved As New Bitmap(file)
                           Assert.Equal(m.picPreview.Image.Size, saved.Size)
                           For Each xy In {New Point(100, 100), New Point(20, 11), New Point(10, 44), New Point(30, 44)}
                               ' Each saved pixel must equal the preview's pixel at the same
                               ' point, which covers the base and all three parts.
                               Assert.Equal(Ui.PixelOf(m.picPreview.Image, xy.X, xy.Y), saved.GetPixel(xy.X, xy.Y).ToArgb())
                           Next
                       End Using
                   Next
               End Sub)
        ' Each save started in the folder that mstrSaveDir held at that moment.
        Assert.Equal(folders, starts)
        ' The PNG file must begin with the first two bytes of the PNG signature, 0x89 and 'P', and
        ' the BMP file with the ASCII header "BM".
        Assert.Equal({&H89, &H50}, File.ReadAllBytes(files(0)).Take(2).Select(Function(b) CInt(b)))
        Assert.Equal("BM", Text.Encoding.ASCII.GetString(File.ReadAllBytes(files(1)), 0, 2))
    End Sub

    <Fact>
    Public Sub ChosenFolderAndWindowPlaceAreKeptOnClosingAndRestoredOnStart()
        Dim folder = Ui.NewFolder()
        Ui.Run(Sub()
                   Dim m = Ui.StartMain()
                   ' Registered before the menu click so that the handler picks the folder in the
                   ' folder dialog that MenusToolCastamu opens.
                   Ui.Expect(Sub(dlg) Ui.ChooseFolder(dlg, folder))
                   m.MenusToolCastamu.PerformClick()
                   Assert.Equal(folder, m.mstrSaveDir)
                   m.chkFileNGMsg.Checked = False
                   m.Top = 40
                   m.Left = 30
                   ' OK for the quit question, whose text is the last message checked below.
                   Ui.Answer(DialogResult.OK)
                   m.Close()
                   Assert.True(m.IsDisposed)
                   Assert.Equal("終了してもよろしいですか", Ui.Messages.Last())
                   ' Takes the value of the last child of each element under the root, one per
                   ' setting, in document order.
                   Dim xml = XDocument.Load(Settings).Root.Elements().Select(Function(e) e.Elements().Last().Value).ToArray()
                   ' Expected order: the save folder, Top 40, Left 30, and "0" for the unchecked
                   ' chkFileNGMsg.
                   Assert.Equal({folder, "40", "30", "0"}, xml)
                   ' keepSettings keeps the file just written, so the new window must read all
                   ' three settings back from it.
                   Dim again = Ui.StartMain(keepSettings:=True)
                   Assert.Equal(folder, again.mstrSaveDir)
                   Assert.Equal({40, 30}, {again.Top, again.Left})
                   Assert.False(again.chkFileNGMsg.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingIsKeptOpenOnCancelAndRefusedWhileBusy()
        Ui.Run(Sub()
                   Dim m = Ui.StartMain()
                   ' Cancel on the quit question must leave the window open.
                   Ui.Answer(DialogResult.Cancel)
                   m.Close()
                   Assert.False(m.IsDisposed)
                   ' With the wait cursor shown, the close is refused without asking: Messages
                   ' holds only the one Cancel question and no settings file is written.
                   m.Cursor = Cursors.WaitCursor
                   m.Close()
                   Assert.False(m.IsDisposed)
                   Assert.Single(Ui.Messages)
                   Assert.False(File.Exists(Settings))
                   ' The default cursor is set back, leaving the window out of the busy state for
                   ' what follows.
                   m.Cursor = Cursors.Default
               End Sub)
    End Sub
End Class
