''' <summary>
''' A form that builds a composite image from a base picture and up to six dropped digit pictures,
''' using the part rows in FormMain.madoSubPartsView. Load fills the tree from that view. Selecting
''' a node resets the digit slots, reads the part size and each slot's rectangle from the row, and
''' enables the first "msuu" slots. Dropping .bmp or .png files on the labels loads them into the
''' matching picture boxes. subImageCrt then draws the base and the enabled digits, scaled by
''' FormMain's size radio buttons, into picPreview and FormMain.mOldBanBitmap. The result can be
''' saved as a PNG file or, when prpHensyuNo is 1 to 3, passed to one of FormMain's picUnban boxes;
''' both properties must be set before the form loads, because Load reads them.
''' </summary>
Public Class FormSubp
    ''' <summary>
    ''' The label ForeColor doubles as the on/off flag for each digit slot: subImageCrt draws a slot
    ''' only when its label shows cOKColor, so changing these colors changes what gets drawn.
    ''' </summary>
    Private cNGColor As Color = Color.Red
    Private cOKColor As Color = Color.Blue

    ''' <summary>
    ''' Part width and height in unscaled pixels, parsed from the row's "spsize" value as "X:Y".
    ''' They size the black default base, the preview canvas (times the zoom rate) and the first
    ''' bitmap in subSaveFile. If a row fails to parse, the values from the last good row stay in
    ''' use.
    ''' </summary>
    Private mSizeX As Integer = 0
    Private mSizeY As Integer = 0
    ''' <summary>
    ''' Number of digit slots the selected part uses, read from "msuu". Any value of 6 or more
    ''' enables all six slots, and 0 or less enables none.
    ''' </summary>
    Private mMojisuu As Integer = 0
    ''' <summary>
    ''' Each slot array holds X, Y, width and height from "banN" split on ':', in unscaled pixels.
    ''' For example, "10:4:8:12" gives X=10, Y=4, W=8, H=12. The arrays are not cleared between
    ''' selections, so a slot that is not enabled, or that fails to parse, keeps its earlier values.
    ''' </summary>
    Private mNo1() As Integer = {0, 0, 0, 0}
    Private mNo2() As Integer = {0, 0, 0, 0}
    Private mNo3() As Integer = {0, 0, 0, 0}
    Private mNo4() As Integer = {0, 0, 0, 0}
    Private mNo5() As Integer = {0, 0, 0, 0}
    Private mNo6() As Integer = {0, 0, 0, 0}
    Private mstrSubPartNo As String
    Private mintHensyuNo As Integer

    ''' <summary>
    ''' The trimmed value is pasted as-is inside "subpartno IN (...)", so it must already be a list
    ''' that DataView.RowFilter accepts. A blank value shows all rows.
    ''' </summary>
    Public WriteOnly Property prpSubPartNo As String
        Set(value As String)
            mstrSubPartNo = value.TrimEnd
        End Set
    End Property
    ''' <summary>
    ''' A value of 0 disables the transfer button and reselects the remembered tree node on load.
    ''' Values 1, 2 and 3 pick a picUnban target. Any other nonzero value enables the button, but
    ''' the form then closes without assigning anything.
    ''' </summary>
    Public WriteOnly Property prpHensyuNo As Integer
        Set(value As Integer)
            mintHensyuNo = value
        End Set
    End Property

    ''---------------------------------------------------------------------------
    ''   メッセージ表示部（例外発生時）
    ''---------------------------------------------------------------------------
    Private Sub subErrMsgShow(ByVal inMsg As String, ByVal inMtype As String, ByVal inMname As String)
        ' Adds the failing type and method names under the message. The inner Catch shows a plain
        ' second box if building or showing the first one throws.
        Try
            MessageBox.Show(inMsg & vbCrLf & vbCrLf & "SOURCE： " & inMtype & vbCrLf & "METHOD： " & inMname, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "異常メッセージ出力の異常", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''   読み込み処理
    ''---------------------------------------------------------------------------
    Private Sub FormSubp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Layout is suspended while the tree is filled, and the Finally block resumes it even
            ' when loading fails.
            Me.SuspendLayout()
            ''　フォームの開始位置を設定
            Me.Top = FormMain.Top + 30
            Me.Left = FormMain.Left + 70
            ToolsMsg.Text = "データ読み込み中です。しばらくお待ちください。"

            Dim InNode As TreeNode = Nothing

            ' The filter and sort are set on FormMain's shared view and are not restored by this
            ' form, so they stay in effect after it closes.
            If mstrSubPartNo.TrimEnd = "" Then
                FormMain.madoSubPartsView.RowFilter = ""
            Else
                FormMain.madoSubPartsView.RowFilter = "subpartno IN (" & mstrSubPartNo & ")"
            End If
            ' The sort is applied before the loop so that the row position stored in each node's
            ' Tag matches the view order. AfterSelect indexes the view by that position, so the
            ' filter and sort must not change while the form is open.
            FormMain.madoSubPartsView.Sort = "subpartno ASC"
            For IntiNode As Integer = 0 To FormMain.madoSubPartsView.Count - 1
                InNode = New TreeNode
                InNode.Text = FormMain.madoSubPartsView(IntiNode)("spname").ToString
                ' Tag holds the row's position in the sorted, filtered view, not the subpartno
                ' key.
                InNode.Tag = IntiNode
                STreeView.Nodes.Add(InNode)
            Next
            ' Setting SelectedNode raises AfterSelect, which loads that part. An out-of-range
            ' mOldTreeIndex throws, and the outer Catch reports it.
            If mintHensyuNo = 0 Then
                btnRetBangou.Enabled = False
                STreeView.SelectedNode = STreeView.Nodes(FormMain.mOldTreeIndex)
            Else
                btnRetBangou.Enabled = True
            End If
            ToolsMsg.Text = "ツリーから作成番号を選択し、各領域に部品画像をドラッグドロップして下さい。"

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        Finally
            Me.ResumeLayout()
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''   各項目用キー操作
    ''---------------------------------------------------------------------------
    Private Sub FormSubp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Try

            ' F2 is matched by the key's name and runs the same path as the preview button. The
            ' event arguments are not used, so passing Nothing is harmless.
            If UCase(e.KeyCode.ToString) = "F2" Then
                Call btnPreview_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''   ツリー操作
    ''---------------------------------------------------------------------------
    Private Sub STreeView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles STreeView.AfterSelect
        Dim strSize() As String = Nothing
        Dim bmpBeans As Bitmap = Nothing
        Dim gBeans As Graphics = Nothing

        Try
            ' The index is saved in FormMain so that the next opening with prpHensyuNo 0 can
            ' restore the same node.
            FormMain.mOldTreeIndex = STreeView.SelectedNode.Index
            Dim intRowIndex As Integer = CInt(e.Node.Tag)
            ' Passing False disables all six slots and turns their labels red, but keeps any digit
            ' images already loaded. Images dropped for one part therefore carry over to the next,
            ' and the slot enabling below decides which ones are drawn.
            Call subHensyuInit(False)
            lblSpName.Text = FormMain.madoSubPartsView(intRowIndex)("spname").ToString
            ' Disposes the current base and preview images before a new black base replaces them.
            Call subBasefileInit()
            Try
                ' "spsize" is expected as "X:Y"; for example, "32:16" gives mSizeX 32 and mSizeY
                ' 16. On a parse error only a warning is shown, and the sizes from the previous
                ' part remain.
                strSize = FormMain.madoSubPartsView(intRowIndex)("spsize").ToString.Split(":"c)
                mSizeX = CInt(strSize(0))
                mSizeY = CInt(strSize(1))
            Catch ex As Exception
                MessageBox.Show("パーツサイズの座標データが不正です。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try

            ' The black fill becomes the default base. The base is drawn without the color key in
            ' subImageCrt, so its black stays opaque, while black in the digit images becomes
            ' transparent over it.
            bmpBeans = New Bitmap(mSizeX, mSizeY)
            gBeans = Graphics.FromImage(bmpBeans)
            ''"黒"で塗りつぶす
            gBeans.FillRectangle(Brushes.Black, gBeans.VisibleClipBounds)

            ' A clone is stored because bmpBeans is disposed in the Finally block.
            picBaseFile.Image = CType(bmpBeans.Clone, Image)
            ''文字数
            mMojisuu = CInt(FormMain.madoSubPartsView(intRowIndex)("msuu"))
            ' Only the first mMojisuu slots accept drops and are marked enabled; the others stay
            ' disabled from subHensyuInit.
            If mMojisuu >= 1 Then
                ' Enabling a slot means accepting drops and setting the blue color that
                ' subImageCrt checks before drawing it.
                lblNo1.AllowDrop = True
                lblNo1.ForeColor = cOKColor
                Try
                    ' "ban1" must hold four ':'-separated integers. A missing or non-numeric part
                    ' shows a warning and leaves the rest of mNo1 at its older values.
                    strSize = FormMain.madoSubPartsView(intRowIndex)("ban1").ToString.Split(":"c)
                    mNo1(0) = CInt(strSize(0))
                    mNo1(1) = CInt(strSize(1))
                    mNo1(2) = CInt(strSize(2))
                    mNo1(3) = CInt(strSize(3))
                Catch ex As Exception
                    MessageBox.Show("１桁目の座標データが不正です。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
            If mMojisuu >= 2 Then
                lblNo2.AllowDrop = True
                lblNo2.ForeColor = cOKColor
                Try
                    ' Same "X:Y:W:H" layout as ban1, stored in mNo2.
                    strSize = FormMain.madoSubPartsView(intRowIndex)("ban2").ToString.Split(":"c)
                    mNo2(0) = CInt(strSize(0))
                    mNo2(1) = CInt(strSize(1))
                    mNo2(2) = CInt(strSize(2))
                    mNo2(3) = CInt(strSize(3))
                Catch ex As Exception
                    MessageBox.Show("２桁目の座標データが不正です。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
            If mMojisuu >= 3 Then
                lblNo3.AllowDrop = True
                lblNo3.ForeColor = cOKColor
                Try
                    ' Same four-field layout, read into mNo3.
                    strSize = FormMain.madoSubPartsView(intRowIndex)("ban3").ToString.Split(":"c)
                    mNo3(0) = CInt(strSize(0))
                    mNo3(1) = CInt(strSize(1))
                    mNo3(2) = CInt(strSize(2))
                    mNo3(3) = CInt(strSize(3))
                Catch ex As Exception
                    MessageBox.Show("３桁目の座標データが不正です。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
            If mMojisuu >= 4 Then
                lblNo4.AllowDrop = True
                lblNo4.ForeColor = cOKColor
                Try
                    ' Same four-field layout, read into mNo4.
                    strSize = FormMain.madoSubPartsView(intRowIndex)("ban4").ToString.Split(":"c)
                    mNo4(0) = CInt(strSize(0))
                    mNo4(1) = CInt(strSize(1))
                    mNo4(2) = CInt(strSize(2))
                    mNo4(3) = CInt(strSize(3))
                Catch ex As Exception
                    MessageBox.Show("４桁目の座標データが不正です。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
            If mMojisuu >= 5 Then
                lblNo5.AllowDrop = True
                lblNo5.ForeColor = cOKColor
                Try
                    ' Same four-field layout, read into mNo5.
                    strSize = FormMain.madoSubPartsView(intRowIndex)("ban5").ToString.Split(":"c)
                    mNo5(0) = CInt(strSize(0))
                    mNo5(1) = CInt(strSize(1))
                    mNo5(2) = CInt(strSize(2))
                    mNo5(3) = CInt(strSize(3))
                Catch ex As Exception
                    MessageBox.Show("５桁目の座標データが不正です。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
            If mMojisuu >= 6 Then
                lblNo6.AllowDrop = True
                lblNo6.ForeColor = cOKColor
                Try
                    ' Same four-field layout, read into mNo6.
                    strSize = FormMain.madoSubPartsView(intRowIndex)("ban6").ToString.Split(":"c)
                    mNo6(0) = CInt(strSize(0))
                    mNo6(1) = CInt(strSize(1))
                    mNo6(2) = CInt(strSize(2))
                    mNo6(3) = CInt(strSize(3))
                Catch ex As Exception
                    MessageBox.Show("６桁目の座標データが不正です。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

            ' Shows the last composite built by subImageCrt, whichever part it came from. A clone
            ' is used so that disposing picPreview's image never disposes FormMain's copy.
            If FormMain.mOldBanBitmap IsNot Nothing Then picPreview.Image = CType(FormMain.mOldBanBitmap.Clone, Image)

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        Finally
            ' The Graphics is disposed before the bitmap it draws on, and both are disposed
            ' whether or not the selection succeeded.
            If gBeans IsNot Nothing Then
                gBeans.Dispose()
                gBeans = Nothing
            End If
            If bmpBeans IsNot Nothing Then
                bmpBeans.Dispose()
                bmpBeans = Nothing
            End If
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''   ラベル操作（ドラッグ初期処理）
    ''---------------------------------------------------------------------------
    Private Sub lbl_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lblNo1.DragEnter, lblNo2.DragEnter, lblNo3.DragEnter, lblNo4.DragEnter, lblNo5.DragEnter, lblNo6.DragEnter, lblBaseFile.DragEnter

        Try
            ' Only file drops are considered, and only the first file's extension decides. For
            ' example, dropping a.png together with b.txt is accepted.
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                Dim fStr As String()
                Try
                    fStr = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
                    If fStr(0).EndsWith(".bmp", StringComparison.CurrentCultureIgnoreCase) OrElse fStr(0).EndsWith(".png", StringComparison.CurrentCultureIgnoreCase) Then
                        e.Effect = DragDropEffects.Copy
                    Else
                        e.Effect = DragDropEffects.None
                    End If
                Catch
                    ' If the file list cannot be read, Copy is still allowed; lbl_DragDrop then
                    ' fails to read the list as well and simply returns.
                    e.Effect = DragDropEffects.Copy
                End Try
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''   ラベル操作（ドラッグリーブ処理）
    ''---------------------------------------------------------------------------
    Private Sub lbl_DragLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNo6.DragLeave, lblNo5.DragLeave, lblNo4.DragLeave, lblNo3.DragLeave, lblNo2.DragLeave, lblNo1.DragLeave, lblBaseFile.DragLeave
        Try
            ' Puts the form cursor back to the default when the drag leaves a label.
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''   ラベル操作（ドラッグドロップ処理）
    ''---------------------------------------------------------------------------
    Private Sub lbl_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lblNo6.DragDrop, lblNo5.DragDrop, lblNo4.DragDrop, lblNo3.DragDrop, lblNo2.DragDrop, lblNo1.DragDrop, lblBaseFile.DragDrop
        Try
            ' Handles all seven labels. The sender is cast to Label and then told apart by its
            ' Name.
            Dim ctrlLbl As Label = DirectCast(sender, Label)
            Dim strLblName As String
            Dim fStr() As String = Nothing
            Dim fname As String = Nothing

            ' A drop whose file list cannot be read ends silently, with no message.
            Try
                fStr = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
                fname = fStr(0)
            Catch
                Exit Sub
            End Try

            ' The extension is checked again because DragEnter's Catch can allow Copy for data it
            ' never inspected.
            If fStr(0).EndsWith(".bmp", StringComparison.CurrentCultureIgnoreCase) OrElse fStr(0).EndsWith(".png", StringComparison.CurrentCultureIgnoreCase) Then
                ' Dispatch depends on the uppercased designer names, so renaming any of these
                ' labels stops its drops from loading anything.
                strLblName = UCase(ctrlLbl.Name)
                If strLblName = "LBLBASEFILE" Then
                    ' Clears both the base and the preview, so a composite built on the old base
                    ' is not left on screen.
                    Call subBasefileInit()
                    picBaseFile.Load(fname)
                ElseIf strLblName = "LBLNO1" Then
                    ' The old image is disposed before Load replaces it, so the previous bitmap's
                    ' resources are released.
                    If picNo1.Image IsNot Nothing Then
                        picNo1.Image.Dispose()
                        picNo1.Image = Nothing
                    End If
                    ' The same dispose-then-Load step is repeated for each slot below. A load
                    ' failure goes to the outer Catch, and the slot's image then stays empty.
                    picNo1.Load(fname)
                ElseIf strLblName = "LBLNO2" Then
                    If picNo2.Image IsNot Nothing Then
                        picNo2.Image.Dispose()
                        picNo2.Image = Nothing
                    End If
                    picNo2.Load(fname)
                ElseIf strLblName = "LBLNO3" Then
                    If picNo3.Image IsNot Nothing Then
                        picNo3.Image.Dispose()
                        picNo3.Image = Nothing
                    End If
                    picNo3.Load(fname)
                ElseIf strLblName = "LBLNO4" Then
                    If picNo4.Image IsNot Nothing Then
                        picNo4.Image.Dispose()
                        picNo4.Image = Nothing
                    End If
                    picNo4.Load(fname)
                ElseIf strLblName = "LBLNO5" Then
                    If picNo5.Image IsNot Nothing Then
                        picNo5.Image.Dispose()
                        picNo5.Image = Nothing
                    End If
                    picNo5.Load(fname)
                ElseIf strLblName = "LBLNO6" Then
                    If picNo6.Image IsNot Nothing Then
                        picNo6.Image.Dispose()
                        picNo6.Image = Nothing
                    End If
                    picNo6.Load(fname)
                End If

            End If

            ' Preview is enabled only when a base image exists, matching the first exit condition
            ' in subImageCrt.
            If picBaseFile.Image IsNot Nothing Then
                btnPreview.Enabled = True
            Else
                btnPreview.Enabled = False
            End If

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''   プレビュー作成処理
    ''---------------------------------------------------------------------------
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            subImageCrt()

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''   保存ボタン押下処理
    ''---------------------------------------------------------------------------
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Saving requires a preview image, built either by subImageCrt or restored from
            ' FormMain.mOldBanBitmap in AfterSelect.
            If picPreview.Image Is Nothing Then
                MessageBox.Show("プレビュー画像が作成されていません。保存できません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Call subSaveFile()

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''   メインの該当マークに転送
    ''---------------------------------------------------------------------------
    Private Sub btnRetBangou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetBangou.Click
        Try
            ''メイン動作
            Call subImageCrt()

            ' FormMain's picture box receives the same Image instance that picPreview holds, not a
            ' clone.
            Select Case mintHensyuNo
                Case 1
                    FormMain.picUnban1.Image = picPreview.Image
                Case 2
                    FormMain.picUnban2.Image = picPreview.Image
                Case 3
                    FormMain.picUnban3.Image = picPreview.Image
            End Select
            ' The form closes even when no case matched.
            Me.Close()

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''  戻る
    ''---------------------------------------------------------------------------
    Private Sub btnRet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRet.Click

        ''メイン動作
        Me.Close()
    End Sub
    ''---------------------------------------------------------------------------
    ''  プレビュー作成
    ''---------------------------------------------------------------------------
    Private Sub subImageCrt()
        Dim gBeans As Graphics = Nothing
        Dim ia As System.Drawing.Imaging.ImageAttributes = Nothing
        Dim intZoomRate As Integer
        Dim Ktei As Rectangle
        Dim bmpBeans As Bitmap

        Try
            ''''''---------------------------------------------------------------------
            '''''' 倍率設定
            ''''''---------------------------------------------------------------------
            Ktei = New Rectangle
            ' Drawing needs a base image and at least one digit image; otherwise nothing changes.
            If picBaseFile.Image Is Nothing Then Exit Sub
            If picNo1.Image Is Nothing AndAlso
                picNo2.Image Is Nothing AndAlso
                picNo3.Image Is Nothing AndAlso
                picNo4.Image Is Nothing AndAlso
                picNo5.Image Is Nothing AndAlso
                picNo6.Image Is Nothing Then
                Exit Sub
            End If

            ' A color key range of black to black makes only pure black pixels transparent. It is
            ' passed only to the digit draws, not to the base.
            ia = New System.Drawing.Imaging.ImageAttributes()
            ''"黒"を透過色に設定
            ia.SetColorKey(Color.Black, Color.Black)

            ' The zoom rate multiplies every size and position. For example, mSizeX 64 with
            ' radSize256 checked gives a canvas 128 pixels wide, and with radSize512 checked, 256.
            If True = FormMain.radSize256.Checked Then
                intZoomRate = 2
            ElseIf True = FormMain.radSize512.Checked Then
                intZoomRate = 4
            Else
                intZoomRate = 1
            End If

            ' Throws if either part size is 0, for example when no valid "spsize" has been read
            ' yet. The outer Catch reports it.
            bmpBeans = New Bitmap(mSizeX * intZoomRate, mSizeY * intZoomRate)
            gBeans = Graphics.FromImage(bmpBeans)

            ''---------------------------------------------------------------------
            '' ベース絵
            ''---------------------------------------------------------------------
            Ktei.X = 0 * intZoomRate
            Ktei.Y = 0 * intZoomRate
            Ktei.Width = mSizeX * intZoomRate
            Ktei.Height = mSizeY * intZoomRate
            ' The base is stretched to fill the whole canvas, whatever its own pixel size.
            gBeans.DrawImage(picBaseFile.Image, Ktei)

            ''---------------------------------------------------------------------
            '' No1
            ''---------------------------------------------------------------------
            If lblNo1.ForeColor = cOKColor AndAlso picNo1.Image IsNot Nothing Then
                Ktei.X = mNo1(0) * intZoomRate
                Ktei.Y = mNo1(1) * intZoomRate
                Ktei.Width = mNo1(2) * intZoomRate
                Ktei.Height = mNo1(3) * intZoomRate
                gBeans.DrawImage(picNo1.Image, Ktei, 0, 0, picNo1.Image.Width, picNo1.Image.Height, GraphicsUnit.Pixel, ia)
            End If
            ''---------------------------------------------------------------------
            '' No2
            ''---------------------------------------------------------------------
            If lblNo2.ForeColor = cOKColor AndAlso picNo2.Image IsNot Nothing Then
                Ktei.X = mNo2(0) * intZoomRate
                Ktei.Y = mNo2(1) * intZoomRate
                Ktei.Width = mNo2(2) * intZoomRate
                Ktei.Height = mNo2(3) * intZoomRate
                gBeans.DrawImage(picNo2.Image, Ktei, 0, 0, picNo2.Image.Width, picNo2.Image.Height, GraphicsUnit.Pixel, ia)
            End If
            ''---------------------------------------------------------------------
            '' No3
            ''---------------------------------------------------------------------
            If lblNo3.ForeColor = cOKColor AndAlso picNo3.Image IsNot Nothing Then
                Ktei.X = mNo3(0) * intZoomRate
                Ktei.Y = mNo3(1) * intZoomRate
                Ktei.Width = mNo3(2) * intZoomRate
                Ktei.Height = mNo3(3) * intZoomRate
                gBeans.DrawImage(picNo3.Image, Ktei, 0, 0, picNo3.Image.Width, picNo3.Image.Height, GraphicsUnit.Pixel, ia)
            End If
            ''---------------------------------------------------------------------
            '' No4
            ''---------------------------------------------------------------------
            If lblNo4.ForeColor = cOKColor AndAlso picNo4.Image IsNot Nothing Then
                Ktei.X = mNo4(0) * intZoomRate
                Ktei.Y = mNo4(1) * intZoomRate
                Ktei.Width = mNo4(2) * intZoomRate
                Ktei.Height = mNo4(3) * intZoomRate
                gBeans.DrawImage(picNo4.Image, Ktei, 0, 0, picNo4.Image.Width, picNo4.Image.Height, GraphicsUnit.Pixel, ia)
            End If
            ''---------------------------------------------------------------------
            '' No5
            ''---------------------------------------------------------------------
            If lblNo5.ForeColor = cOKColor AndAlso picNo5.Image IsNot Nothing Then
                Ktei.X = mNo5(0) * intZoomRate
                Ktei.Y = mNo5(1) * intZoomRate
                Ktei.Width = mNo5(2) * intZoomRate
                Ktei.Height = mNo5(3) * intZoomRate
                gBeans.DrawImage(picNo5.Image, Ktei, 0, 0, picNo5.Image.Width, picNo5.Image.Height, GraphicsUnit.Pixel, ia)
            End If
            ''---------------------------------------------------------------------
            '' No6
            ''---------------------------------------------------------------------
            If lblNo6.ForeColor = cOKColor AndAlso picNo6.Image IsNot Nothing Then
                Ktei.X = mNo6(0) * intZoomRate
                Ktei.Y = mNo6(1) * intZoomRate
                Ktei.Width = mNo6(2) * intZoomRate
                Ktei.Height = mNo6(3) * intZoomRate
                gBeans.DrawImage(picNo6.Image, Ktei, 0, 0, picNo6.Image.Width, picNo6.Image.Height, GraphicsUnit.Pixel, ia)
            End If


            ' The old preview is disposed before being replaced.
            If picPreview.Image IsNot Nothing Then
                picPreview.Image.Dispose()
                picPreview.Image = Nothing
            End If
            ' The preview and FormMain.mOldBanBitmap get separate clones, so each owns its own
            ' bitmap and the working bitmap can be disposed afterwards.
            picPreview.Image = CType(bmpBeans.Clone, Image)

            ' FormMain keeps the latest composite, and AfterSelect shows it when a node is next
            ' selected.
            If FormMain.mOldBanBitmap IsNot Nothing Then
                FormMain.mOldBanBitmap.Dispose()
                FormMain.mOldBanBitmap = Nothing
            End If
            FormMain.mOldBanBitmap = CType(bmpBeans.Clone, Bitmap)

            If bmpBeans IsNot Nothing Then
                bmpBeans.Dispose()
                bmpBeans = Nothing
            End If

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        Finally
            ' Runs after an early Exit Sub too, when both objects are still Nothing.
            If gBeans IsNot Nothing Then
                gBeans.Dispose()
                gBeans = Nothing
            End If
            If ia IsNot Nothing Then
                ia.Dispose()
                ia = Nothing
            End If
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''  ベースファイル情報初期化
    ''---------------------------------------------------------------------------
    Private Sub subBasefileInit()
        Try
            ' Clears the base and also the preview built from it, disposing each image before
            ' dropping the reference.
            If picBaseFile.Image IsNot Nothing Then
                picBaseFile.Image.Dispose()
                picBaseFile.Image = Nothing
            End If
            If picPreview.Image IsNot Nothing Then
                picPreview.Image.Dispose()
                picPreview.Image = Nothing
            End If

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''  編成処理
    ''---------------------------------------------------------------------------
    '''' <param name="inImgClr">番号選択リセット時にTrue</param>
    Private Sub subHensyuInit(ByVal inImgClr As Boolean)
        ' Both callers in this form pass False, so only the enabled state and label color are
        ' reset. True would also dispose each slot's image.
        Try
            ''1
            lblNo1.AllowDrop = False
            If inImgClr AndAlso picNo1.Image IsNot Nothing Then
                picNo1.Image.Dispose()
                picNo1.Image = Nothing
            End If
            ' Red here, compared against cOKColor in subImageCrt, is what keeps this slot from
            ' being drawn.
            lblNo1.ForeColor = cNGColor

            ''2
            lblNo2.AllowDrop = False
            If inImgClr AndAlso picNo2.Image IsNot Nothing Then
                picNo2.Image.Dispose()
                picNo2.Image = Nothing
            End If
            lblNo2.ForeColor = cNGColor
            ''3
            lblNo3.AllowDrop = False
            If inImgClr AndAlso picNo3.Image IsNot Nothing Then
                picNo3.Image.Dispose()
                picNo3.Image = Nothing
            End If
            lblNo3.ForeColor = cNGColor
            ''4
            lblNo4.AllowDrop = False
            If inImgClr AndAlso picNo4.Image IsNot Nothing Then
                picNo4.Image.Dispose()
                picNo4.Image = Nothing
            End If
            lblNo4.ForeColor = cNGColor
            ''5
            lblNo5.AllowDrop = False
            If inImgClr AndAlso picNo5.Image IsNot Nothing Then
                picNo5.Image.Dispose()
                picNo5.Image = Nothing
            End If
            lblNo5.ForeColor = cNGColor
            ''6
            lblNo6.AllowDrop = False
            If inImgClr AndAlso picNo6.Image IsNot Nothing Then
                picNo6.Image.Dispose()
                picNo6.Image = Nothing
            End If
            lblNo6.ForeColor = cNGColor

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''---------------------------------------------------------------------------
    ''  ファイル保存処理
    ''---------------------------------------------------------------------------
    Private Sub subSaveFile()
        ' A bitmap of the unscaled part size is created first. On a successful save it is replaced
        ' by a clone of the preview.
        Dim bmpBeans As New Bitmap(mSizeX, mSizeY)
        Dim sfd As SaveFileDialog

        Try
            ''---------------------------------------------------------------------
            ''  ダイアログ設定
            ''---------------------------------------------------------------------
            sfd = New SaveFileDialog
            ' Only PNG is offered, and DefaultExt appends ".png" when the user types a name
            ' without an extension.
            sfd.Filter = "PNGファイル(*.png)|*.png"
            sfd.DefaultExt = "png"

            ' FormMain.mstrSaveDir is used when it exists; otherwise the dialog opens in the
            ' user's Personal (documents) folder.
            If System.IO.Directory.Exists(FormMain.mstrSaveDir) Then
                sfd.InitialDirectory = FormMain.mstrSaveDir
            Else
                sfd.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
            End If

            ' On cancel the Finally block still disposes bmpBeans.
            If sfd.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If

            ''保存モード
            bmpBeans.Dispose()
            ' The placeholder is disposed before bmpBeans is pointed at the clone, so the Finally
            ' block disposes the clone. The file is written at the preview's scaled size, not at
            ' mSizeX by mSizeY.
            bmpBeans = CType(picPreview.Image.Clone, Bitmap)
            bmpBeans.Save(sfd.FileName)

        Catch ex As Exception
            subErrMsgShow(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.ToString(), System.Reflection.MethodBase.GetCurrentMethod().Name)
        Finally
            ' Disposes whichever bitmap bmpBeans refers to at this point: the placeholder after a
            ' cancel, or the clone after a save.
            If bmpBeans IsNot Nothing Then
                bmpBeans.Dispose()
                bmpBeans = Nothing
            End If
        End Try
    End Sub

End Class
