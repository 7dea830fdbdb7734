' Handles the tool and help menus and the parts tree on the main form. The refresh command
' replaces four XML/XSD pairs under XMLDB with copies downloaded from cstrTesturl, keeping the old
' files as .bxml/.bxsd. It then rebuilds madoDset and toggles the checked radio button so that
' radSel_CheckedChanged refills the tree. The tree groups madoPartsView rows by gousuu or by
' carcate, and each child node's Tag holds the row's index in that sorted view.
' TreeView_AfterSelect reads that Tag into mintSelRow, loads the base and sample images, enables
' preview and save, and fills the coordinate list.
Imports System.Net
Imports System.IO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ' TreeView選択パーツカーソル

#Region " イベント処理メソッド "
    ''' <summary>
    ''' 最新のゲームデータを取得
    ''' </summary>
    Private Sub MenusToolGetNewPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenusToolGetNewPoint.Click
        ' Created before the Try so that the Finally block can dispose it, even when the user
        ' cancels.
        Dim objWeb As New WebClient
        Try
            ' Button2 is Cancel, so pressing Enter on this prompt cancels the update.
            Dim dlg As DialogResult = MessageBox.Show("最新座標データに更新します。(インターネット接続必須)" & vbCrLf & _
                                  "既に最新であってもダウンロードします。手抜きですいません。", Me.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' Exit Sub inside the Try still runs the Finally block, so the form is re-enabled and
            ' the WebClient is disposed on every early exit.
            If dlg = DialogResult.Cancel Then
                Exit Sub
            End If
            ' The form stays disabled while the synchronous downloads run, and Finally turns it
            ' back on.
            Me.Enabled = False

            ' インターネットから最新xmlをダウンロードして読み込む。ネット接続できないなら中止し従来のを使用。
            Try
                ' 旧ファイル削除
                File.Delete(Application.StartupPath & "\XMLDB\Parts.bxml")
                ' File.Delete does not throw for a missing file, so this clears any backup left by
                ' an earlier run. Other errors are ignored, but if the first delete fails the
                ' second one is skipped.
                File.Delete(Application.StartupPath & "\XMLDB\Parts.bxsd")
            Catch ex As Exception
            End Try
            Try
                ' The current file becomes the backup. FileNotFoundException is ignored so that a
                ' first run without a local copy still downloads.
                File.Move(Application.StartupPath & "\XMLDB\Parts.xml", Application.StartupPath & "\XMLDB\Parts.bxml")
            Catch fileex As FileNotFoundException
            Catch ex As Exception
                ' Stops the whole update. Files already replaced in earlier steps stay replaced,
                ' and no reload is done.
                MessageBox.Show("Parts.xml バックアップ失敗。最新取得を中止します。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            Try
                ' The file name is appended directly to cstrTesturl, so that base value must end
                ' where a file name can follow.
                objWeb.DownloadFile(cstrTesturl & "Parts.xml", Application.StartupPath & "\XMLDB\Parts.xml")
            Catch ex As Exception
                MessageBox.Show("接続できないか、Parts.xml が見つかりません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Restores the backup. If there was no original file, this Move throws and the
                ' outer Catch reports it through subErrMsgShow.
                File.Move(Application.StartupPath & "\XMLDB\Parts.bxml", Application.StartupPath & "\XMLDB\Parts.xml")
                Exit Sub
            End Try
            Try
                ' The schema goes through the same backup, download and restore steps as the XML
                ' file above it.
                File.Move(Application.StartupPath & "\XMLDB\Parts.xsd", Application.StartupPath & "\XMLDB\Parts.bxsd")
            Catch fileex As FileNotFoundException
            Catch ex As Exception
                MessageBox.Show("Parts.xsd バックアップ失敗。最新取得を中止します。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            Try
                objWeb.DownloadFile(cstrTesturl & "Parts.xsd", Application.StartupPath & "\XMLDB\Parts.xsd")
            Catch ex As Exception
                MessageBox.Show("接続できないか、Parts.xsd が見つかりません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                File.Move(Application.StartupPath & "\XMLDB\Parts.bxsd", Application.StartupPath & "\XMLDB\Parts.xsd")
                Exit Sub
            End Try

            ' Same sequence for CarCategory. The pairs run in the order Parts, CarCategory,
            ' GouCategory, SubParts, and a failure stops before the later pairs.
            Try
                ' 旧ファイル削除
                File.Delete(Application.StartupPath & "\XMLDB\CarCategory.bxml")
                File.Delete(Application.StartupPath & "\XMLDB\CarCategory.bxsd")
            Catch ex As Exception
            End Try
            Try
                File.Move(Application.StartupPath & "\XMLDB\CarCategory.xml", Application.StartupPath & "\XMLDB\CarCategory.bxml")
            Catch fileex As FileNotFoundException
            Catch ex As Exception
                MessageBox.Show("CarCategory.xml バックアップ失敗。最新取得を中止します。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            Try
                objWeb.DownloadFile(cstrTesturl & "CarCategory.xml", Application.StartupPath & "\XMLDB\CarCategory.xml")
            Catch ex As Exception
                MessageBox.Show("接続できないか、CarCategory.xml が見つかりません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                File.Move(Application.StartupPath & "\XMLDB\CarCategory.bxml", Application.StartupPath & "\XMLDB\CarCategory.xml")
                Exit Sub
            End Try
            Try
                File.Move(Application.StartupPath & "\XMLDB\CarCategory.xsd", Application.StartupPath & "\XMLDB\CarCategory.bxsd")
            Catch fileex As FileNotFoundException
            Catch ex As Exception
                MessageBox.Show("CarCategory.xsd バックアップ失敗。最新取得を中止します。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            Try
                objWeb.DownloadFile(cstrTesturl & "CarCategory.xsd", Application.StartupPath & "\XMLDB\CarCategory.xsd")
            Catch ex As Exception
                MessageBox.Show("接続できないか、CarCategory.xsd が見つかりません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                File.Move(Application.StartupPath & "\XMLDB\CarCategory.bxsd", Application.StartupPath & "\XMLDB\CarCategory.xsd")
                Exit Sub
            End Try

            ' Same sequence for GouCategory, whose gouname values label the group nodes in the
            ' tree.
            Try
                ' 旧ファイル削除
                File.Delete(Application.StartupPath & "\XMLDB\GouCategory.bxml")
                File.Delete(Application.StartupPath & "\XMLDB\GouCategory.bxsd")
            Catch ex As Exception
            End Try
            Try
                File.Move(Application.StartupPath & "\XMLDB\GouCategory.xml", Application.StartupPath & "\XMLDB\GouCategory.bxml")
            Catch fileex As FileNotFoundException
            Catch ex As Exception
                MessageBox.Show("GouCategory.xml バックアップ失敗。最新取得を中止します。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            Try
                objWeb.DownloadFile(cstrTesturl & "GouCategory.xml", Application.StartupPath & "\XMLDB\GouCategory.xml")
            Catch ex As Exception
                MessageBox.Show("接続できないか、GouCategory.xml が見つかりません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                File.Move(Application.StartupPath & "\XMLDB\GouCategory.bxml", Application.StartupPath & "\XMLDB\GouCategory.xml")
                Exit Sub
            End Try
            Try
                File.Move(Application.StartupPath & "\XMLDB\GouCategory.xsd", Application.StartupPath & "\XMLDB\GouCategory.bxsd")
            Catch fileex As FileNotFoundException
            Catch ex As Exception
                MessageBox.Show("GouCategory.xsd バックアップ失敗。最新取得を中止します。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            Try
                objWeb.DownloadFile(cstrTesturl & "GouCategory.xsd", Application.StartupPath & "\XMLDB\GouCategory.xsd")
            Catch ex As Exception
                MessageBox.Show("接続できないか、GouCategory.xsd が見つかりません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                File.Move(Application.StartupPath & "\XMLDB\GouCategory.bxsd", Application.StartupPath & "\XMLDB\GouCategory.xsd")
                Exit Sub
            End Try

            ' Same sequence for SubParts, the last pair. It is reached only when every earlier
            ' pair succeeded.
            Try
                ' 旧ファイル削除
                File.Delete(Application.StartupPath & "\XMLDB\SubParts.bxml")
                File.Delete(Application.StartupPath & "\XMLDB\SubParts.bxsd")
            Catch ex As Exception
            End Try
            Try
                File.Move(Application.StartupPath & "\XMLDB\SubParts.xml", Application.StartupPath & "\XMLDB\SubParts.bxml")
            Catch fileex As FileNotFoundException
            Catch ex As Exception
                MessageBox.Show("SubParts.xml バックアップ失敗。最新取得を中止します。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            Try
                objWeb.DownloadFile(cstrTesturl & "SubParts.xml", Application.StartupPath & "\XMLDB\SubParts.xml")
            Catch ex As Exception
                MessageBox.Show("接続できないか、SubParts.xml が見つかりません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                File.Move(Application.StartupPath & "\XMLDB\SubParts.bxml", Application.StartupPath & "\XMLDB\SubParts.xml")
                Exit Sub
            End Try
            Try
                File.Move(Application.StartupPath & "\XMLDB\SubParts.xsd", Application.StartupPath & "\XMLDB\SubParts.bxsd")
            Catch fileex As FileNotFoundException
            Catch ex As Exception
                MessageBox.Show("SubParts.xsd バックアップ失敗。最新取得を中止します。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            Try
                objWeb.DownloadFile(cstrTesturl & "SubParts.xsd", Application.StartupPath & "\XMLDB\SubParts.xsd")
            Catch ex As Exception
                MessageBox.Show("接続できないか、SubParts.xsd が見つかりません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                File.Move(Application.StartupPath & "\XMLDB\SubParts.bxsd", Application.StartupPath & "\XMLDB\SubParts.xsd")
                Exit Sub
            End Try

            ' 再読み込み
            madoDset.Clear()
            ' The old DataSet is cleared and disposed before a new one is assigned, and
            ' subAdoTableCrt then runs against the fresh, empty DataSet.
            madoDset.Dispose()
            madoDset = New DataSet
            subAdoTableCrt()

            ' Setting Checked to False and back to True raises CheckedChanged, so
            ' radSel_CheckedChanged rebuilds the tree from the new DataSet even though the chosen
            ' mode does not change.
            If radSelGou.Checked Then
                radSelGou.Checked = False
                radSelGou.Checked = True
            ElseIf radSelKind.Checked Then
                radSelKind.Checked = False
                radSelKind.Checked = True
            End If
            'この行が必要らしい。VB6や旧ADOでは不要だったのに・・・
            If radSelGou.Checked = False And radSelKind.Checked = False Then
                ' If neither radio button was checked, checking radSelGou raises CheckedChanged,
                ' so the tree is still rebuilt, grouped by gousuu.
                radSelGou.Checked = True
            End If

            ' Resets the editing area and base file, as selecting a group node does, because the
            ' old selection's row index may not match the reloaded data.
            subHensyuInit(True)
            lblBaseName.Text = "ツリー表示から車両を選択して下さい。"
            subBasefileInit()
            ToolsMsg.Text = "ツリーから作成したい車両を選択し、各領域に部品画像をドラッグドロップして下さい。" & _
                            "座標は左から X:→ Y:↓ WIDTH:幅 HEIGHT:高さ ﾌﾟﾚｰﾄ文字座標は X:→ Y:↓"
            MessageBox.Show("取得完了しました。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ' Reflection supplies the class and method names, so the error message names this
            ' handler.
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod().Name)
        Finally
            ' Runs after success, after every Exit Sub and after errors alike.
            Me.Enabled = True
            objWeb.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' メニュー｜ヘルプ｜FOXヘルプ
    ''' </summary>
    Private Sub MenusHelpfoxhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenusHelpfoxhelp.Click
        ' Any failure to open the help page is ignored, so the menu item simply does nothing.
        Try
            '「VRM FOX ヘルプのページ」表示
            Process.Start(cstrFoxHelphp)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' メニュー｜ヘルプ｜説明
    ''' </summary>
    Private Sub MenusHelpSetumei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenusHelpSetumei.Click
        ' The readme is looked up in the application's startup folder and opened with its
        ' associated program. Errors are ignored.
        Try
            'readmeファイル表示
            Process.Start(Application.StartupPath & "\" & cstrReadMe)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' メニュー｜ヘルプ｜最新情報
    ''' </summary>
    Private Sub MenusHelpNews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenusHelpNews.Click
        ' Opens the news page with the system's default handler and ignores failures.
        Try
            '「VRM FOX 最新情報」のページ表示
            Process.Start(cstrFoxNewshp)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' メニュー｜ヘルプ｜バージョン情報
    ''' </summary>
    Private Sub MenusHelpVerinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenusHelpVerinfo.Click
        Try
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly after the dialog returns.
            Dim fv As New FormVer
            fv.ShowDialog()
            fv.Dispose()
        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''' <summary>
    ''' パーツグループ or パーツ名 切替
    ''' </summary>
    ''' <remarks>
    ''' TreeView を再ロードする
    ''' </remarks>
    Private Sub radSel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSelGou.CheckedChanged, radSelKind.CheckedChanged
        ' Runs for every Checked change of either button, so one switch can rebuild the tree once
        ' for the button being cleared and once for the button being set.
        Try

            ' Clearing first means that when neither button is checked, no Case matches and the
            ' tree stays empty.
            TreeView.Nodes.Clear()


            ' The previous group key starts as Nothing. VB compares Nothing as equal to an empty
            ' string, so a first row with an empty key would not open a group.
            Dim strCompareGrp As String = Nothing
            Dim strCompareChld As String = Nothing
            Dim objParentNode As System.Windows.Forms.TreeNode = Nothing
            Dim objChildNode As System.Windows.Forms.TreeNode = Nothing


            ' Select Case True takes the first matching branch, so grouping by gousuu wins if both
            ' buttons read as checked.
            Select Case True
                Case radSelGou.Checked = True
                    ' パーツグループ単位

                    ' リストビュー(Parts基点)をソートするプロパティのセット
                    madoPartsView.Sort = "gousuu ASC,goudno ASC"

                    ' Control-break loop: the sort keeps rows with equal gousuu adjacent, and a
                    ' new parent node starts whenever the key changes. For keys 1, 1, 2 this gives
                    ' two parents, holding two children and one child.
                    For t As Integer = 0 To madoPartsView.Count - 1

                        ' 3項、台数
                        strCompareGrp = madoPartsView.Item(t).Item("gousuu").ToString
                        If strCompareGrp <> strCompareChld Then
                            ' ブレイク時、パーツ台数、台数名ビューのロード
                            strCompareChld = strCompareGrp
                            ' パーツに対する、パーツグループ名のセット
                            madoGouView.RowFilter = "gousuu = '" & strCompareGrp & "'"
                            ' 親ノードに台数名をセット
                            objParentNode = New System.Windows.Forms.TreeNode
                            ' The parent text comes from the first gou row matching the filter. If
                            ' none matches, Item(0) throws, the outer Catch reports it, and the
                            ' tree keeps the nodes added so far.
                            objParentNode.Text = madoGouView.Item(0).Item("gouname").ToString
                            ' 親ノードをトリーに登録
                            TreeView.Nodes.Add(objParentNode)

                        End If

                        ' The child is always added to the current parent, which exists because
                        ' the first row always opens a group, except in the empty-key case.
                        objChildNode = New System.Windows.Forms.TreeNode
                        objChildNode.Text = madoPartsView.Item(t).Item("basename").ToString
                        ' Tagに、パーツの行番号をセット
                        objChildNode.Tag = t
                        ' 子ノードに車種名称をセット
                        objParentNode.Nodes.Add(objChildNode)

                    Next

                Case radSelKind.Checked = True
                    ' 車両単位
                    ' リストビュー(Parts基点)をソートするプロパティのセット
                    madoPartsView.Sort = "carcate ASC,cardno ASC"

                    ' Same control-break loop, grouped by carcate, with the category name looked
                    ' up through madoCarView.
                    For t As Integer = 0 To madoPartsView.Count - 1

                        ' 2項、車両種別
                        strCompareGrp = madoPartsView.Item(t).Item("carcate").ToString

                        If strCompareGrp <> strCompareChld Then
                            ' ブレイク時、パーツ台数、台数名ビューのロード
                            strCompareChld = strCompareGrp
                            ' パーツに対する、車種名のセット
                            madoCarView.RowFilter = "carcate = '" & strCompareGrp & "'"
                            ' 親ノードに車種名称をセット
                            objParentNode = New System.Windows.Forms.TreeNode
                            ' As in the gousuu branch, the carcate must have at least one matching
                            ' row in madoCarView, or Item(0) throws.
                            objParentNode.Text = madoCarView.Item(0).Item("carcatename").ToString
                            ' 親ノードをツリーに登録()
                            TreeView.Nodes.Add(objParentNode)

                        End If

                        ' The text joins gousuu and basename with one space, so gousuu 3 and
                        ' basename X show as "3 X".
                        objChildNode = New System.Windows.Forms.TreeNode
                        objChildNode.Text = _
                        madoPartsView.Item(t).Item("gousuu").ToString & " " & _
                        madoPartsView.Item(t).Item("basename").ToString
                        ' Tagに、パーツの行番号をセット
                        objChildNode.Tag = t
                        ' 子ノードにパーツ名をセット
                        objParentNode.Nodes.Add(objChildNode)
                    Next

            End Select

        Catch ex As Exception
            ' Reports any lookup failure raised while the tree is being built.
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Sub
    ''' <summary>
    ''' TreeView ノード選択後処理
    ''' </summary>
    Private Sub TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect

        ' These paths stay Nothing when the manual-load branch below is skipped.
        Dim strLocalSamplepath As String = Nothing
        Dim strLocalBasepath As String = Nothing
        Dim strBaseFile As String = Nothing
        Dim strSampleFile As String = Nothing

        ' Used only when an image file is missing and the download option is checked.
        Dim objWeb As New WebClient
        Try

            ' Level 0 is a group node and has no row behind it. Selecting it resets the editing
            ' area and leaves mintSelRow as it was.
            If e.Node.Level < 1 Then
                ' 何もしない
                subHensyuInit(True)
                subBasefileInit()
                Exit Sub
            End If

            ' TreeView 選択時にデータグリッドビューに1レコード表示
            Dim intTagNo As Integer = CInt(e.Node.Tag)

            ' 現在選択行をグローバルモジュールに待避
            mintSelRow = intTagNo

            ' 変数初期化
            subHensyuInit(False)

            ' 選択車両名キャプションにセット
            lblBaseName.Text = madoPartsView.Item(intTagNo).Item("basename").ToString()

            ' When the label reads "手動ロード", the manually loaded base image is kept. The row,
            ' caption and coordinates still update below.
            If lblBaseFile.Text <> "手動ロード" Then
                ' 手動ロード以外ならベースファイル再読込
                subBasefileInit()

                ' 車カテゴリテーブルにセット
                madoCarView.RowFilter = "carcate = '" _
                    & madoPartsView.Item(intTagNo).Item("carcate").ToString() & "'"

                ' ベースファイル用にファイル名をセット
                lblBaseFile.Text = (madoPartsView.Item(intTagNo).Item("basefile").ToString()).Trim
                ' 拡張子前にサンプルインサート
                Dim intPoint As Integer = InStr(lblBaseFile.Text, ".")
                ' InStr is 1-based and finds the first dot, so "abc.png" (dot at 4) becomes
                ' "abc_tsmp.png" and "a.b.png" becomes "a_tsmp.b.png". With no dot, no sample name
                ' is built.
                If intPoint > 0 Then
                    strSampleFile = lblBaseFile.Text.Substring(0, intPoint - 1) & "_tsmp" & lblBaseFile.Text.Substring(intPoint - 1)
                End If

                ' Only the non-128 case changes the base name, to allblack.png. The sample name
                ' still comes from the row's basefile.
                If radSize128.Checked Then
                    '128デフ用ファイル名を生成
                Else
                    ' 512用ファイル名を生成
                    lblBaseFile.Text = "allblack.png"
                End If

                ' ピクチャーボックスにファイル表示
                ' フルパスの変数が nullだとダメだった。
                strLocalBasepath = IO.Path.Combine(Application.StartupPath, "_parts", "000BaseFile", lblBaseFile.Text)
                ' Base and sample images are both read from _parts\000BaseFile under the startup
                ' folder.
                strLocalSamplepath = IO.Path.Combine(Application.StartupPath, "_parts", "000BaseFile", strSampleFile)

                ' A clone of the ErrorImage is shown first, so the box displays the error image
                ' unless the load below succeeds.
                picBaseFile.Image = CType(picBaseFile.ErrorImage.Clone, Image)
                Try
                    picBaseFile.Load(strLocalBasepath)
                Catch eBasefile As FileNotFoundException
                    ' When checked, a missing base file is fetched from cstrTesturl under the same
                    ' name and loaded again. Otherwise the user is told where to place it.
                    If chkFileNGMsg.Checked Then
                        Me.Enabled = False
                        Try
                            objWeb.DownloadFile(cstrTesturl & lblBaseFile.Text, strLocalBasepath)
                            picBaseFile.Load(strLocalBasepath)
                        Catch ex As Exception
                            MessageBox.Show("接続できないか、ＵＲＬが見つかりません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Else
                        MessageBox.Show("ベースファイルが見つかりません。" & vbCrLf & _
                            strLocalBasepath & " が存在するか確認して下さい。" & vbCrLf & vbCrLf & _
                            "右上リンクよりベースファイルをダウンロードし上記パスへ格納して下さい。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Catch ex As Exception
                    ' Errors other than a missing file are reported but do not stop the rest of
                    ' the selection handling.
                    subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod().Name)
                Finally
                    ' Re-enables the form whether or not the download ran.
                    Me.Enabled = True
                End Try

                ' Same placeholder, load and optional-download pattern for the sample image,
                ' except that every failure here is silent.
                picSampleFile.Image = CType(picSampleFile.ErrorImage.Clone, Image)
                Try
                    ' A missing sample file is optional, so the selection goes on without it.
                    picSampleFile.Load(strLocalSamplepath)
                Catch eSSamplefile As FileNotFoundException
                    If chkFileNGMsg.Checked Then
                        Me.Enabled = False
                        Try
                            objWeb.DownloadFile(cstrTesturl & strSampleFile, strLocalSamplepath)
                            picSampleFile.Load(strLocalSamplepath)
                        Catch ex As Exception

                        End Try
                    End If
                Catch ex As Exception

                Finally
                    Me.Enabled = True
                End Try
            End If

            ' The buttons and their matching menu items are switched together so that both stay in
            ' step with whether a base image is present.
            If picBaseFile.Image IsNot Nothing Then
                btnPreview.Enabled = True
                btnSave.Enabled = True
                MenusFilePreview.Enabled = True
                MenusFileNsave.Enabled = True
            Else
                btnPreview.Enabled = False
                btnSave.Enabled = False
                MenusFilePreview.Enabled = False
                MenusFileNsave.Enabled = False
            End If

            ' 座標一覧にデータをセットする
            subZahyoDataSet()
        Catch ex As Exception
            ' Catches failures such as a node Tag that does not convert to an integer or an index
            ' outside madoPartsView.
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString, System.Reflection.MethodBase.GetCurrentMethod().Name)
        Finally
            ' Disposed on every path, including the Level-0 early exit.
            objWeb.Dispose()
        End Try
    End Sub

#End Region

End Class
