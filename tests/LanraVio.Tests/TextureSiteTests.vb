Imports System.IO

''' <summary>Base files from the local folder or the site, and 最新座標取得 (Tools menu).</summary>
Public Class TextureSiteTests
    Private Shared ReadOnly XmlDb As String = Path.Combine(Application.StartupPath, "XMLDB")
    Private Shared ReadOnly BaseFolder As String = Path.Combine(Application.StartupPath, "_parts", "000BaseFile")
    ''' <summary>
    ''' The four table files that a site refresh replaces and that KeepingData can copy from the
    ''' site folder.
    ''' </summary>
    Private Shared ReadOnly Tables As String() = {"Parts", "CarCategory", "GouCategory", "SubParts"}

    ''' <summary>Runs the body and then puts XMLDB and the base-file folder back as they were.</summary>
    Private Shared Sub KeepingData(body As Action, Optional siteTables As Boolean = False)
        ' Stores the contents of every XMLDB file, so changed files can be written back and new
        ' files, such as backups, deleted.
        Dim saved = Directory.GetFiles(XmlDb).ToDictionary(Function(f) f, Function(f) File.ReadAllBytes(f))
        ' Stores only the names of the base files: files added by a download are deleted, while
        ' files already there are not rewritten.
        Dim bases = Directory.GetFiles(BaseFolder)
        Try
            ' siteTables puts the site's tables in place before the body, so the program starts
            ' with vehicles such as キハ181 whose base files are not in the local folder.
            If siteTables Then
                For Each t In Tables
                    File.Copy(Path.Combine(Site.Folder, t & ".xml"), Path.Combine(XmlDb, t & ".xml"), True)
                Next
            End If
            body()
        Finally
            ' The restore runs in Finally so a failing body still leaves XMLDB as it was found:
            ' new files are deleted first, then every saved file is written back byte for byte.
            For Each f In Directory.GetFiles(XmlDb).Except(saved.Keys)
                File.Delete(f)
            Next
            For Each kv In saved
                File.WriteAllBytes(kv.Key, kv.Value)
            Next
            For Each f In Directory.GetFiles(BaseFolder).Except(bases)
                File.Delete(f)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' The base and sample pictures in this data are 128x128 white images; the centre pixel is
    ''' checked as a sample.
    ''' </summary>
    Private Shared Sub AssertWhite128(picture As PictureBox)
        Assert.Equal(New Size(128, 128), picture.Image.Size)
        Assert.Equal(Color.White.ToArgb(), Ui.PixelOf(picture.Image, 64, 64))
    End Sub

    <Fact>
    Public Sub SelectingAVehicleLoadsItsBaseAndSampleFromThePartsFolder()
        Ui.Run(Sub()
                   Dim main = Ui.StartMain()
                   ' Selecting a vehicle shows its base file name, loads both the base and sample
                   ' pictures from the local parts folder, and enables preview and save.
                   main.TreeView.SelectedNode = Ui.Vehicle(main, "クハ103")
                   Assert.Equal("クハ103", main.lblBaseName.Text)
                   Assert.Equal("kuha103.png", main.lblBaseFile.Text)
                   AssertWhite128(main.picBaseFile)
                   AssertWhite128(main.picSampleFile)
                   Assert.True(main.btnPreview.Enabled AndAlso main.btnSave.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub MissingBaseIsDownloadedFromTheSiteWhenTheBoxIsChecked()
        Site.Up()
        KeepingData(Sub() Ui.Run(Sub()
                                     Dim main = Ui.StartMain()
                                     Assert.True(main.chkFileNGMsg.Checked)
                                     ' キハ181 has no local base, so with chkFileNGMsg on the
                                     ' program downloads its base and its _tsmp sample into
                                     ' BaseFolder without opening a message box, and the window is
                                     ' enabled again afterwards.
                                     main.TreeView.SelectedNode = Ui.Vehicle(main, "キハ181")
                                     Assert.True(File.Exists(Path.Combine(BaseFolder, "kiha181.png")))
                                     Assert.True(File.Exists(Path.Combine(BaseFolder, "kiha181_tsmp.png")))
                                     AssertWhite128(main.picBaseFile)
                                     AssertWhite128(main.picSampleFile)
                                     Assert.True(main.Enabled)
                                 End Sub), siteTables:=True)
    End Sub

    <Fact>
    Public Sub MissingBaseWithTheBoxUncheckedShowsWhereItIsLookedFor()
        Site.Up()
        KeepingData(Sub() Ui.Run(Sub()
                                     Dim main = Ui.StartMain()
                                     ' With chkFileNGMsg off nothing is downloaded: a single
                                     ' message box, answered OK, names the missing path.
                                     main.chkFileNGMsg.Checked = False
                                     Ui.Answer(DialogResult.OK)
                                     main.TreeView.SelectedNode = Ui.Vehicle(main, "キハ181")
                                     Assert.StartsWith("ベースファイルが見つかりません。", Ui.Messages.Single())
                                     Assert.Contains(Path.Combine(BaseFolder, "kiha181.png"), Ui.Messages.Single())
                                     Assert.False(File.Exists(Path.Combine(BaseFolder, "kiha181.png")))
                                     ' The head-mark width control is still set up, with a maximum
                                     ' of 128 and a value of 32.
                                     Assert.Equal(128, main.numHeadMarkW.Maximum)
                                     Assert.Equal(32, main.numHeadMarkW.Value)
                                 End Sub), siteTables:=True)
    End Sub

    ''' <summary>Starts the program and runs Tools > 最新座標取得, with OK to its question and its result.</summary>
    Private Shared Function Refreshed() As FormMain
        Dim main = Ui.StartMain()
        ' Two OK answers, served in order: the first to the question before fetching and the
        ' second to the result message.
        Ui.Answer(DialogResult.OK)
        Ui.Answer(DialogResult.OK)
        main.MenusToolGetNewPoint.PerformClick()
        Return main
    End Function

    <Fact>
    Public Sub LatestCoordinatesReplaceTheTablesKeepBackupsAndRebuildTheTree()
        Site.Up()
        KeepingData(Sub()
                        ' Read before the refresh so it can be compared with the backup the
                        ' refresh leaves.
                        Dim oldParts = File.ReadAllBytes(Path.Combine(XmlDb, "Parts.xml"))
                        Ui.Run(Sub()
                                   Dim main = Refreshed()
                                   ' Messages(1) is the result box, which comes after the
                                   ' question.
                                   Assert.Equal("取得完了しました。", Ui.Messages(1))
                                   ' The site's tables add a third group, 第3集 追加車両, holding キハ181.
                                   Assert.Equal(3, main.TreeView.Nodes.Count)
                                   Assert.Equal("第3集 追加車両", main.TreeView.Nodes(2).Text)
                                   Assert.Equal("キハ181", main.TreeView.Nodes(2).Nodes(0).Text)
                                   Assert.True(main.Enabled)
                               End Sub)
                        ' Both the .xml and the .xsd of each table must match the site's copies
                        ' byte for byte.
                        For Each t In Tables
                            For Each ext In {".xml", ".xsd"}
                                Assert.Equal(File.ReadAllBytes(Path.Combine(Site.Folder, t & ext)), File.ReadAllBytes(Path.Combine(XmlDb, t & ext)))
                            Next
                        Next
                        ' The Parts.xml from before the refresh is kept as Parts.bxml.
                        Assert.Equal(oldParts, File.ReadAllBytes(Path.Combine(XmlDb, "Parts.bxml")))
                    End Sub)
    End Sub

    <Fact>
    Public Sub LatestCoordinatesWithoutTheSiteRestoreTheOldTables()
        ' Downloads now go to a free port with nothing listening, so the fetch fails.
        Site.Down()
        KeepingData(Sub()
                        Dim oldParts = File.ReadAllBytes(Path.Combine(XmlDb, "Parts.xml"))
                        Ui.Run(Sub()
                                   Dim main = Refreshed()
                                   ' The failure message takes the place of the result; the tree
                                   ' keeps its two groups and the window is enabled again.
                                   Assert.Equal("接続できないか、Parts.xml が見つかりません。", Ui.Messages(1))
                                   Assert.Equal(2, main.TreeView.Nodes.Count)
                                   Assert.True(main.Enabled)
                               End Sub)
                        ' Parts.xml ends up with its old bytes.
                        Assert.Equal(oldParts, File.ReadAllBytes(Path.Combine(XmlDb, "Parts.xml")))
                    End Sub)
    End Sub
End Class
