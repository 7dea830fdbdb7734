Imports System.IO

''' <summary>The sub-part editor (FormSubp): opening, sub-part choice, digits, preview, save, transfer.</summary>
Public Class SubpTests
    ''' <summary>
    ''' The six digit slots in order; a sub-part makes only as many of them usable as it has digits.
    ''' </summary>
    Private Shared Function Slots(f As FormSubp) As Label()
        Return {f.lblNo1, f.lblNo2, f.lblNo3, f.lblNo4, f.lblNo5, f.lblNo6}
    End Function

    <Fact>
    Public Sub EditBesideARunNumberListsThatVehiclesSubPartsAndTheHeadButtonAll()
        Ui.Run(Sub()
                   Dim m = Ui.StartMain()
                   ' クハ103 has two sub-parts, and btnSubpart1 opens the editor with just those
                   ' listed.
                   m.TreeView.SelectedNode = Ui.Vehicle(m, "クハ103")
                   Ui.Expect(Sub(dlg)
                                 Dim f = CType(dlg, FormSubp)
                                 Assert.Equal({"運行番号 2桁", "運行番号 3桁"}, Ui.Texts(f.STreeView.Nodes))
                                 ' btnRetBangou is enabled when the editor is opened from a
                                 ' vehicle's run-number button.
                                 Assert.True(f.btnRetBangou.Enabled)
                                 f.btnRet.PerformClick()
                             End Sub)
                   m.btnSubpart1.PerformClick()
                   m.TreeView.SelectedNode = Ui.Vehicle(m, "クハ481")
                   Ui.Expect(Sub(dlg)
                                 Dim f = CType(dlg, FormSubp)
                                 Assert.Equal({"運行番号 2桁", "編成番号 4桁"}, Ui.Texts(f.STreeView.Nodes))
                                 ' Selects 編成番号 4桁 before closing; the opening from the head
                                 ' button below expects the second node to be selected.
                                 f.STreeView.SelectedNode = f.STreeView.Nodes(1)
                                 f.btnRet.PerformClick()
                             End Sub)
                   ' btnSubpart3 opens the editor for クハ481's sub-parts.
                   m.btnSubpart3.PerformClick()
                   Ui.Expect(Sub(dlg)
                                 Dim f = CType(dlg, FormSubp)
                                 ' The head button lists four sub-parts with btnRetBangou
                                 ' disabled, and the second node is the selected one.
                                 Assert.Equal(4, f.STreeView.Nodes.Count)
                                 Assert.False(f.btnRetBangou.Enabled)
                                 Assert.Same(f.STreeView.Nodes(1), f.STreeView.SelectedNode)
                                 f.btnRet.PerformClick()
                             End Sub)
                   m.btnSubpH.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectingASubPartGivesABlackCanvasOfItsSizeAndItsSlots()
        Ui.Run(Sub()
                   Dim m = Ui.StartMain()
                   Ui.Expect(Sub(dlg)
                                 Dim f = CType(dlg, FormSubp)
                                 ' Before any sub-part is chosen, the row with subpartno 1 gets
                                 ' the ban2 value "8:0". The test expects that choosing 運行番号 2桁
                                 ' afterwards reports its second digit's coordinates as invalid.
                                 m.madoDset.Tables("SubParts").Select("subpartno = 1")(0)("ban2") = "8:0"
                                 f.STreeView.SelectedNode = f.STreeView.Nodes(1)
                                 Assert.Equal("運行番号 3桁", f.lblSpName.Text)
                                 ' The canvas takes the sub-part's size, 24x8 for three digits,
                                 ' and is black, checked here at (20,4).
                                 Assert.Equal(New Size(24, 8), f.picBaseFile.Image.Size)
                                 Assert.Equal(Color.Black.ToArgb(), Ui.PixelOf(f.picBaseFile.Image, 20, 4))
                                 ' A slot counts when it both takes drops and is blue; the first
                                 ' three pass and the other three fail.
                                 Assert.Equal({True, True, True, False, False, False}, Slots(f).Select(Function(l) l.AllowDrop AndAlso l.ForeColor = Color.Blue))
                                 ' OK for the message box that the invalid coordinates raise.
                                 Ui.Answer(DialogResult.OK)
                                 f.STreeView.SelectedNode = f.STreeView.Nodes(0)
                                 Assert.Equal("２桁目の座標データが不正です。", Ui.Messages.Last())
                                 ' After that message the first two slots still take drops.
                                 Assert.Equal({True, True, False, False, False, False}, Slots(f).Select(Function(l) l.AllowDrop))
                                 f.btnRet.PerformClick()
                             End Sub)
                   m.btnSubpH.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub DigitsAppearInTheirSlotsScaledByTheMainSizeAndSaveWritesThePreview()
        Dim folder = Ui.NewFolder()
        Ui.Run(Sub()
                   Dim m = Ui.StartMain()
                   ' radSize256 doubles the 24x8 sub-part to a 48x16 preview, so each 8-pixel slot
                   ' becomes 16 pixels wide.
                   m.radSize256.Checked = True
                   m.mstrSaveDir = folder
                   Ui.Expect(Sub(dlg)
                                 Dim f = CType(dlg, FormSubp)
                                 Ui.Answer(DialogResult.OK)
                                 ' Saving before any preview only gives a message box, which is
                                 ' answered OK above.
                                 f.btnSave.PerformClick()
                                 Assert.Equal("プレビュー画像が作成されていません。保存できません。", Ui.Messages.Last())
                                 ' 運行番号 3桁: 24x8, slots of 8x8 side by side; the third one stays empty
                                 f.STreeView.SelectedNode = f.STreeView.Nodes(1)
                                 Ui.Drop(f.lblNo1, Ui.Png(Color.Red, 8, 8))
                                 Ui.Drop(f.lblNo2, Ui.Png(Color.Lime, 8, 8))
                                 f.btnPreview.PerformClick()
                                 Assert.Equal(New Size(48, 16), f.picPreview.Image.Size)
                                 ' At y 8, x 6 falls in the first scaled slot (0 to 15), x 24 in
                                 ' the second (16 to 31), and x 40 in the empty third (32 to 47),
                                 ' which stays black.
                                 Assert.Equal({Color.Red.ToArgb(), Color.Lime.ToArgb(), Color.Black.ToArgb()},
                                              {Ui.PixelOf(f.picPreview.Image, 6, 8), Ui.PixelOf(f.picPreview.Image, 24, 8), Ui.PixelOf(f.picPreview.Image, 40, 8)})
                                 ' Dropping a base file removes the current preview, so a preview
                                 ' must be made again.
                                 Ui.Drop(f.lblBaseFile, Ui.Png(Color.Blue, 24, 8))
                                 Assert.Null(f.picPreview.Image)
                                 ' a digit's black is transparent: the base shows through
                                 Ui.Drop(f.lblNo3, Ui.Png(Color.Black, 8, 8))
                                 ' OnKeyUp with F2 builds the preview again, this time on the blue
                                 ' base.
                                 Ui.Raise(f, "OnKeyUp", New KeyEventArgs(Keys.F2))
                                 ' The lime digit still covers the second slot, while the black
                                 ' digit in the third lets the blue base show at x 40.
                                 Assert.Equal({Color.Lime.ToArgb(), Color.Blue.ToArgb()}, {Ui.PixelOf(f.picPreview.Image, 24, 8), Ui.PixelOf(f.picPreview.Image, 40, 8)})
                                 Ui.Expect(Sub(save)
                                               ' The save dialog starts in the main window's
                                               ' mstrSaveDir.
                                               Assert.Equal(folder, CType(Ui.OwnerOf(save), SaveFileDialog).InitialDirectory)
                                               Ui.SaveAs(save, Path.Combine(folder, "number.png"))
                                           End Sub)
                                 f.btnSave.PerformClick()
                                 Using saved As New Bitmap(Path.Combine(folder, "number.png"))
                                     ' The saved PNG has the preview's 48x16 size and the red
                                     ' digit at (6,8).
                                     Assert.Equal(New Size(48, 16), saved.Size)
                                     Assert.Equal(Color.Red.ToArgb(), saved.GetPixel(6, 8).ToArgb())
                                 End Using
                                 f.btnRet.PerformClick()
                             End Sub)
                   m.btnSubpH.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub TransferPutsThePreviewIntoTheMainRunNumberAndCloses()
        Dim editor As FormSubp = Nothing
        Ui.Run(Sub()
                   Dim m = Ui.StartMain()
                   m.TreeView.SelectedNode = Ui.Vehicle(m, "クハ103")
                   Ui.Expect(Sub(dlg)
                                 editor = CType(dlg, FormSubp)
                                 editor.STreeView.SelectedNode = editor.STreeView.Nodes(0)
                                 Ui.Drop(editor.lblNo1, Ui.Png(Color.Red, 8, 8))
                                 Ui.Drop(editor.lblNo2, Ui.Png(Color.Lime, 8, 8))
                                 ' btnRetBangou passes the editor's digits to the main window; no
                                 ' preview button is clicked first.
                                 editor.btnRetBangou.PerformClick()
                             End Sub)
                   m.btnSubpart1.PerformClick()
                   ' After the transfer the editor is hidden. picUnban1 holds a 16x8 image at the
                   ' default size: red at (3,4) in the first 8-pixel slot and lime at (12,4) in
                   ' the second.
                   Assert.False(editor.Visible)
                   Assert.Equal(New Size(16, 8), m.picUnban1.Image.Size)
                   Assert.Equal({Color.Red.ToArgb(), Color.Lime.ToArgb()}, {Ui.PixelOf(m.picUnban1.Image, 3, 4), Ui.PixelOf(m.picUnban1.Image, 12, 4)})
                   m.btnPreview.PerformClick()
                   ' The run number is then drawn into the main preview, where (20,28) shows its
                   ' lime digit.
                   Assert.Equal(Color.Lime.ToArgb(), Ui.PixelOf(m.picPreview.Image, 20, 28))
               End Sub)
    End Sub
End Class
