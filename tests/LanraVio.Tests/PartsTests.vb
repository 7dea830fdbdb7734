''' <summary>The main window's parts: coordinates, sizes, drops, plates, paste, clear, new, display.</summary>
Public Class PartsTests
    ''' <summary>
    ''' Colours are kept as ARGB integers, so a pixel read back from an image matches on its
    ''' components alone; a named Color does not equal an unnamed one with the same ARGB.
    ''' </summary>
    Private Shared ReadOnly White As Integer = Color.White.ToArgb()
    Private Shared ReadOnly Black As Integer = Color.Black.ToArgb()
    Private Shared ReadOnly Red As Integer = Color.Red.ToArgb()
    Private Shared ReadOnly Lime As Integer = Color.Lime.ToArgb()
    Private Shared ReadOnly Blue As Integer = Color.Blue.ToArgb()

    ''' <summary>
    ''' Labels, Panels and Pictures list the fifteen parts in one shared order, so index i names the
    ''' same part in all three arrays; the loop over 0 To 14 below depends on this.
    ''' </summary>
    Private Shared Function Labels(m As FormMain) As Label()
        Return {m.lblHoukoumaku, m.lblSyubetuFuda, m.lblGousyaFuda, m.lblHeadMark, m.lblMakerPlate, m.lblKumeiFuda, m.lblSyahyo, m.lblIkisakiMaku,
                m.lblUnban1, m.lblUnban2, m.lblUnban3, m.lblNoplateF, m.lblNoplateFbase, m.lblNoplateS, m.lblNoplateSbase}
    End Function

    Private Shared Function Panels(m As FormMain) As Panel()
        Return {m.pnlHoukoumaku, m.pnlSyubetuFuda, m.pnlGousyaFuda, m.pnlHeadMark, m.pnlMakerPlate, m.pnlKumeiFuda, m.pnlSyahyo, m.pnlIkisakiMaku,
                m.pnlUnban1, m.pnlUnban2, m.pnlUnban3, m.pnlNoplateF, m.pnlNoplateFbase, m.pnlNoplateS, m.pnlNoplateSbase}
    End Function

    Private Shared Function Pictures(m As FormMain) As PictureBox()
        Return {m.picHoukouMaku, m.picSyubetuFuda, m.picGousyaFuda, m.picHeadMark, m.picMakerPlate, m.picKumeiFuda, m.picSyahyo, m.picIkisakiMaku,
                m.picUnban1, m.picUnban2, m.picUnban3, m.picNoplateF, m.picNoplateFbase, m.picNoplateS, m.picNoplateSbase}
    End Function

    ''' <summary>
    ''' Each box's Decimal value is read as an Integer in the order given, so a part's X, Y, width
    ''' and height can be checked against a single array.
    ''' </summary>
    Private Shared Function Values(ParamArray boxes() As NumericUpDown) As Integer()
        Return boxes.Select(Function(b) CInt(b.Value)).ToArray()
    End Function

    ''' <summary>
    ''' Setting SelectedNode raises AfterSelect, which loads the vehicle's row, base image and
    ''' coordinates before the test goes on.
    ''' </summary>
    Private Shared Function Started(vehicleName As String) As FormMain
        Dim main = Ui.StartMain()
        main.TreeView.SelectedNode = Ui.Vehicle(main, vehicleName)
        Return main
    End Function

    <Fact>
    Public Sub SelectingAVehicleEnablesExactlyItsPartsWithTheRowsCoordinates()
        Ui.Run(Sub()
                   Dim m = Started("クハ103")
                   ' Only these seven parts belong to this vehicle's row; the other eight must
                   ' stay disabled.
                   Dim own = {"lblHoukoumaku", "lblGousyaFuda", "lblKumeiFuda", "lblIkisakiMaku", "lblUnban1", "lblNoplateF", "lblNoplateFbase"}
                   For i = 0 To 14
                       Dim mine = own.Contains(Labels(m)(i).Name)
                       ' The check passes only when blue text and ownership agree, and the label
                       ' name in the message shows which part failed.
                       Assert.True(mine = (Labels(m)(i).ForeColor = Color.Blue), Labels(m)(i).Name)
                       Assert.Equal(mine, Labels(m)(i).AllowDrop)
                       Assert.Equal(mine, Panels(m)(i).Enabled)
                   Next
                   Assert.Equal("方向幕", m.lblHoukoumaku.Text)
                   ' At the 128 size the row's coordinates appear unscaled; the size test below
                   ' multiplies these same four numbers.
                   Assert.Equal({8, 8, 32, 8}, Values(m.numHoukouMakuX, m.numHoukouMakuY, m.numHoukouMakuW, m.numHoukouMakuH))
                   Assert.Equal({8, 40, 32, 8}, Values(m.numNoplateFX, m.numNoplateFY, m.numNoplateFW, m.numNoplateFH))
                   ' The first sub-part button and the front string X are enabled and the second
                   ' ones are not, matching the row's use of NoplateF but not NoplateS.
                   Assert.True(m.btnSubpart1.Enabled)
                   Assert.False(m.btnSubpart2.Enabled)
                   Assert.True(m.numNoStringFX.Enabled)
                   Assert.False(m.numNoStringSX.Enabled)
                   ' a group node clears the edit state
                   m.TreeView.SelectedNode = m.TreeView.Nodes(1)
                   Assert.Equal(Color.Red, m.lblHoukoumaku.ForeColor)
                   Assert.Null(m.picBaseFile.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub LargerSizesScaleCoordinatesAndLimitsUseTheBlackBaseAndClearThePlates()
        Ui.Run(Sub()
                   Dim m = Started("クハ103")
                   ' A front-plate glyph is dropped first so the test can see the size change
                   ' remove it.
                   Ui.Drop(m.lblNoplateF, Ui.Png(Color.Red, 6, 8))
                   ' 256 is twice 128, so X 8 becomes 16 and width 32 becomes 64.
                   m.radSize256.Checked = True
                   Assert.Equal({16, 16, 64, 16}, Values(m.numHoukouMakuX, m.numHoukouMakuY, m.numHoukouMakuW, m.numHoukouMakuH))
                   ' The X limit is one below the size while the width limit equals it.
                   Assert.Equal({255, 256}, {CInt(m.numHoukouMakuX.Maximum), CInt(m.numHoukouMakuW.Maximum)})
                   ' Every size above 128 uses allblack.png as the base, so the pixel at (64, 64)
                   ' is black.
                   Assert.Equal("allblack.png", m.lblBaseFile.Text)
                   Assert.Equal(Black, Ui.PixelOf(m.picBaseFile.Image, 64, 64))
                   Assert.Null(m.picNoplateF.Image)
                   ' 512 is four times 128: X 8 gives 32 and width 32 gives 128.
                   m.radSize512.Checked = True
                   Assert.Equal({32, 32, 128, 32}, Values(m.numHoukouMakuX, m.numHoukouMakuY, m.numHoukouMakuW, m.numHoukouMakuH))
                   Assert.Equal(512, CInt(m.numNoStringFX.Maximum))
                   ' Going back to 128 restores the row's own basefile name and the original
                   ' coordinates, so repeated scaling does not drift.
                   m.radSize128.Checked = True
                   Assert.Equal("kuha103.png", m.lblBaseFile.Text)
                   Assert.Equal({8, 8, 32, 8}, Values(m.numHoukouMakuX, m.numHoukouMakuY, m.numHoukouMakuW, m.numHoukouMakuH))
               End Sub)
    End Sub

    <Fact>
    Public Sub MalformedCoordinatesWarnForThatPartWhileTheOthersLoad()
        Ui.Run(Sub()
                   Dim main = Ui.StartMain()
                   ' Only the third of the four colon-separated fields is not a number; the first
                   ' two can still be read.
                   main.madoDset.Tables("Parts").Select("basename = 'キハ40'")(0)("headmark") = "12:14:x:32"
                   Ui.Answer(DialogResult.OK)
                   main.TreeView.SelectedNode = Ui.Vehicle(main, "キハ40")
                   ' Exactly one message is raised, naming the head-mark part, and the X and Y
                   ' read before the bad field are kept with the part still marked blue.
                   Assert.Equal({"ﾍｯﾄﾞﾏｰｸの座標データが不正です。"}, Ui.Messages)
                   Assert.Equal({12, 14}, Values(main.numHeadMarkX, main.numHeadMarkY))
                   Assert.Equal(Color.Blue, main.lblHeadMark.ForeColor)
                   ' The maker plate and the side plate of the same row load normally, so one bad
                   ' part does not stop the others.
                   Assert.Equal({48, 8, 16, 8}, Values(main.numMakerPlateX, main.numMakerPlateY, main.numMakerPlateW, main.numMakerPlateH))
                   Assert.Equal({8, 48, 48, 8}, Values(main.numNoplateSX, main.numNoplateSY, main.numNoplateSW, main.numNoplateSH))
               End Sub)
    End Sub

    <Fact>
    Public Sub DroppingAnImageOnAPartLabelShowsItAndOtherFilesAreRefused()
        Ui.Run(Sub()
                   Dim m = Started("クハ103")
                   Dim png = Ui.Png(Color.Red, 32, 8)
                   ' The text file holds the same bytes as the image, so refusing it depends on
                   ' the extension, not the content.
                   Dim text = IO.Path.ChangeExtension(png, ".txt")
                   IO.File.Copy(png, text)
                   Assert.Equal(DragDropEffects.Copy, Ui.DragEffect(m.lblHoukoumaku, png))
                   Assert.Equal(DragDropEffects.None, Ui.DragEffect(m.lblHoukoumaku, text))
                   ' Dropping the text file anyway leaves the picture empty.
                   Ui.Drop(m.lblHoukoumaku, text)
                   Assert.Null(m.picHoukouMaku.Image)
                   Ui.Drop(m.lblHoukoumaku, png)
                   ' The image is shown at its own 32×8 size, and only the target part changes.
                   Assert.Equal(New Size(32, 8), m.picHoukouMaku.Image.Size)
                   Assert.Equal(Red, Ui.PixelOf(m.picHoukouMaku.Image, 3, 3))
                   Assert.Null(m.picGousyaFuda.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub HandLoadedBaseStaysUntilItIsReleased()
        Ui.Run(Sub()
                   Dim m = Started("クハ103")
                   Dim hand = Ui.Png(Color.Blue, 128, 128, "hand.png")
                   ' The sample name follows the _tsmp rule in TreeView_AfterSelect: hand.png
                   ' becomes hand_tsmp.png.
                   Ui.Png(Color.Lime, 128, 128, "hand_tsmp.png")
                   Assert.False(m.btnClrCopy.Enabled)
                   ' The drop sets the label to the 手動ロード marker, which makes TreeView_AfterSelect
                   ' skip the automatic base reload.
                   Ui.Drop(m.lblBaseFile, hand)
                   Assert.Equal("手動ロード", m.lblBaseFile.Text)
                   Assert.True(m.btnClrCopy.Enabled)
                   Assert.Equal(Blue, Ui.PixelOf(m.picBaseFile.Image, 5, 5))
                   Assert.Equal(Lime, Ui.PixelOf(m.picSampleFile.Image, 5, 5))
                   ' The name label follows the new selection while the blue hand-loaded base
                   ' stays.
                   m.TreeView.SelectedNode = Ui.Vehicle(m, "キハ40")
                   Assert.Equal("キハ40", m.lblBaseName.Text)
                   Assert.Equal(Blue, Ui.PixelOf(m.picBaseFile.Image, 5, 5))
                   ' Releasing puts back the selected vehicle's basefile, kiha40.png, whose pixel
                   ' at (5, 5) is white.
                   m.btnClrCopy.PerformClick()
                   Assert.Equal("kiha40.png", m.lblBaseFile.Text)
                   Assert.Equal(White, Ui.PixelOf(m.picBaseFile.Image, 5, 5))
                   Assert.False(m.btnClrCopy.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub PlateGlyphsLineUpAndUndoAndClearWork()
        Ui.Run(Sub()
                   Dim m = Started("クハ103")
                   ' A 6-pixel-wide glyph moves the front string X to 6, the next free column.
                   Ui.Drop(m.lblNoplateF, Ui.Png(Color.Red, 6, 8))
                   Assert.Equal(6, CInt(m.numNoStringFX.Value))
                   ' The 5-wide glyph is placed at X 6, and X advances to 6 + 5 = 11.
                   Ui.Drop(m.lblNoplateF, Ui.Png(Color.Lime, 5, 8))
                   Assert.Equal(11, CInt(m.numNoStringFX.Value))
                   Assert.Equal(New Size(32, 8), m.picNoplateF.Image.Size)
                   ' Column 2 lies in the red glyph and column 8 in the lime glyph; column 20 lies
                   ' past both and stays black.
                   Assert.Equal({Red, Lime, Black}, {Ui.PixelOf(m.picNoplateF.Image, 2, 4), Ui.PixelOf(m.picNoplateF.Image, 8, 4), Ui.PixelOf(m.picNoplateF.Image, 20, 4)})
                   ' Undo removes only the last glyph and moves X back to 6.
                   m.btnNoplateFundo.PerformClick()
                   Assert.Equal(6, CInt(m.numNoStringFX.Value))
                   Assert.Equal({Red, Black}, {Ui.PixelOf(m.picNoplateF.Image, 2, 4), Ui.PixelOf(m.picNoplateF.Image, 8, 4)})
                   ' Y is set to a non-zero value so the clear can be seen to reset both X and Y
                   ' to 0.
                   m.numNoStringFY.Value = 3
                   m.btnNoplateFClr.PerformClick()
                   Assert.Null(m.picNoplateF.Image)
                   Assert.Equal({0, 0}, Values(m.numNoStringFX, m.numNoStringFY))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearEmptiesThatPartOnly()
        Ui.Run(Sub()
                   Dim m = Started("クハ103")
                   Ui.Drop(m.lblHoukoumaku, Ui.Png(Color.Red, 32, 8))
                   Ui.Drop(m.lblGousyaFuda, Ui.Png(Color.Red, 16, 8))
                   ' The part's clear button empties only its own picture, and the other part
                   ' keeps its image.
                   m.btnHoukoumaku.PerformClick()
                   Assert.Null(m.picHoukouMaku.Image)
                   Assert.NotNull(m.picGousyaFuda.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewEmptiesPartsAndPreviewAndDropsTheHandLoadedBase()
        Ui.Run(Sub()
                   Dim m = Started("クハ103")
                   Ui.Drop(m.lblBaseFile, Ui.Png(Color.Blue, 128, 128))
                   Ui.Drop(m.lblHoukoumaku, Ui.Png(Color.Red, 32, 8))
                   Ui.Drop(m.lblNoplateF, Ui.Png(Color.Red, 6, 8))
                   ' A preview is made first so the test can check that New empties it too.
                   m.btnPreview.PerformClick()
                   ' New empties all fifteen part pictures and the preview, and puts the row's
                   ' kuha103.png back in place of the hand-loaded base.
                   m.MenusFileNew.PerformClick()
                   Assert.True(Pictures(m).All(Function(p) p.Image Is Nothing))
                   Assert.Null(m.picPreview.Image)
                   Assert.Equal("kuha103.png", m.lblBaseFile.Text)
                   Assert.Equal(White, Ui.PixelOf(m.picBaseFile.Image, 5, 5))
               End Sub)
    End Sub

    <Fact>
    Public Sub JustZoomsThePartPicturesAndActualSizeSetsThemBack()
        Ui.Run(Sub()
                   ' No vehicle is selected here, so the display mode switch works without a
                   ' loaded row.
                   Dim m = Ui.StartMain()
                   ' Just sets Zoom on every part picture, and actual size sets Normal again.
                   m.radPicJust.Checked = True
                   Assert.True(Pictures(m).All(Function(p) p.SizeMode = PictureBoxSizeMode.Zoom))
                   m.radPicNormal.Checked = True
                   Assert.True(Pictures(m).All(Function(p) p.SizeMode = PictureBoxSizeMode.Normal))
               End Sub)
    End Sub
End Class
