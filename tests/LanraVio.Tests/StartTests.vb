Imports System.Reflection

''' <summary>
''' Checks the start-up state of the main window built from the XMLDB tables, the category view and
''' the version dialog.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartReadsTheTablesAndGroupsVehiclesByGou()
        Ui.Run(Sub()
                   Dim main = Ui.StartMain()
                   ' By default the tree groups vehicles by Gou: two group nodes, each holding its
                   ' vehicles in the order shown.
                   Assert.Equal(New String() {"第1集 通勤形", "第2集 特急・急行形"}, Ui.Texts(main.TreeView.Nodes))
                   Assert.Equal(New String() {"クハ103", "キハ40"}, Ui.Texts(main.TreeView.Nodes(0).Nodes))
                   Assert.Equal(New String() {"クハ481"}, Ui.Texts(main.TreeView.Nodes(1).Nodes))
                   ' Default choices at start: Gou grouping, size 128, chkFileNGMsg on, and no
                   ' preview until a vehicle is chosen.
                   Assert.True(main.radSelGou.Checked)
                   Assert.True(main.radSize128.Checked)
                   Assert.True(main.chkFileNGMsg.Checked)
                   Assert.False(main.btnPreview.Enabled)
                   ' After start, madoDset holds four tables.
                   Assert.Equal(4, main.madoDset.Tables.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub CategoryViewGroupsVehiclesByCarCategory()
        Ui.Run(Sub()
                   Dim main = Ui.StartMain()
                   ' Checking radSelKind rebuilds the tree at once. In this view each vehicle's
                   ' text carries a number that restarts at 1 in each category, which is why
                   ' Ui.Vehicle matches names by their end.
                   main.radSelKind.Checked = True
                   Assert.Equal(New String() {"電車", "気動車"}, Ui.Texts(main.TreeView.Nodes))
                   Assert.Equal(New String() {"1 クハ103", "2 クハ481"}, Ui.Texts(main.TreeView.Nodes(0).Nodes))
                   Assert.Equal(New String() {"1 キハ40"}, Ui.Texts(main.TreeView.Nodes(1).Nodes))
               End Sub)
    End Sub

    <Fact>
    Public Sub VersionDialogShowsTitleAndVersionAndClosesOnOk()
        Dim asm = GetType(FormMain).Assembly
        ' The expected title and version are read from the built assembly, so the test follows
        ' whatever it declares.
        Dim title = asm.GetCustomAttribute(Of AssemblyTitleAttribute)().Title
        Dim shown As FormVer = Nothing
        Ui.Run(Sub()
                   Dim main = Ui.StartMain()
                   Ui.Expect(Sub(dlg)
                                 shown = CType(dlg, FormVer)
                                 Assert.Equal("バージョン情報", dlg.Text)
                                 Assert.Equal(title, shown.lblTitle.Text)
                                 Assert.Contains(asm.GetName().Version.ToString(), shown.lblVersion.Text)
                                 ' OK must close the dialog; the handler runs while the dialog is
                                 ' modal, and the test checks after Run that it was disposed.
                                 shown.btnOK.PerformClick()
                             End Sub)
                   main.MenusHelpVerinfo.PerformClick()
               End Sub)
        Assert.NotNull(shown)
        Assert.True(shown.IsDisposed)
    End Sub
End Class
